''' <summary>
''' Starts the built program twice under mono and checks that the second start ends by itself with
''' exit code 0 while the first keeps running. The Finally block kills whichever process is still
''' alive.
''' </summary>
Public Class LaunchTests

    Private Shared Function Launch() As Process
        ' The test run shadow-copies assemblies, so the program is started from the build folder.
        Dim program = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TimerApp1.exe")
        Return Process.Start(New ProcessStartInfo("mono", """" & program & """") With {.UseShellExecute = False})
    End Function

    <Fact>
    Public Sub SecondLaunchEndsWhileFirstKeepsRunning()
        Dim first = Launch()
        Dim second As Process = Nothing
        Try
            ' WaitForExit returning False means the first process was still alive after five
            ' seconds.
            Assert.False(first.WaitForExit(5000), "the first start should keep its window open")
            second = Launch()
            Assert.True(second.WaitForExit(30000), "the second start should end by itself")
            Assert.Equal(0, second.ExitCode)
            Assert.False(first.HasExited)
        Finally
            ' second stays Nothing if an assertion fails before it is launched, hence the null
            ' check.
            For Each started In {first, second}
                If started IsNot Nothing AndAlso Not started.HasExited Then started.Kill()
            Next
        End Try
    End Sub

End Class
