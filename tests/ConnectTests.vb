Imports System.IO
Imports Xunit

Public Class ConnectTests

    ' Three distinct readings, written as the program shows them: Ln1-3, Ph1-3, Cur1-3, kW, Freq.
    Private Shared ReadOnly Readings() As String = {
        "230.5,231.0,229.8,133.1,133.4,132.9,10.2,11.3,12.4,7,50.0",
        "240.1,241.2,242.3,138.6,139.2,139.8,20.5,21.6,22.7,15,49.9",
        "220.0,221.5,222.5,127.0,127.9,128.5,30.1,31.2,32.3,20,50.1"}

    ''' <summary>
    ''' A file that is not written yet reads as no lines, so the polling checks below count zero
    ''' instead of throwing.
    ''' </summary>
    Private Shared Function Lines(ByVal name As String) As String()
        Dim file As String = Path.Combine(Results, name)
        Return Run(Function() If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {}))
    End Function

    Private Shared Function Rows(ByVal csv As String) As String()
        ' A data row starts with a six-digit seconds stamp and a comma, seven characters in all,
        ' so a row must be longer than that and start with a digit. The header lines, including
        ' the Seconds column line, start with letters and are left out.
        Return Lines(csv).Where(Function(line) line.Length > 7 AndAlso Char.IsDigit(line(0))).ToArray()
    End Function

    Private Shared Function FileNumber() As Integer
        ' The first line of ACCount.txt holds the number of the current result file.
        Return CInt(Lines("ACCount.txt")(0))
    End Function

    ''' <summary>Does this on the UI thread on a clock written with the AM/PM mark first, as some cultures write it.</summary>
    Private Shared Sub OnAClockWithTheMarkFirst(ByVal work As Action)
        Run(Sub()
                Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                ' GetCultureInfo returns a read-only culture, so a clone is changed instead. With
                ' the pattern tt h:mm:ss, a time reads as PM 1:05:09.
                Dim clock As Globalization.CultureInfo = CType(Globalization.CultureInfo.GetCultureInfo("en-US").Clone(), Globalization.CultureInfo)
                clock.DateTimeFormat.LongTimePattern = "tt h:mm:ss"
                Threading.Thread.CurrentThread.CurrentCulture = clock
                Try
                    work()
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
            End Sub)
    End Sub

    ''' <summary>Connects through the menu, answering Save as a new file with this button.</summary>
    Private Shared Function Connect(ByVal newFile As String) As LoadView.Form1
        ' The first test leaves this date unset and answers an Engineers Details box before the
        ' LoadView box. Marking today as the last connection date means only the LoadView box is
        ' answered here.
        Dim main As LoadView.Form1 = StartMain(Sub() LoadView.My.MySettings.Default.LastConnectedDate = Date.Today.ToLongDateString)
        Expect("LoadView", newFile)
        Run(Sub() main.ConnectToolStripMenuItem.PerformClick())
        Return main
    End Function

    <Fact>
    Public Sub ConnectShowsPlotsAndLogsTheReadingsOfTheLoadBank()
        Dim bank As Process = StartLoadBank(String.Join(vbLf, Readings))
        Try
            Dim main As LoadView.Form1 = StartMain()
            ' A Yes to the new-file question moves to the next file number: with ACCount.txt at 7,
            ' rows go to AC_Result_8.csv and the count then reads 8.
            Dim number As Integer = FileNumber() + 1
            Dim csv As String = "AC_Result_" & number & ".csv"
            Expect("Engineers Details", Sub(form)
                                            Dim details As LoadView.Engineers = CType(form, LoadView.Engineers)
                                            details.txtName.Text = "Ann Tester"
                                            details.lblNote1.Text = "Load"
                                            details.txtNotes1.Text = "Half load"
                                            Click(form, "OK")
                                        End Sub)
            Expect("LoadView", "Yes")
            OnAClockWithTheMarkFirst(Sub() main.ConnectToolStripMenuItem.PerformClick())
            ' The bank waits 200 ms before each answer, so four rows take about a second of
            ' polling, and 30 leaves ample room.
            Assert.True(WaitFor(Function() Rows(csv).Length >= 4, 30), "four records were not logged")
            Assert.Equal("Connected", Run(Function() main.StatusBar1.Items(0).Text))
            Run(Sub() main.DisconnectToolStripMenuItem.PerformClick())

            Assert.Equal(number, FileNumber())
            Dim header() As String = Lines(csv)
            Assert.StartsWith("File Name: AC_Result_" & number & ".csv", header(0))
            Assert.Contains("Engineer:  Ann Tester", header)
            Assert.Contains("Load:      Half load", header)
            Assert.Contains("Seconds,Ln1 Volts,Ln2 Volts,Ln3 Volts,Ph1 Volts,Ph2 Volts,Ph3 Volts,Cur1,Cur2,Cur3,kW,Freq", header)
            Dim logged() As String = Rows(csv)
            ' The first stamp must still fall between 0 and 10 seconds, even though the clock
            ' writes its AM/PM mark first.
            Assert.InRange(CInt(logged(0).Substring(0, 6)), 0, 10)
            For Each row As String In logged
                ' The text after the seven-character stamp must equal one of the bank's readings
                ' exactly. That proves each value survives the tenths encoding with the same
                ' formatting, for example 7 for kW and 50.0 for frequency.
                Assert.Contains(row.Substring(7), Readings)
            Next
            ' Two distinct readings show that the bank's answers advance from poll to poll.
            Assert.True(logged.Select(Function(row) row.Substring(7)).Distinct().Count() >= 2)
            Dim hex() As String = Lines("AC_Result_" & number & ".txt")
            ' The .txt file holds one raw answer per CSV row, without its CR. Its first eight hex
            ' characters carry the row's seconds, for example 0000000A for 000010.
            Assert.Equal(logged.Length, hex.Length)
            For i As Integer = 0 To hex.Length - 1
                Assert.Matches("^[0-9A-F]{56}$", hex(i))
                Assert.Equal(CInt(logged(i).Substring(0, 6)), Convert.ToInt32(hex(i).Substring(0, 8), 16))
            Next
            Run(Sub()
                    ' The label order matches the CSV columns, with the phase labels running 5, 4,
                    ' 3 for phases 1, 2, 3.
                    Dim shown() As String = {main._lblU_0.Text, main._lblU_1.Text, main._lblU_2.Text, main._lblU_5.Text, main._lblU_4.Text, main._lblU_3.Text,
                                             main._lblA_0.Text, main._lblA_1.Text, main._lblA_2.Text, main._lblKW_0.Text, main._lblFreq_0.Text}
                    Assert.Equal(logged.Last().Substring(7), String.Join(",", shown))
                    Assert.Equal(logged.Last(), main.chartArray(main.chartArray.Count - 1))
                    Assert.Equal(3, main.Zg4.GraphPane.CurveList.Count)
                    Assert.Equal(main.chartArray.Count - 1, main.Zg4.GraphPane.CurveList(0).Points.Count)
                End Sub)
        Finally
            bank.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub DisconnectStopsPollingAndLogging()
        Dim bank As Process = StartLoadBank(String.Join(vbLf, Readings))
        Try
            Dim csv As String = "AC_Result_" & FileNumber() & ".csv"
            Dim main As LoadView.Form1 = Connect("No")
            Assert.True(WaitFor(Function() Rows(csv).Length >= 2, 30))
            Run(Sub() main.DisconnectToolStripMenuItem.PerformClick())
            ' After Disconnect, the row count must stay the same for 2.5 s, which is more than ten
            ' of the bank's 200 ms answer delays.
            Dim count As Integer = Rows(csv).Length
            Threading.Thread.Sleep(2500)
            Assert.Equal(count, Rows(csv).Length)
            Assert.Equal(Winsock_Control.WinsockStates.Closed, Run(Function() main.Winsock1.GetState))
        Finally
            bank.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub LoadBankClosingAndRefusingAreShownInTheStatusBar()
        Dim bank As Process = StartLoadBank(String.Join(vbLf, Readings))
        Dim main As LoadView.Form1 = Connect("No")
        Assert.True(WaitFor(Function() main.StatusBar1.Items(0).Text = "Connected"))
        ' Killing the bank ends its socket, which the program shows as Server Closed Connection. A
        ' Connect with nothing listening then shows Socket Busy. Please Re-Try.
        bank.Kill()
        bank.WaitForExit()
        Assert.True(WaitFor(Function() main.StatusBar1.Items(0).Text = "Server Closed Connection"))
        Run(Sub() main.ConnectToolStripMenuItem.PerformClick())
        Assert.True(WaitFor(Function() main.StatusBar1.Items(0).Text = "Socket Busy. Please Re-Try"))
    End Sub

    <Fact>
    Public Sub SetIPPanelSavesTheAddressAndConnects()
        Dim bank As Process = StartLoadBank(String.Join(vbLf, Readings))
        Dim main As LoadView.Form1 = StartMain()
        Try
            Expect("LoadView", "No")
            Run(Sub()
                    ' Ctrl+Alt+Shift+H on the focus control opens the address panel. Set IP writes
                    ' the address to ACIP.txt and connects to it.
                    Raise(main.UserControl11, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Alt Or Keys.Shift Or Keys.H))
                    Assert.True(main.frmSetIP.Visible)
                    main.txtIP.Text = "localhost"
                    main.cmdSetIP.PerformClick()
                End Sub)
            Assert.Equal("localhost", Lines("ACIP.txt")(0))
            Assert.True(WaitFor(Function() main.Winsock1.GetState = Winsock_Control.WinsockStates.Connected))
        Finally
            Run(Sub() main.DisconnectToolStripMenuItem.PerformClick())
            bank.Kill()
            ' ACIP.txt goes back to the loopback address where the bank listens, so later tests
            ' connect to it again.
            File.WriteAllText(Path.Combine(Results, "ACIP.txt"), "127.0.0.1" & vbCrLf)
        End Try
    End Sub

    <Fact>
    Public Sub ProcessMessageDecodesTenthsPhaseOrderAndRecordLength()
        Dim main As LoadView.Form1 = StartMain()
        ' Stamp 60 s; line volts 230.5 231.0 229.8; currents 10.2 11.3 12.4; 7.0 kW; 50.0 Hz;
        ' phase volts 133.1 133.4 132.9; spare byte and checksum; then the CR of a 57-character answer.
        Dim answer As String = "0000003C" & "0901090608FA" & "00660071007C" & "004601F4" & "053305360531" & "001C" & vbCr
        Run(Sub()
                main.processMessage(answer, True, True, 1, 1)
                Assert.Equal("230.5", main._lblU_0.Text)
                Assert.Equal("12.4", main._lblA_2.Text)
                ' 0046 is 70 tenths, which the kW label shows as 7, while the frequency 01F4, 500
                ' tenths, shows as 50.0. Phase 1 lands on _lblU_5 and phase 3 on _lblU_3.
                Assert.Equal("7", main._lblKW_0.Text)
                Assert.Equal("50.0", main._lblFreq_0.Text)
                Assert.Equal("133.1", main._lblU_5.Text)
                Assert.Equal("132.9", main._lblU_3.Text)
                ' With the first flag True, the stamp comes from the answer itself: 3C is 60,
                ' written as 000060.
                Assert.Equal("000060," & Readings(0), main.chartArray(0))
                ' A 12-character message falls far short of the 57 characters of a record and
                ' leaves the labels as they were.
                main.processMessage("0000003D0000", True, False, 1, 1)
                Assert.Equal("230.5", main._lblU_0.Text)
            End Sub)
        ' Live, past midnight: the session started an hour later by the clock, the day before.
        Dim txt As String = Path.Combine(Results, "AC_Result_" & FileNumber() & ".txt")
        Expect("LoadView", "No")
        OnAClockWithTheMarkFirst(Sub()
                                     ' Setting the start an hour ahead of now makes now minus
                                     ' start equal to -3600. The program adds 86400 to give 82800,
                                     ' and the range allows two seconds to pass before the clock
                                     ' is read.
                                     timeStart = CInt(Math.Floor(Date.Now.TimeOfDay.TotalSeconds)) + 3600
                                     main.processMessage(answer, False, False, 1, 1)
                                     Dim seconds As Integer = CInt(main.chartArray(main.chartArray.Count - 1).ToString().Substring(0, 6))
                                     Assert.InRange(seconds, 82800, 82802)
                                     ' The raw line written to the .txt file carries those elapsed
                                     ' seconds, not the 60 held in the answer.
                                     Assert.Equal(seconds, Convert.ToInt32(File.ReadAllLines(txt).Last().Substring(0, 8), 16))
                                 End Sub)
    End Sub

End Class
