''' <summary>
''' Starts the built program as a separate process under mono and uses the system's list of active
''' UDP listeners to check that port 50000 is free beforehand and taken within 30 seconds, while the
''' process is still running; the process is killed at the end.
''' </summary>
Public Class StartTests

    Private Shared Function Listening() As Boolean
        Return IPGlobalProperties.GetIPGlobalProperties().GetActiveUdpListeners().Any(Function(ep) ep.Port = 50000)
    End Function

    <Fact>
    Public Sub TheStartedProgramListensOnPort50000()
        Assert.False(Listening())
        Using program = Process.Start("mono", """" & GetType(UDP_Send.Form1).Assembly.Location & """")
            Try
                Dim deadline = DateTime.Now.AddSeconds(30)
                Do Until Listening() OrElse program.HasExited OrElse DateTime.Now > deadline
                    Thread.Sleep(200)
                Loop
                Assert.False(program.HasExited)
                Assert.True(Listening())
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
