Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsSettingsColoursAndIPAndSaysUnregistered()
        ' The setup runs after the settings are reset and before Form1 is shown, so the window
        ' loads a line scale of 321 and a teal Power colour.
        Dim main As LoadView.Form1 = StartMain(Sub()
                                                   LoadView.My.MySettings.Default.LineScale = 321
                                                   LoadView.My.MySettings.Default.Power = Color.Teal
                                               End Sub)
        Run(Sub()
                Assert.EndsWith("(Unregistered Version)", main.Text)
                Assert.Equal("127.0.0.1", main.txtIP.Text)
                Assert.Equal(321.0F, gsL)
                Assert.Equal(Color.Teal, main._lblKW_0.BackColor)
                Assert.Equal(LoadView.My.MySettings.Default.Line2, main._lblU_4.BackColor)
            End Sub)
        ' True means the Please Register box that StartMain expects showed and was answered.
        Assert.True(Answered())
        ' Starting the window also leaves an ACCount.txt in Results.
        Assert.True(File.Exists(Path.Combine(Results, "ACCount.txt")))
    End Sub

End Class
