''' <summary>
''' Checks that the login form leads to the main menu only when the typed password matches the
''' stored user's. The password can be sent with the button or with Enter in either box.
''' </summary>
Public Class LoginTests

    <Theory>
    <InlineData("OK", "heslo", True)>
    <InlineData("Enter in the name box", "heslo", True)>
    <InlineData("Enter in the password box", "heslo", True)>
    <InlineData("OK", "jiné", False)>
    Public Sub OnlyAUsersOwnPasswordLeadsToTheMenu(way As String, password As String, reachesMenu As Boolean)
        RunForms(
            Sub()
                ' The values fill the users columns by position, user name first, then password.
                Exec("insert into users values (@p0, @p1)", "skladník", "heslo")
                App.login.Show()
                App.login.txtUser.Text = "skladník"
                App.login.txtPass.Text = password
                Select Case way
                    Case "OK" : App.login.loginButton.PerformClick()
                    ' PressKey calls the protected OnKeyDown through reflection, as a real Enter
                    ' key would.
                    Case "Enter in the name box" : PressKey(App.login.txtUser, Keys.Enter)
                    Case Else : PressKey(App.login.txtPass, Keys.Enter)
                End Select
                ' Success hides the login form and shows the menu; a wrong password keeps the
                ' login form up.
                Assert.Equal(Not reachesMenu, App.login.Visible)
                Assert.Equal(reachesMenu, App.MainForm.Visible)
            End Sub)
    End Sub
End Class
