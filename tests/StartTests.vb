' Job 1: the built program, started as a user starts it, opens its window and keeps running.
Public Class StartTests

    <Fact>
    Public Sub ProgramKeepsRunningOnceStarted()
        Dim Program As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        Using Started As Process = Process.Start(New ProcessStartInfo("mono", """" & Program & """") With {.UseShellExecute = False})
            Try
                Assert.False(Started.WaitForExit(5000))
            Finally
                If Not Started.HasExited Then Started.Kill()
            End Try
        End Using
    End Sub
End Class
