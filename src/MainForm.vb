''' <summary>
''' Works as the menu shown after a successful login. Each navigation button hides this form and
''' shows the default instance of another form, and the exit button ends the whole application.
''' </summary>
Public Class MainForm
    Private Sub toEmployeeAdministration_Click(sender As Object, e As EventArgs) Handles toEmployeeAdministration.Click
        Me.Hide()
        EmployeeForm.Show()
    End Sub

    Private Sub exitButton_Click(sender As Object, e As EventArgs) Handles exitButton.Click
        Application.Exit()
    End Sub

    Private Sub toOrdersProcessed_Click(sender As Object, e As EventArgs) Handles toOrdersProcessed.Click
        Me.Hide()
        OrdersForm.Show()
    End Sub

    Private Sub toItemsAdministration_Click(sender As Object, e As EventArgs) Handles toItemsAdministration.Click
        Me.Hide()
        ItemsForm.Show()
    End Sub
End Class
