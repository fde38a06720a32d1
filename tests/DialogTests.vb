Imports Xunit

Public Class DialogTests

    ''' <summary>
    ''' This is the program's own default settings instance, so values it stores are read here
    ''' without a reload. Reload is used below only to see what was saved.
    ''' </summary>
    Private Shared ReadOnly Settings As LoadView.My.MySettings = LoadView.My.MySettings.Default

    <Fact>
    Public Sub SetGraphScaleStoresTheScaleThatTheNextDrawingUses()
        Dim main As LoadView.Form1 = WithRecords()
        Dim shown As String = Nothing
        Expect("DialogSet", Sub(form)
                                      Dim scale As LoadView.DialogSet = CType(form, LoadView.DialogSet)
                                      shown = form.Text & ": " & scale.txtSetting.Text & " " & scale.txtMinSetting.Text
                                      scale.txtSetting.Text = "500"
                                      scale.txtMinSetting.Text = "100"
                                      Click(form, "OK")
                                  End Sub)
        Run(Sub() main.SetGraphScaleToolStripMenuItem1.PerformClick())
        ' The box opens titled for the line graph and shows the line chart's current maximum of
        ' 400 and minimum of 0.
        Assert.Equal("Line Graph Set Up: 400 0", shown)
        Run(Sub()
                ' OK stores the maximum in gsL and the minimum in LineScalem. The next
                ' CreateCharts then sets the Y axis from them, 100 to 500.
                Assert.Equal(500.0F, gsL)
                Assert.Equal(100.0F, Settings.LineScalem)
                main.CreateCharts(True, 1)
                Assert.Equal(500.0, main.Zg4.GraphPane.YAxis.Scale.Max)
                Assert.Equal(100.0, main.Zg4.GraphPane.YAxis.Scale.Min)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetGraphScaleRefusesBadEntriesAndTakesUseAutoAndResetGraph()
        Dim main As LoadView.Form1 = WithRecords()
        Dim refused As New List(Of Boolean)
        Expect("DialogSet", Sub(form)
                                      Dim scale As LoadView.DialogSet = CType(form, LoadView.DialogSet)
                                      ' Each pair is refused: a maximum that is not a number, a
                                      ' minimum that is not a number, and a minimum equal to the
                                      ' maximum. Each one raises a Settings box and leaves the
                                      ' dialog open.
                                      For Each entry As String() In {New String() {"abc", "0"}, New String() {"400", "x"}, New String() {"300", "300"}}
                                          Expect("Settings", "OK")
                                          scale.txtSetting.Text = entry(0)
                                          scale.txtMinSetting.Text = entry(1)
                                          Click(form, "OK")
                                          refused.Add(form.Visible AndAlso Answered())
                                      Next
                                      ' Use Auto leaves gsL at 0, and Reset Graph raises
                                      ' gResetGraph. CreateCharts clears that flag once it has
                                      ' used it and leaves the Y maximum and X minimum automatic.
                                      scale.chkAuto.Checked = True
                                      scale.chkResetGraph.Checked = True
                                      Click(form, "OK")
                                  End Sub)
        Run(Sub() main.SetGraphScaleToolStripMenuItem1.PerformClick())
        ' All three bad entries were refused before the valid OK closed the box.
        Assert.Equal({True, True, True}, refused)
        Run(Sub()
                Assert.Equal(0.0F, gsL)
                Assert.True(gResetGraph)
                main.CreateCharts(True, 1)
                Assert.False(gResetGraph)
                Assert.True(main.Zg4.GraphPane.YAxis.Scale.MaxAuto)
                Assert.True(main.Zg4.GraphPane.XAxis.Scale.MinAuto)
            End Sub)
    End Sub

    <Fact>
    Public Sub LineColoursGoToLabelsCurvesAndSettingsAndAreSharedByLinePhaseAndCurrent()
        Dim main As LoadView.Form1 = WithRecords()
        Expect("Color", "OK")
        Run(Sub()
                main.ColorDialog1.Color = Color.Orange
                main.Line1ToolStripMenuItem1.PerformClick()
            End Sub)
        Assert.True(Answered())
        Run(Sub()
                Assert.Equal(Color.Orange, Settings.Line1)
                Assert.Equal(Color.Orange, main._lblU_0.BackColor)
                Assert.Equal(Color.Orange, main._lblU_5.BackColor)
                Assert.Equal(Color.Orange, main._lblA_0.BackColor)
                main.CreateCharts(True, 1)
                Assert.Equal(Color.Orange, main.Zg4.GraphPane.CurveList(0).Color)
                gChartType = "W"c
                main.ColorDialog1.Color = Color.Navy
            End Sub)
        Expect("Color", "OK")
        Run(Sub() main.Line1ToolStripMenuItem.PerformClick())
        Run(Sub()
                Assert.Equal(Color.Navy, main._lblKW_0.BackColor)
                Assert.Equal(Color.Navy, Settings.Power)
                Assert.Equal(Color.Orange, main._lblU_0.BackColor)
                ' gChartType is shared, so it goes back to L.
                gChartType = "L"c
            End Sub)
        ' Cancel keeps each line's colour.
        Dim before() As Color = Run(Function() {Settings.Line1, Settings.Line2, Settings.Line3})
        ' Each of the three line items opens its own box, so each one gets its own Cancel answer.
        For Each line As ToolStripMenuItem In {main.Line1ToolStripMenuItem1, main.Line2ToolStripMenuItem1, main.Line3ToolStripMenuItem1}
            Expect("Color", "Cancel")
            Run(Sub() line.PerformClick())
        Next
        Assert.True(Answered())
        Assert.Equal(before, Run(Function() {Settings.Line1, Settings.Line2, Settings.Line3}))
        Assert.Equal(Color.Orange, Run(Function() main._lblU_0.BackColor))
    End Sub

    <Fact>
    Public Sub GraphSymbolsAreStoredKeptAndDrawn()
        Dim main As LoadView.Form1 = WithRecords()
        Dim shown As Boolean
        Expect("Choose Line Symbols", Sub(form)
                                          Dim symbols As LoadView.DialogSym = CType(form, LoadView.DialogSym)
                                          shown = symbols.rbcircle1.Checked AndAlso symbols.rbsquare2.Checked AndAlso symbols.rbtriangle3.Checked
                                          symbols.rbdiamond1.Checked = True
                                          symbols.rbplus2.Checked = True
                                          symbols.rbnone3.Checked = True
                                          Raise(form, "OnActivated", EventArgs.Empty)
                                          Click(form, "OK")
                                      End Sub)
        Run(Sub() main.SetGraphSymbolsToolStripMenuItem1.PerformClick())
        Assert.True(shown)
        Run(Sub()
                Settings.Reload()
                ' Reload reads what was saved: diamond, plus and none are stored as 1, 5 and 12.
                ' The first curve is then drawn with a diamond and the third with no symbol.
                Assert.Equal({1, 5, 12}, {Settings.line1symbol, Settings.line2symbol, Settings.line3symbol})
                main.CreateCharts(True, 1)
                Dim curves As ZedGraph.CurveList = main.Zg4.GraphPane.CurveList
                Assert.Equal(ZedGraph.SymbolType.Diamond, CType(curves(0), ZedGraph.LineItem).Symbol.Type)
                Assert.Equal(ZedGraph.SymbolType.None, CType(curves(2), ZedGraph.LineItem).Symbol.Type)
            End Sub)
    End Sub

    <Fact>
    Public Sub DefaultScalesAreStoredAndSetGraphToDefaultAndResetGraphApplyThem()
        Dim main As LoadView.Form1 = StartMain()
        Dim shown As String = Nothing, refused As Boolean
        Expect("Default Settings", Sub(form)
                                       Dim defaults As LoadView.Dialogdefault = CType(form, LoadView.Dialogdefault)
                                       shown = defaults.txtMaxLineVolts.Text & " " & defaults.txtMaxkW.Text
                                       defaults.txtMaxLineVolts.Text = "300"
                                       defaults.txtMaxPhaseVolts.Text = "abc"
                                       Expect("Settings", "OK")
                                       Click(form, "OK")
                                       ' A bad phase volts entry refuses the whole OK: line volts
                                       ' stays at 400 even though its 300 was valid, and a
                                       ' Settings box appears with the dialog still open.
                                       refused = form.Visible AndAlso Answered() AndAlso Settings.defaultLine = 400
                                       defaults.txtMaxPhaseVolts.Text = "400"
                                       Click(form, "OK")
                                   End Sub)
        Run(Sub() main.SetDefaultScalesToolStripMenuItem.PerformClick())
        ' The box opened showing 400 for line volts and 1000 for kW.
        Assert.Equal("400 1000", shown)
        Assert.True(refused)
        Run(Sub()
                Assert.Equal(300.0F, Settings.defaultLine)
                ' Set Graph To Default copies the default line scale into LineScale and sets the
                ' minimum LineScalem to 0.
                main.SetGraphToDefaultToolStripMenuItem.PerformClick()
                Assert.Equal(300.0F, Settings.LineScale)
                Assert.Equal(0.0F, Settings.LineScalem)
                main.ResetGraphToolStripMenuItem.PerformClick()
                ' Reset Graph raises gResetGraph for the next drawing.
                Assert.True(gResetGraph)
            End Sub)
    End Sub

    <Fact>
    Public Sub EngineersDetailsAreKeptOnOKAndLeftOnCancel()
        Dim main As LoadView.Form1 = StartMain()
        Expect("Engineers Details", Sub(form)
                                        Dim details As LoadView.Engineers = CType(form, LoadView.Engineers)
                                        details.txtName.Text = "Bo Smith"
                                        details.txtSite.Text = "Dock 4"
                                        Raise(form, "OnActivated", EventArgs.Empty)
                                        ' Todays Date fills in today's date, which OK stores in
                                        ' gDate as the long date string.
                                        Click(form, "Todays Date")
                                        Click(form, "OK")
                                    End Sub)
        Run(Sub()
                main.TabControl1.SelectedIndex = 0
                Raise(main.TabControl1, "OnClick", EventArgs.Empty)
            End Sub)
        Expect("Engineers Details", Sub(form)
                                        CType(form, LoadView.Engineers).txtName.Text = "Someone Else"
                                        Click(form, "Cancel")
                                    End Sub)
        ' The second opening is cancelled, so the name kept by the first OK must stay in
        ' gEngineersName and EngineersName.
        Run(Sub() Raise(main.TabControl1, "OnClick", EventArgs.Empty))
        Assert.True(Answered())
        Run(Sub()
                Assert.Equal("Bo Smith", gEngineersName)
                Assert.Equal("Bo Smith", Settings.EngineersName)
                Assert.Equal("Dock 4", Settings.TestSite)
                Assert.Equal(Date.Today.ToLongDateString, gDate)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewResetsTheSettingsButKeepsTheRegistration()
        Dim main As LoadView.Form1 = StartMain()
        Run(Sub()
                ' These values are set only in memory. New must reset LineScale to its default of
                ' 400 while keeping the registration name and key.
                Settings.LineScale = 123
                Settings.RegName = "Ann"
                Settings.Key = "made-up"
            End Sub)
        ' New asks for confirmation with a Change Settings box and then reports with a Reset
        ' Changes box.
        Expect("Change Settings", "Yes")
        Expect("Reset Changes", "OK")
        Run(Sub() main.NewToolStripMenuItem.PerformClick())
        Assert.True(Answered())
        Run(Sub()
                ' Reload shows what New saved, not what was set in memory.
                Settings.Reload()
                Assert.Equal(400.0F, Settings.LineScale)
                Assert.Equal("Ann", Settings.RegName)
                Assert.Equal("made-up", Settings.Key)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegisterRefusesAMadeUpKeyAndTheUnregisteredProgramStopsConnecting()
        Dim main As LoadView.Form1 = StartMain()
        Expect("Register Product", Sub(form)
                                       Dim register As LoadView.register = CType(form, LoadView.register)
                                       register.txtName.Text = "Ann"
                                       register.txtCompany.Text = "Acme"
                                       ' The made-up key is refused with a Please Register box,
                                       ' yet all three entries are saved to the settings.
                                       register.txtKey.Text = "ABCD-1234"
                                       Click(form, "OK")
                                   End Sub)
        Expect("Please Register", "OK")
        Run(Sub() main.RegisterProductToolStripMenuItem.PerformClick())
        Assert.True(Answered())
        Run(Sub()
                Assert.Equal({"Ann", "Acme", "ABCD-1234"}, {Settings.RegName, Settings.RegCompany, Settings.Key})
                ' The title keeps the unregistered mark, the Register item stays available, and
                ' Connect stays enabled until the registration timer fires.
                Assert.EndsWith("(Unregistered Version)", main.Text)
                Assert.True(main.RegisterProductToolStripMenuItem.Available)
                Assert.True(main.cmdConnect.Enabled)
                ' A 100 ms interval makes the registration timer fire soon. Its Registration box
                ' is answered OK, and Connect is then disabled.
                main.TimerRegistration.Interval = 100
            End Sub)
        Expect("Registration", "OK")
        Assert.True(WaitFor(Function() Not main.cmdConnect.Enabled))
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        Dim main As LoadView.Form1 = StartMain()
        Dim shown As String = Nothing
        Expect("frmAbout", Sub(form)
                               Dim about As LoadView.frmAbout = CType(form, LoadView.frmAbout)
                               shown = form.Text & " / " & about.lblVersion.Text
                               Click(form, "OK")
                           End Sub)
        Run(Sub() main.mnuAbout.PerformClick())
        ' The caption is About followed by the title, and the version has four numbers.
        Assert.Matches("^About .+ / Version \d+\.\d+\.\d+\.\d+$", shown)
    End Sub

End Class
