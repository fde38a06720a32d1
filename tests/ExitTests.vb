Imports Xunit

Public Class ExitTests

    <Theory, InlineData("exit"), InlineData("close")>
    Public Sub ExitAndClosingTheWindowEndTheProgram(ByVal how As String)
        Start()
        ' Runs this test assembly under mono with the word as its argument; Start has set the
        ' working folder, which the child process inherits.
        Dim info As New ProcessStartInfo("mono", """" & GetType(ExitTests).Assembly.Location & """ " & how)
        info.UseShellExecute = False
        Dim program As Process = Process.Start(info)
        Assert.True(program.WaitForExit(60000), "the program is still running")
        Assert.Equal(0, program.ExitCode)
    End Sub

End Class
