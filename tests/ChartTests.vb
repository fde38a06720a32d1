Imports Xunit

Public Class ChartTests

    <Fact>
    Public Sub TabsKeysAndLineButtonsPickTheChartDrawn()
        Dim main As LoadView.Form1 = WithRecords()
        Dim titles() As String = {"Line Voltage/Time", "Phase Voltage/Time", "Current/Time", "Power/Time", "Freq/Time"}
        Run(Sub()
                ' Read File leaves Form2 in read mode, in which a click on a tab draws its chart.
                LoadView.My.MyProject.Forms.Form2.mode = 1
                For tab As Integer = 1 To 5
                    main.TabControl1.SelectedIndex = tab
                    Raise(main.TabControl1, "OnClick", EventArgs.Empty)
                    Assert.Equal("LPCWF"(tab - 1), gChartType)
                    Assert.Equal(titles(tab - 1), main.Zg4.GraphPane.Title.Text)
                    Assert.Equal(If(tab < 4, 3, 1), main.Zg4.GraphPane.CurveList.Count)
                    Assert.Equal(If(tab = 2, "Phase 1", "Line 1"), main.rbL1.Text)
                    Assert.Equal(tab < 4, main.Line2ToolStripMenuItem1.Available)
                Next
                ' Ctrl+P on the focus control picks the phase chart and moves the tabs to index 2,
                ' as a click on that tab would.
                Raise(main.UserControl11, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.P))
                Assert.Equal("P"c, gChartType)
                Assert.Equal(2, main.TabControl1.SelectedIndex)
                Assert.Equal("Phase Voltage/Time", main.Zg4.GraphPane.Title.Text)
                Dim phase1 As ZedGraph.IPointList = main.Zg4.GraphPane.CurveList(0).Points
                Assert.Equal(2, phase1.Count)
                Assert.Equal(116.5, phase1(1).Y)
                ' With one line button checked, only that line's curve is drawn, named Phase 2 on
                ' the phase chart. Checking All brings back three curves.
                main.rbL2.Checked = True
                main.CreateCharts(True, 1)
                Assert.Equal("Phase 2", main.Zg4.GraphPane.CurveList.Single().Label.Text)
                main.rbL123.Checked = True
                main.CreateCharts(True, 1)
                Assert.Equal(3, main.Zg4.GraphPane.CurveList.Count)
            End Sub)
        Expect("Engineers Details", "Cancel")
        Run(Sub()
                ' Tab 0 is not a chart: a click on it opens the Engineers Details box, which is
                ' cancelled here.
                main.TabControl1.SelectedIndex = 0
                Raise(main.TabControl1, "OnClick", EventArgs.Empty)
            End Sub)
        Assert.True(Answered())
    End Sub

End Class
