Imports ZedGraph ' Add reference to ZedGraph dll
Imports ZedGraph.ZedGraphControl
Imports System.Drawing.Drawing2D
Imports Winsock_Control
Imports System.Threading
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Line3ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line3ToolStripMenuItem1.Click
        SetLine3()
    End Sub

    Private Sub SetGraphSymbolsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphSymbolsToolStripMenuItem1.Click

        ' Shows the symbol dialog modally (style 1) with this form as owner, so the main form
        ' waits until the dialog closes. TabControl1_Click changes which of its group boxes are
        ' visible, depending on the selected tab.
        VB6.ShowForm(DialogSym, 1, Me)

    End Sub

    Private Sub zg4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click

        connect()
    End Sub

    Private Sub DisconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem.Click
        Disconnect()
    End Sub

    Private Sub SetGraphToDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphToDefaultToolStripMenuItem.Click

        setDefault()
    End Sub

    Private Sub SetDefaultScalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDefaultScalesToolStripMenuItem.Click

        ' Opens the default-scales dialog modally with this form as owner, the same way the symbol
        ' dialog is shown.
        VB6.ShowForm(Dialogdefault, 1, Me)


    End Sub

 
    ''' <summary>
    ''' Points Winsock1 at the address typed in txtIP on a fixed remote port, then starts the
    ''' connection. Trim removes stray spaces around the typed address before it is used as the
    ''' remote IP.
    ''' </summary>
    Public Sub connectIP()

        Winsock1.RemotePort = 2200
        Winsock1.RemoteIP = Trim(txtIP.Text)
        Winsock1.Connect()

    End Sub

    ''' <summary>
    ''' Only records the text for the status bar; TimerProcessMessage_Tick copies it into the status
    ''' bar on its next tick.
    ''' </summary>
    Private Sub Winsock1_Connected(ByVal sender As Winsock_Control.Winsock) Handles Winsock1.Connected
        gLastComMessage = "Connected"
    End Sub

    ''' <summary>
    ''' Keeps the socket handler short: it stores the raw text in gLastMessage and leaves parsing to
    ''' TimerProcessMessage_Tick. TimerRequest stays disabled until that tick, or DataArrival,
    ''' enables it again.
    ''' </summary>
    Private Sub Winsock1_DataArrival_1(ByVal sender As Winsock_Control.Winsock, ByVal BytesTotal As System.Int32) Handles Winsock1.DataArrival

        TimerRequest.Enabled = False
        gotMessage = True
        Dim b As String
        ' GetData fills b by reference with the received text, replacing any earlier unprocessed
        ' text held in gLastMessage.
        Winsock1.GetData(b)
        gLastMessage = b

        Select Case Winsock1.GetState
            Case WinsockStates.Connected
                ' While the link is still up, a "?" followed by a carriage return is sent straight
                ' away, so each reply triggers the request for the next record.
                Winsock1.Send("?" + vbCr)

            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Second stage of the receive path: while connected, the last text received is handed to
    ''' DataArrival. Afterwards request polling is enabled again and the latest connection message
    ''' is shown, whatever the socket state.
    ''' </summary>
    Private Sub TimerProcessMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProcessMessage.Tick

        Select Case Winsock1.GetState
            Case WinsockStates.Connected

                ' An empty gLastMessage means nothing has arrived yet, so parsing is skipped.
                If gLastMessage <> "" Then

                    dataArrival(gLastMessage)

                End If

            Case Else
        End Select

        TimerRequest.Enabled = True

        StatusBar1.Items.Item(0).Text = gLastComMessage

    End Sub

    Private Sub ResetGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetGraphToolStripMenuItem.Click
        ' Only raises the flag; the graph is reset by whichever routine reads gResetGraph.
        gResetGraph = True
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim result As MsgBoxResult = MsgBox("Are you sure you want to reset all the settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change Settings")
        Dim regname, regcompany, key As String

        ' ... User chose Yes ...
        If result = MsgBoxResult.Yes Then
            If True Then

                ' The registration name, company and key are copied out before the reset and
                ' written back afterwards. Without this, My.Settings.Reset would return them to
                ' their defaults along with everything else.
                regname = My.Settings.RegName
                regcompany = My.Settings.RegCompany
                key = My.Settings.Key
                My.Settings.Reset()
                My.Settings.Key = key
                My.Settings.RegName = regname
                My.Settings.RegCompany = regcompany

                ' Save writes the restored values together with the reset defaults. The message
                ' below tells the user that the new settings only take effect after a restart.
                My.Settings.Save()
                MsgBox("You will need to restart the programfor changes to take effect", MsgBoxStyle.Information, "Reset Changes")

            End If

        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the tabs. Ctrl+E, V, P, C, K and F select TabPage1 to TabPage6, and
    ''' Ctrl+Alt+Shift+H shows frmSetIP. TimerUserControl keeps UserControl11 focused so that these
    ''' keys reach this handler.
    ''' </summary>
    Private Sub UserControl11_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UserControl11.KeyDown


        Dim shiftKey, ctrlKey, altKey As Object
        Dim i As Short
        i = e.KeyCode
        shiftKey = e.Shift
        ctrlKey = e.Control
        altKey = e.Alt

        Select Case i

            Case Keys.H

                ' The modifier flags are Booleans held in Objects, so And needs all three to be
                ' True. For example, Ctrl+Shift+H alone does nothing.
                If altKey And shiftKey And ctrlKey Then
                    frmSetIP.Visible = True

                End If
            Case Keys.E

                If ctrlKey Then

                    TabControl1.SelectTab(TabPage1)
                    ' SelectTab changes the selected page but does not raise the Click event. The
                    ' handler is therefore called directly so that the chart for the new tab is
                    ' built and loaded.
                    TabControl1_Click(0, EventArgs.Empty)
                End If

            Case Keys.V

                If ctrlKey Then
                    TabControl1.SelectTab(TabPage2)
                    TabControl1_Click(0, EventArgs.Empty)
                End If

            Case Keys.P

                If ctrlKey Then
                    TabControl1.SelectTab(TabPage3)
                    TabControl1_Click(0, EventArgs.Empty)

                End If

            Case Keys.C

                If ctrlKey Then
                    TabControl1.SelectTab(TabPage4)
                    TabControl1_Click(0, EventArgs.Empty)

                End If

            Case Keys.K

                If ctrlKey Then
                    TabControl1.SelectTab(TabPage5)
                    TabControl1_Click(0, EventArgs.Empty)

                End If

            Case Keys.F

                If ctrlKey Then
                    TabControl1.SelectTab(TabPage6)
                    TabControl1_Click(0, EventArgs.Empty)

                End If
        End Select

    End Sub


    ''' <summary>
    ''' Rebuilds the main chart for the selected tab and then reloads its data. Index 0 opens the
    ''' Engineers form. Indexes 1 to 5 map to chart types L, P, C, W and F, which call CreateChart
    ''' with 0, 4, 1, 3 and 2 respectively, and any other index falls back to the line chart.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click

        Dim tab As Short
        Dim COLUMNEND As Short

        COLUMNEND = 24
        ' The running maxima max0 to max4 are cleared so that values from the previous chart do
        ' not carry into the new one.
        max0 = 0
        max1 = 0
        max2 = 0
        max3 = 0
        max4 = 0

        tab = TabControl1.SelectedIndex
        done1 = True

        gImport = False

        StatusBar1.Items.Item(0).Text = "Please wait loading data ......"

        Select Case tab

            Case 0
                VB6.ShowForm(Engineers, 1, Me)

                'case to set up Chart and Phase based on users tab 

            Case 1
                CreateChart(0, 1, COLUMNEND) ' type L=line
                gChartType = "L"

                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = True
                Line3ToolStripMenuItem1.Visible = True

                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = True
                DialogSym.GroupBox3.Visible = True
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Line 1"
                rbL2.Text = "Line 2"
                rbL3.Text = "Line 3"


            Case 2
                CreateChart(4, 1, COLUMNEND) ' type P=phase
                gChartType = "P"

                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = True
                Line3ToolStripMenuItem1.Visible = True

                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = True
                DialogSym.GroupBox3.Visible = True
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Phase 1"
                rbL2.Text = "Phase 2"
                rbL3.Text = "Phase 3"

            Case 3
                CreateChart(1, 1, COLUMNEND)
                gChartType = "C"

                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = True
                Line3ToolStripMenuItem1.Visible = True

                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = True
                DialogSym.GroupBox3.Visible = True
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Line 1"
                rbL2.Text = "Line 2"
                rbL3.Text = "Line 3"

            ' The F and W charts (indexes 5 and 4) show only one series. Their Line2 and Line3
            ' menu items and symbol group boxes are hidden; the other tabs turn them back on.
            Case 5
                CreateChart(2, 1, COLUMNEND)
                gChartType = "F"

                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = False
                Line3ToolStripMenuItem.Visible = False
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = False
                Line3ToolStripMenuItem1.Visible = False
                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = False
                DialogSym.GroupBox3.Visible = False
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Line 1"
                rbL2.Text = "Line 2"
                rbL3.Text = "Line 3"
            Case 4
                CreateChart(3, 1, COLUMNEND)
                gChartType = "W"
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = False
                Line3ToolStripMenuItem.Visible = False
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = False
                Line3ToolStripMenuItem1.Visible = False
                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = False
                DialogSym.GroupBox3.Visible = False
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Line 1"
                rbL2.Text = "Line 2"
                rbL3.Text = "Line 3"

            Case Else
                CreateChart(0, 1, COLUMNEND) ' type L=Line
                gChartType = "L"
                Line1ToolStripMenuItem.Visible = True
                Line2ToolStripMenuItem.Visible = True
                Line3ToolStripMenuItem.Visible = True
                Line1ToolStripMenuItem1.Visible = True
                Line2ToolStripMenuItem1.Visible = True
                Line3ToolStripMenuItem1.Visible = True
                DialogSym.GroupBox1.Visible = True  ' turn back on for line charts
                DialogSym.GroupBox2.Visible = True
                DialogSym.GroupBox3.Visible = True
                rbL1.Visible = True
                rbL2.Visible = True
                rbL3.Visible = True
                rbL1.Text = "Line 1"
                rbL2.Text = "Line 2"
                rbL3.Text = "Line 3"

        End Select
        ' The data is read only after CreateChart has set up the chart for the selected tab. The
        ' first argument 0 reads from the start point.
        readLFile(0, False, False) ' (0 read based on start point, data for users tab = main chart)

        ' The five side charts are built only when Form2 is in mode 1.
        If Form2.mode = 1 Then
            CreateCharts(True, 1) 'create other 5 side charts

        End If

        ' The "Please wait" text set above is cleared once all loading is finished.
        StatusBar1.Items.Item(0).Text = ""
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Winsock1_Disconnected(ByVal sender As Winsock_Control.Winsock) Handles Winsock1.Disconnected

        ' The socket is closed as soon as the server disconnects, and the reason is recorded for
        ' the status bar.
        Winsock1.Close()
        gLastComMessage = "Server Closed Connection"

    End Sub
    Dim f As Short

    ''' <summary>
    ''' Parses one message by its length. A 57-character message is a data record: it gets a
    ''' six-digit suffix and a carriage return, is processed, and is stored in gRow. A 6-character
    ''' message updates the flash pointer. Messages of any other length only move the progress bar
    ''' and refresh the label.
    ''' </summary>
    Private Sub DataArrival(ByVal message As String)

        Dim iHandle As Integer

        ' Any runtime error jumps to ohDear at the end. The flash label update and the re-enabling
        ' of TimerRequest are then skipped for that message.
        On Error GoTo ohDear


        gotMessage = True

        ' The progress bar wraps: at Maximum it goes back to 1, so it cycles as long as records
        ' keep arriving.
        If pBar.Value < pBar.Maximum Then
            pBar.Value += 1
        Else
            pBar.Value = 1
        End If

        Select Case Len(message)

            Case 57 'real records


                ' iHandle is formatted with "000000", so the stored record is the trimmed message,
                ' then six digits, then a carriage return.
                message = Trim(message) & Trim(VB6.Format(iHandle, "000000")) & vbCr


                ' gotMessage was set to True at the top of this method, so gFP counts every
                ' 57-character record.
                If gotMessage = True Then
                    gFP = gFP + 1

                End If

                Call processMessage(message, False, False, 1, 1)

                ' Records are stored in arrival order: pos indexes the next free slot in gRow and
                ' is advanced after each store.
                gRow(pos) = message
                pos = pos + 1

                adjustTimer()

            Case 6 'flash pointer record
                ' CInt requires the 6-character text to be numeric; otherwise the error handler
                ' ends the method.
                HCMPointer = CInt(message)

                ' Values of 32768 or more are folded back and the overflow flag is set. For
                ' example, 32800 becomes 32 with overFlow True, while 500 stays 500 with overFlow
                ' False.
                If HCMPointer >= 32768 Then
                    HCMPointer = HCMPointer - 32768
                    overFlow = True
                Else
                    overFlow = False
                End If
                flashMode = 3
        End Select


        ' Str adds a leading space for positive numbers, so the label reads, for example, "Flash =
        ' 32 Records".
        lblHCMPointer.Text = "Flash =" & Str(HCMPointer) & " Records"

        If doneOnce = False Then
            doneOnce = True
        End If
        ' Polling is re-enabled after each processed message, matching the disable done in
        ' Winsock1_DataArrival_1.
        TimerRequest.Enabled = True
        Exit Sub

ohDear:
    End Sub

    ''' <summary>
    ''' Runs on every timer tick, so focus returns to UserControl11 even after other controls take
    ''' it.
    ''' </summary>
    Private Sub TimerUserControl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUserControl.Tick
        ' focus on control so key events work
        UserControl11.Focus()

    End Sub


End Class
