''' <summary>
''' Checks that each menu button hides the main menu and shows its screen, and that the screen's
''' back button hides it and brings the menu back.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub EachMenuButtonOpensItsScreenAndItsBackButtonReturns()
        RunForms(
            Sub()
                ' Each tuple holds a menu button, its screen and that screen's back button. CType
                ' gives every tuple the same Form type so they fit in one array.
                Dim screens = {
                    (App.MainForm.toEmployeeAdministration, CType(App.EmployeeForm, Form), App.EmployeeForm.backToMenu),
                    (App.MainForm.toOrdersProcessed, CType(App.OrdersForm, Form), App.OrdersForm.toMainMenu),
                    (App.MainForm.toItemsAdministration, CType(App.ItemsForm, Form), App.ItemsForm.backToMenu)}
                App.MainForm.Show()
                For Each screen In screens
                    screen.Item1.PerformClick()
                    Assert.False(App.MainForm.Visible)
                    ' The screen's Name is the assertion message, so a failure tells which screen
                    ' went wrong.
                    Assert.True(screen.Item2.Visible, screen.Item2.Name)
                    screen.Item3.PerformClick()
                    Assert.False(screen.Item2.Visible)
                    Assert.True(App.MainForm.Visible, screen.Item2.Name)
                Next
            End Sub)
    End Sub
End Class
