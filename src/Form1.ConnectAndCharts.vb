' Handles the main window's live and file-driven data flow for three-phase readings. connect
' records the connect time in timeStart, clears chartArray and reopens the socket with the request
' timer running. processMessage decodes each hex reading message into gV, the on-screen labels and
' a CSV row. For live data it stamps, saves and appends that row to chartArray, then redraws
' everything through CreateCharts. CreateCharts rebuilds the ZedGraph pane from chartArray,
' choosing columns, colours and scale by gChartType, so processMessage's column order and
' CreateCharts' row indexes must stay in step.
#Region "Imports"

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports Winsock_Control.Winsock

#End Region
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Resets every per-session counter, flag and the chart buffer before the socket is reopened,
	''' so a reconnect never mixes rows or timings from an earlier session.
	''' </summary>
	Private Sub connect()
		Dim todayText As String = System.DateTime.Today.ToLongDateString
		Dim answer As Object
		Dim timeText As String
		' The check compares long-date strings, so the Engineers form is shown modally only on the
		' first connect of each calendar day; saving the date straight away makes later connects
		' that day skip it.
		If My.Settings.LastConnectedDate <> todayText Then
			VB6.ShowForm(Engineers, 1, Me)
			My.Settings.LastConnectedDate = todayText
			My.Settings.Save()
		End If
		gGraphRate = 0
		done1 = False
		live = False
		pBar.Value = 0
		gReadFileMode = False
		' Cleared so the next CreateCharts call plots only rows received after this connect.
		chartArray.Clear()
		gStartTime = myTimer()
		gTimeCount = 0
		gReadCount = 0
		gTotalReadCount = 0
		gImport = False
		gotMessage = True
		Timer1.Enabled = False
		Timer2.Enabled = False
		answer = MsgBoxResult.No
		If answer = MsgBoxResult.Yes Then
			StopFlash()
			Timer1.Interval = 1000
			Timer1.Enabled = True
		Else
			' Closing first means connectIP always starts from a closed socket, whatever state the
			' previous session left it in.
			Winsock1.Close()
			connectIP()
			flashMode = 0
			TimerRequest.Enabled = True
			Timer2.Interval = 3000
			' timeStart becomes seconds since midnight at connect time, such as 09:00:00 giving
			' 32400; processMessage subtracts it so stamps count seconds since connecting.
			timeText = VB6.Format(TimeOfDay, "HH:mm:ss")
			timeStart = (Val(VB.Mid(timeText, 1, 2))) * 3600
			timeStart = timeStart + (Val(VB.Mid(timeText, 4, 2))) * 60
			timeStart = timeStart + (Val(VB.Mid(timeText, 7, 2)))
		End If
		doneOnce = False
	End Sub
	
	Private Sub cmdConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConnect.Click
		connect()
	End Sub

	Private Sub cmdConnect_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdConnect.KeyDown
	End Sub

	''' <summary>
	''' The request timer is stopped before the socket is closed, so TimerRequest cannot fire
	''' against a closed socket; the socket state read after Close is kept as text for status
	''' display.
	''' </summary>
	Private Sub Disconnect()
		gSavedFile = False
		TimerRequest.Enabled = False
		live = False
		gImport = False
		Winsock1.Close()
		gReadCount = 0
		gTotalReadCount = 0
		gSavedFile = False
		pBar.Value = 0
		gLastComMessage = CStr(Winsock1.GetState)
	End Sub

	Private Sub cmdDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDisconnect.Click
		Disconnect()
	End Sub
	
	''' <summary>
	''' Reopens the socket and restarts requests with firstRecord set and flashMode 1, the same
	''' state Timer2_Tick sets at the end of the stop-flash chain.
	''' </summary>
	Private Sub cmdGet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGet.Click
		
		Winsock1.Close()
		connectIP()
		firstRecord = True
		flashMode = 1
		TimerRequest.Enabled = True
		
	End Sub

	''' <summary>
	''' Stores a fixed address in txtIP and persists it through saveIP before connecting, so the
	''' choice survives a restart.
	''' </summary>
	Private Sub cmdLocal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLocal.Click
		txtIP.Text = "10.1.1.3"
		saveIP((txtIP.Text))
		connectIP()
	End Sub

	Private Sub cmdRemote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemote.Click
		txtIP.Text = "203.0.113.10"
		saveIP((txtIP.Text))
		connectIP()
	End Sub

	''' <summary>
	''' Persists whatever address is typed in txtIP, then connects to it.
	''' </summary>
	Private Sub cmdSetIP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetIP.Click
		saveIP((txtIP.Text))
		connectIP()
	End Sub

	''' <summary>
	''' Editing the text and picking a list item both blank the frame caption.
	''' </summary>
	Private Sub comGraph_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comGraph.TextChanged
		frameGraph.Text = ""
	End Sub

	Private Sub comGraph_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comGraph.SelectedIndexChanged
		frameGraph.Text = ""
	End Sub

    ''' <summary>
    ''' Rebuilds the pane from scratch on every call. Column 0 of each chartArray row is the time
    ''' stamp; columns 1–3 are line volts, 4–6 phase volts, 7–9 currents, 10 kW and 11 frequency,
    ''' matching the order processMessage builds readings. qty divides the row count, so only the
    ''' first chartArray.Count/qty rows are plotted.
    ''' </summary>
    Public Sub CreateCharts(ByVal useLabel As Boolean, ByVal qty As Integer)
        Dim Line1Colour, Line2Colour, Line3Colour As System.Drawing.Color
        Dim ScaleMax As Single
        Dim ScaleMin As Single
        Dim startR As Integer
        Dim startTime As Integer
        Dim list1 As ZedGraph.PointPairList
        Dim list2 As ZedGraph.PointPairList
        Dim list3 As ZedGraph.PointPairList
        Dim myPane As ZedGraph.GraphPane
        myPane = Zg4.GraphPane
        'Clear out previous charts
        Zg4.GraphPane.CurveList.Clear()
        Zg4.GraphPane.GraphObjList.Clear()

        Dim SingleChart As Boolean
        Dim row1, row2, row3 As Short
        row1 = 1
        row2 = 2
        row3 = 3
        SingleChart = False ' single line single color chart
        Dim seriesLabel1 As String = "Line 1"
        Dim seriesLabel2 As String = "Line 2"
        Dim seriesLabel3 As String = "Line 3"
		' For a type other than these five, titles and colours are left unchanged and both scale
		' values stay 0, so the Y axis falls back to auto scaling.
		Select Case gChartType
            Case "L"c ' line voltage 
                myPane.Title.Text = "Line Voltage/Time"
                myPane.XAxis.Title.Text = "Time (Secs)"
                myPane.YAxis.Title.Text = "Voltage"
                seriesLabel1 = "Line 1"
                seriesLabel2 = "Line 2"
                seriesLabel3 = "Line 3"
                Line1Colour = gcL1
                Line2Colour = gcL2
                Line3Colour = gcL3
                row1 = 1
                row2 = 2
                row3 = 3
                SingleChart = False
                ScaleMax = gsL
                ScaleMin = gsLm
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
            Case "P"c 'phase voltage 
                myPane.Title.Text = "Phase Voltage/Time"
                myPane.XAxis.Title.Text = "Time(Secs)"
                myPane.YAxis.Title.Text = "Voltage"
                row1 = 4
                row2 = 5
                row3 = 6
                Line1Colour = gcP1
                Line2Colour = gcP2
                Line3Colour = gcP3
                seriesLabel1 = "Phase 1"
                seriesLabel2 = "Phase 2"
                seriesLabel3 = "Phase 3"
                SingleChart = False
                ScaleMax = gsP
                ScaleMin = gsPm
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True

            Case "C"c ' line current
                myPane.Title.Text = "Current/Time"
                myPane.XAxis.Title.Text = "Time(Secs)"
                myPane.YAxis.Title.Text = "Current (A)"
                row1 = 7
                row2 = 8
                row3 = 9
                Line1Colour = gcC1
                Line2Colour = gcC2
                Line3Colour = gcC3
                seriesLabel1 = "Line 1"
                seriesLabel2 = "Line 2"
                seriesLabel3 = "Line 3"
                SingleChart = False
                ScaleMax = gsC
                ScaleMin = gsCm
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
            ' Single-series charts set only row1; row2 and row3 keep 2 and 3, so those columns are
            ' still parsed but never plotted.
            Case "W"c ' Power
                myPane.Title.Text = "Power/Time"
                myPane.XAxis.Title.Text = "Time(Secs)"
                myPane.YAxis.Title.Text = "Power(kW)"
                Line1Colour = gcW
                row1 = 10
                SingleChart = True
                seriesLabel1 = "Power"
                ScaleMax = gsW
                ScaleMin = gsWm
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = False
                Line3ToolStripMenuItem.Visible = False
            Case "F"c ' Frequency
                myPane.Title.Text = "Freq/Time"
                myPane.XAxis.Title.Text = "Time(Secs)"
                myPane.YAxis.Title.Text = "Freq(Hz)"
                Line1Colour = gcF
                row1 = 11
                SingleChart = True
                seriesLabel1 = "Freq"
                ScaleMax = gsF
                ScaleMin = gsFm
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = False
                Line3ToolStripMenuItem.Visible = False
        End Select

        list1 = New ZedGraph.PointPairList
        list2 = New ZedGraph.PointPairList
        list3 = New ZedGraph.PointPairList

        ' With qty 0 the pane stays cleared but AxisChange and Refresh are skipped, so the screen
        ' is not repainted.
        If qty = 0 Then Exit Sub
        Dim inRow As Integer
        Dim readRow As Integer = chartArray.Count
        ' "/" is floating division, and assigning the result to an Integer rounds half to even.
        ' For example, 7 rows with qty 2 gives 3.5, rounded to 4; 5 rows with qty 2 gives 2.5,
        ' rounded to 2.
        startR = readRow / qty
        Dim corrupt As Boolean = False
        Dim x, y1, y2, y3 As Double

        For inRow = 0 To startR - 1 ' load the arraylist into the point lists
            x = inRow
            Dim row As String = chartArray.Item(inRow).ToString
            Dim myArray() As String = row.Split(","c)
            ' If any field fails to parse, the loop still plots the row, using whatever y and time
            ' values were left from the previous row.
            Try
                y1 = Double.Parse(myArray(row1))
                y2 = Double.Parse(myArray(row2))
                y3 = Double.Parse(myArray(row3))
                startTime = Integer.Parse(myArray(0))
            Catch Ex As Exception
                corrupt = True
            End Try
            If inRow > 0 Then ' pass 1st illegal readings
                ' The X value is the row's stamp, in seconds since connect, replacing the row
                ' index set above.
                x = startTime
                list1.Add(x, y1)
                If SingleChart = False Then
                    list2.Add(x, y2)
                    list3.Add(x, y3)
                End If
            End If
        Next
        Dim Line1Sym As Integer = gLine1Symbol
        Dim Line2Sym As Integer = gLine2Symbol
        Dim Line3Sym As Integer = gLine3Symbol
        ' Forcing rbL123 makes the single series pass the curve-1 test below, whichever radio
        ' button the user had selected.
        If SingleChart = True Then
            rbL123.Checked = True
        End If


        ' With useLabel False the lists are filled but no curves are added, so only empty axes are
        ' redrawn.
        If useLabel = True Then
            'create new chart here
            Dim curve As ZedGraph.LineItem
            Dim curve2 As ZedGraph.LineItem
            Dim curve3 As ZedGraph.LineItem

            If rbL1.Checked = True Or rbL123.Checked = True Then
                curve = myPane.AddCurve(seriesLabel1, list1, Line1Colour, Line1Sym)
                curve.Line.Width = 2.0F
                curve.Symbol.Size = 4.0F
                ' A stored maximum of 0 means auto scale; otherwise the settings' fixed min and
                ' max apply. These limits are set only when curve 1 is drawn.
                If ScaleMax = 0 Then
                    myPane.YAxis.Scale.MinAuto = True
                    myPane.YAxis.Scale.MaxAuto = True
                Else
                    myPane.YAxis.Scale.Min = ScaleMin
                    myPane.YAxis.Scale.Max = ScaleMax
                End If
            End If
            ' A pending reset overrides any fixed limits for this redraw only; clearing the flag
            ' lets the next redraw return to the fixed scale.
            If gResetGraph Then
                myPane.YAxis.Scale.MinAuto = True
                myPane.YAxis.Scale.MaxAuto = True
                myPane.XAxis.Scale.MaxAuto = True
                myPane.XAxis.Scale.MinAuto = True
                gResetGraph = False
            End If
            If SingleChart = False Then
                If rbL2.Checked = True Or rbL123.Checked = True Then
                    curve2 = myPane.AddCurve(seriesLabel2, list2, Line2Colour, Line2Sym)
                    curve2.Line.Width = 2.0F
                    curve2.Symbol.Size = 4.0F
                End If
                If rbL3.Checked = True Or rbL123.Checked = True Then
                    curve3 = myPane.AddCurve(seriesLabel3, list3, Line3Colour, Line3Sym)
                    curve3.Line.Width = 2.0F
                    curve3.Symbol.Size = 4.0F
                End If
            End If
        End If ' useLabel
        ' AxisChange recomputes the auto-scaled ranges from the new curves; it must run before
        ' Refresh repaints.
        Zg4.AxisChange()
        Zg4.Refresh()
    End Sub

    Private Sub Command1_Click()
        
        readLFile(0, False, False)
    End Sub

    ''' <summary>
    ''' Sets the startup globals, loads scales, symbols, notes and colours from settings, then
    ''' applies the colours and the registration check. These globals must be loaded before the
    ''' first CreateCharts call reads them.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim s As Short
        gUnregisitertext = "Braneto Products Load View (Unregistered Version)"
        gRegisterText = "Braneto Products Load View (Registered Version)"
        doonce = False
        gLastMessage = ""
        gLastComMessage = ""
        gChartType = "L"c
        TimerRequest.Interval = 1000
        ' gLastMs keeps a copy of the 1000 ms request interval set just above.
        gLastMs = TimerRequest.Interval
        s = 1
        comGraph.Items.Clear()


        gNow = Now ' immediate connect on opening GUI
        gReadFileMode = False
        countMax = 60
        errorCount = 0
        txtIP.Text = getIP()
        comGraph.Text = "Volts - Time(Secs)"
        comGraph.Items.Add("Volts - Time(Secs)")
        comGraph.Items.Add("Current - Time(Secs)")
        comGraph.Items.Add("Freq - Time(Secs)")
        comGraph.Items.Add("Power(kW) - Time(Secs)")

        gSavedFile = False
        ' Arguments are passed ByRef; ref 0 selects the line-voltage chart as gCurrentChart.
        CreateChart(0, 1, s)

        gLastFileNumber = getLastFileNumber()
        HScrollPage.Minimum = 1
        Winsock1.RemoteIP = ""
        HCMPointer = 0
        flashMode = 0
        overFlow = False
        firstRecord = True

        'load saved settings
        gsL = My.Settings.LineScale
        gsP = My.Settings.PhaseScale
        gsW = My.Settings.PowerScale
        gsF = My.Settings.FreqScale
        gsC = My.Settings.CurrentScale
        gsLm = My.Settings.LineScalem
        gsPm = My.Settings.PhaseScalem
        gsWm = My.Settings.PowerScalem
        gsFm = My.Settings.FreqScalem
        gsCm = My.Settings.CurrentScalem
        gLine1Symbol = My.Settings.line1symbol
        gLine2Symbol = My.Settings.line2symbol
        gLine3Symbol = My.Settings.line3symbol
        gEngineersName = My.Settings.EngineersName
        gSite = My.Settings.TestSite
        gDate = My.Settings.TestDate
        gTestReference = My.Settings.TestRef
        gNote1 = My.Settings.Note1
        gNote2 = My.Settings.Note2
        gNote3 = My.Settings.Note3
        gSpare1 = My.Settings.Spare1
        gSpare2 = My.Settings.Spare2
        gSpare3 = My.Settings.Spare3
        gRegistrationKey = My.Settings.Key

        gcL1 = My.Settings.Line1
        gcL2 = My.Settings.Line2
        gcL3 = My.Settings.Line3
        ' Phase and current charts load the same Line1–Line3 settings as line voltage, so all
        ' three three-phase charts share one colour set.
        gcP1 = My.Settings.Line1
        gcP2 = My.Settings.Line2
        gcP3 = My.Settings.Line3
        gcC1 = My.Settings.Line1
        gcC2 = My.Settings.Line2
        gcC3 = My.Settings.Line3
        gcF = My.Settings.Freq
        gcW = My.Settings.Power

        changeColour()
        checkRegistered()

    End Sub

	''' <summary>
	''' Only ref affects state: 0–4 are copied to gCurrentChart and any other value leaves it
	''' unchanged. Resume Next carries on past any error.
	''' </summary>
	Public Sub CreateChart(ByRef ref As Short, ByRef firstRowRef As Short, ByRef rowCount As Short)
		On Error GoTo ErrorHandler
		Dim firstRow As Short
        firstRow = firstRowRef

		Select Case ref
			Case 0 ' line voltage 
                gCurrentChart = 0

			Case 1 ' phase voltage
                gCurrentChart = 1
			Case 2 ' line current
                gCurrentChart = 2

			Case 3 ' power
                gCurrentChart = 3

			Case 4 ' freq
                gCurrentChart = 4

		End Select

		Exit Sub

ErrorHandler: 
		Resume Next
	End Sub

    ''' <summary>
    ''' End stops the whole process at once, so other open forms or an open socket cannot keep it
    ''' running after the main window closes.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        End

	End Sub
	
	Private Sub HScroll_Change(ByVal newScrollValue As Integer)
        readLFile(CShort(HScrollPage.Value), False, False)
    End Sub
	
	Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        VB6.ShowForm(frmAbout, 1, Me)
	End Sub

    Private Sub mnuFilePath_Click()
        VB6.ShowForm(Dialog, 1, Me)
    End Sub

    Public Sub mnuClearFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearFlash.Click
        ClearFlash()

    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        End

    End Sub

	''' <summary>
	''' Form2's mode is set before the modal show so the dialog opens in read mode. The disconnect
	''' stops live traffic, and gReadFileMode keeps processMessage from writing the raw or CSV files
	''' while replaying.
	''' </summary>
	Public Sub mnuRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRead.Click
		
		Form2.mode = 1
        Disconnect()
        gReadFileMode = True
        VB6.ShowForm(Form2, 1, Me)
	End Sub
	
	
	''' <summary>
	''' Same sequence with mode 0 and read mode left unchanged, so the dialog opens for saving after
	''' live traffic has stopped.
	''' </summary>
	Public Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
		
		Form2.mode = 0
        Disconnect()
        VB6.ShowForm(Form2, 1, Me)
	End Sub

    Public Sub mnuStartFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStartFlash.Click
        StartFlash()

    End Sub

    ''' <summary>
    ''' Starts a timed chain: Timer1 fires after 3 s and hands off to Timer2, which fires 1 s later
    ''' and restarts requests with flashMode 1.
    ''' </summary>
    Public Sub mnuStopFlash_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStopFlash.Click

        StopFlash()
        Timer1.Interval = 3000
        Timer1.Enabled = True

    End Sub

	Private Sub tabStrip_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub
	''' <summary>
	''' Every socket error only sets this status text; the socket, timers and counters are left as
	''' they are.
	''' </summary>
	Private Sub Winsock1_HandleError(ByVal sender As Winsock_Control.Winsock, ByVal Description As String, ByVal Method As String, ByVal myEx As String) Handles Winsock1.HandleError
        gLastComMessage = "Socket Busy. Please Re-Try"
	End Sub
    ''' <summary>
    ''' msg is changed in place: it is cut to 56 characters and, for live data, its first eight hex
    ''' characters are replaced by the stamp. noSave True replays a stored message, reading its
    ''' stamp and passing it to addDataTograph. noSave False handles a live message: it is stamped,
    ''' saved and charted.
    ''' </summary>
    Sub processMessage(ByRef msg As String, ByRef noSave As Boolean, ByRef reset As Boolean, ByRef startTime As Short, ByRef startRow As Short)
        Dim eChk, sChk As Short
        Dim item As String

        Dim len1 As Short
        Dim cnt As Short
        Dim msgHex As String
        Dim timeText As String
        Dim spot As Short
        Dim elem As Integer

        len1 = Len(msg)
        spot = 1

        ' 56 characters are 28 bytes written as hex pairs. len1 is measured again further down, so
        ' the later length tests see the truncated length.
        If len1 >= 57 Then
            msg = VB.Mid(msg, 1, 56)
        End If
        'get the correct progress bar
        If My.Forms.Form2.pB2.Value < My.Forms.Form2.pB2.Maximum Then
            ' d persists between calls, so Form2's bar advances roughly once per thousand
            ' messages, while this form's pb2 advances on every message; both wrap back to 1 at
            ' their maximum.
            If d > 1000 Then
                My.Forms.Form2.pB2.Value = My.Forms.Form2.pB2.Value + 1
                d = 0
            Else
                d = d + 1
            End If
        Else
            My.Forms.Form2.pB2.Value = 1
        End If
        If pb2.Value < pb2.Maximum Then
            pb2.Value = pb2.Value + 1
        Else
            pb2.Value = 1
        End If

		len1 = Len(msg)
		spot = 1

        If noSave = False Then
            timeText = VB6.Format(TimeOfDay, "HH:mm:ss")
            ' This converts the time text, on a 24-hour clock whatever the culture, to seconds since
            ' midnight from hours, minutes and seconds at character positions 1, 4 and 7. For
            ' example, 13:05:20 gives 13*3600 + 5*60 + 20 = 47120.
            timeNow = (Val(VB.Mid(timeText, 1, 2))) * 3600
            timeNow = timeNow + (Val(VB.Mid(timeText, 4, 2))) * 60
            timeNow = timeNow + (Val(VB.Mid(timeText, 7, 2)))
            timeNow = timeNow - timeStart
            ' Example: connect at 23:59:00 (86340) and a message at 00:00:30 (30) gives -86310,
            ' plus 86400 gives 90 s; pastMidnight counts each wrap.
            If timeNow < 0 Then 'past midnight
                timeNow = timeNow + 86400
                pastMidnight = pastMidnight + 1
            End If
            ' The stamp is converted to hex after the midnight adjustment, so the stamp written
            ' into msg carries the same offset as the CSV row.
            msgHex = Hex8(timeNow)
        End If

		' eChk is the XOR of bytes 1–27 and sChk is byte 28. Both are taken before the stamp
		' overwrite below, so they reflect the bytes as received.
		If len1 = 64 Or len1 = 56 Or len1 = 57 Then
			eChk = 0
			sChk = 0
			For cnt = 1 To 28
				item = "&H" & VB.Mid(msg, spot, 2)
				If cnt < 28 Then eChk = CShort(item) Xor eChk
				If cnt = 28 Then sChk = CShort(item)
				spot = spot + 2
			Next 
		End If
		
		spot = 1
		If noSave = False Then
            ' The Mid statement overwrites the first four bytes of msg with the stamp in place. In
            ' replay, those characters are read back as hex to recover the stamp in seconds.
            Mid(msg, 1, 8) = msgHex
		Else
			msgHex = VB.Mid(msg, 1, 8)
			timeNow = "&H" & msgHex
        End If
		
		' gV(1)–gV(4) are the four stamp bytes. Starting at character 9, gV(5)–gV(16) are twelve
		' 4-hex-digit values, ending exactly at character 56. A message of 16 characters or fewer
		' leaves gV holding the previous message's values.
		If len1 > 16 Then
			
			For cnt = 1 To 4
                item = "&H" & VB.Mid(msg, spot, 2)
				gV(cnt) = CSng(item)
				spot = spot + 2
            Next
            spot = 9
			For cnt = 5 To 16
                item = "&H" & VB.Mid(msg, spot, 4)
				gV(cnt) = CSng(item)
				spot = spot + 4
			Next 
		End If
		
		Dim readings As String = ""
        ' Raw values are tenths: for example, 0960 hex is 2400, shown as "240.0". The CSV order is
        ' line volts gV5–7, then phase gV13–15 (shown on lblU 5, 4 and 3), then currents gV8–10,
        ' kW gV11 with no decimals, and frequency gV12.
        readings = VB6.Format(gV(5) / 10, "##0.0") & ","
        _lblU_0.Text = VB6.Format((gV(5) / 10), "##0.0") ' L1-L2
        lblU(1).Text = VB6.Format((gV(6) / 10), "##0.0")
        readings = readings & lblU(1).Text & ","
        lblU(2).Text = VB6.Format((gV(7) / 10), "##0.0")
        readings = readings & lblU(2).Text & ","
        lblU(5).Text = VB6.Format((gV(13) / 10), "##0.0")
        readings = readings & lblU(5).Text & ","
        lblU(4).Text = VB6.Format((gV(14) / 10), "##0.0")
        readings = readings & lblU(4).Text & ","
        lblU(3).Text = VB6.Format((gV(15) / 10), "##0.0")
        readings = readings & lblU(3).Text & ","
        lblA(0).Text = VB6.Format((gV(8) / 10), "##0.0")
        readings = readings & lblA(0).Text & ","
        lblA(1).Text = VB6.Format((gV(9) / 10), "##0.0")
        readings = readings & lblA(1).Text & ","
        lblA(2).Text = VB6.Format((gV(10) / 10), "##0.0")
        readings = readings & lblA(2).Text & ","
        lblKW(0).Text = VB6.Format((gV(11) / 10), "####0")
        readings = readings & lblKW(0).Text & ","
        lblFreq(0).Text = VB6.Format((gV(12) / 10), "00.0")
        readings = readings & lblFreq(0).Text
        ' In replay, reset is passed through to addDataTograph unchanged. The row is then appended
        ' without a redraw, with the stamp padded to six digits, such as 90 becoming "000090".
        If noSave Then
            If reset Then
                addDataTograph(msg, gCurrentChart, True, startTime, startRow, gRowCount)
            Else
                addDataTograph(msg, gCurrentChart, False, startTime, startRow, gRowCount)
            End If
            elem = Int(timeNow)
            chartArray.Add(Trim(VB6.Format(elem, "000000")) & "," & readings)
        End If
        If noSave = False Then
            ' The request timer is slowed to 10 s while the files are written. Afterwards it is
            ' set to a fixed 1000, not back to the interval it had.
            TimerRequest.Interval = 10000
            If Not gReadFileMode Then saveMessage(msg)
            elem = Int(timeNow)

            If Not gReadFileMode Then saveCSVMessage(Trim(VB6.Format(elem, "000000")) & "," & readings)
            TimerRequest.Interval = 1000
            ' Each live message appends one row and redraws every row with qty 1, so the whole
            ' chart is rebuilt on each message.
            chartArray.Add(Trim(VB6.Format(elem, "000000")) & "," & readings)
            CreateCharts(True, 1)
        End If

    End Sub

    ''' <summary>
    ''' Acts as a one-shot: it stops flashing a second time, disables itself and arms Timer2 for 1
    ''' s.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        StopFlash()
        Timer1.Enabled = False
        Timer2.Interval = 1000
        Timer2.Enabled = True

    End Sub

    ''' <summary>
    ''' Also a one-shot: it sets the same request state as cmdGet and hands over to TimerRequest.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        firstRecord = True
        flashMode = 1
        Timer2.Enabled = False
        TimerRequest.Enabled = True
    End Sub
End Class
