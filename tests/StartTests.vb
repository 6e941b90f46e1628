''' <summary>
''' Starts the built program under mono as a separate process. A process that hasn't ended within
''' five seconds counts as having stayed up. Any process still running is killed afterwards.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheBuiltProgramStaysUpWithItsLoginWindow()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WarehouseDBApplication.exe")
        Using program = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                Assert.False(program.WaitForExit(5000), "the program ended at once")
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
