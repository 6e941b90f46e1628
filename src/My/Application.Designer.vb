Namespace My

    Partial Friend Class MyApplication

        ' The login form starts the program; the compiler's My template supplies Sub Main.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WarehouseDBApplication.login
        End Sub
    End Class
End Namespace
