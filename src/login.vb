Imports MySql.Data.MySqlClient
Public Class login
    ''' <summary>
    ''' Filled by callServer, whose row-count check decides whether login succeeds; as a form-level
    ''' field it holds every row loaded since the form was created.
    ''' </summary>
    Dim dtAdmin As New DataTable
    Private Sub loginButton_Click(sender As Object, e As EventArgs) Handles loginButton.Click
        callServer()
    End Sub

    Private Sub txtUser_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUser.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marks the Enter key as handled so it is not passed on to the text box, then submits
            ' as the button would.
            e.SuppressKeyPress = True
            callServer()
        End If
    End Sub

    Private Sub txtPass_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPass.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            callServer()
        End If
    End Sub

    ''' <summary>
    ''' Looks up a user row matching both fields and opens MainForm only when the table holds
    ''' exactly one row; any other count leaves this form showing with no message.
    ''' </summary>
    Private Sub callServer()
        Using conn As New MySqlConnection(connString)
            Using cmd As New MySqlCommand()
                Using da As New MySqlDataAdapter
                    With cmd
                        .Connection = conn
                        .CommandText = "select * from users where username=@admin and password=@pass"
                        ' Input is sent as parameter values rather than spliced into the SQL text,
                        ' so quotes in a name or password cannot change the query.
                        .Parameters.AddWithValue("@admin", txtUser.Text)
                        .Parameters.AddWithValue("@pass", txtPass.Text)
                        .CommandType = CommandType.Text
                    End With
                    da.SelectCommand = cmd
                    Try
                        ' The adapter opens and closes the connection itself; on a MySqlException
                        ' the message is shown and the table keeps its earlier rows.
                        da.Fill(dtAdmin)
                    Catch ex As MySqlException
                        MessageBox.Show(ex.Message)
                    Finally
                        conn.Dispose()
                    End Try
                End Using
            End Using
        End Using
        If dtAdmin.Rows.Count = 1 Then
            Me.Hide()
            MainForm.Show()
        End If
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtPass.PasswordChar = "*"c
    End Sub

    Private Sub exitButton_Click(sender As Object, e As EventArgs) Handles exitButton.Click
        Application.Exit()
    End Sub
End Class
