' Polls a connected instrument over Winsock on a timer, stores the replies in numbered result
' files under C:/Results, reads a result file back into the gRow cache and pages it into the
' chart, and lets the user choose graph colours that are kept in the application settings.
' ACCount.txt holds the current file number: getLastFileNumber reads or creates it, and
' saveMessage raises it when the user agrees to start a new file, writing the CSV header for that
' number through saveCSVMessageHeader. readLFile calls readLastFile with asFile True to load the
' whole file into gRow and get its row count, then hands those rows to processMessage. The methods
' share module-wide state: gLastFileNumber, gSavedFile, done1, gRow, gFP, flashMode, gotMessage
' and errorCount.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick may run Form2.importLastData, then sends a request chosen by flashMode, but only
    ''' while the socket is connected. The read counters still advance when it is not.
    ''' </summary>
    Private Sub TimerRequest_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerRequest.Tick
        Dim msg As String
        ' holding string for messages
        msg = ""

        ' Select Case takes the first band that matches, so the shared bounds fall to the lower
        ' band: a count of 50 gives 2, not 10. As gTotalReadCount grows, imports become rarer: at
        ' a total of 120 the target is 20.
        Select Case gTotalReadCount
            Case 0 To 9
                gReadTarget = 1
            Case 10 To 50
                gReadTarget = 2
            Case 50 To 100
                gReadTarget = 10
            Case 100 To 500
                gReadTarget = 20
            Case 500 To 1000
                gReadTarget = 50
            Case Else
                gReadTarget = 100
        End Select

        ' With a target of 10, gReadCount drops to 0 on an import and the increment below makes it
        ' 1, so the next import comes when it reaches 10 again, once every 10 ticks.
        If gReadCount >= gReadTarget Then
            Form2.importLastData()
            gReadCount = 0
        End If
        gReadCount = gReadCount + 1
        gTotalReadCount = gTotalReadCount + 1

        If Winsock1.GetState = Winsock_Control.WinsockStates.Connected Then
            If flashMode = 0 Then
                ' In mode 0 a new "?" goes out only after the last reply set gotMessage, or when
                ' errorCount has passed 10. Counting from 0 after a send with no reply, the resend
                ' comes on the 12th tick.
                If gotMessage = True Or (errorCount > 10) Then
                    Winsock1.Send("?" & vbCr)
                    While gotMessage = False And errorCount < 5
                        Application.DoEvents()
                    End While
                    ' Resetting after the send restarts the no-reply count for the next request.
                    errorCount = 0
                Else
                    errorCount = errorCount + 1
                End If
            Else
            End If

            ' Mode 1 sends "#P" on every tick, with no reply check.
            If flashMode = 1 Then
                Winsock1.Send("#P" & vbCr)
                TimerRequest.Enabled = True
            End If

            If flashMode = 3 Then
                ' The flash holds records 0 to 32767: DataArrival reads a pointer of 32768 or more
                ' as overflow.
                Static countMax As Integer = 32767

                ' Stepping through records runs at 500 ms; the interval goes back to 1000 ms when
                ' a pass ends.
                TimerRequest.Interval = 500
                ' This keeps errorCount between 0 and 4 in this mode.
                If (gotMessage = True) Or (errorCount > 3) Then
                    errorCount = 0
                Else
                    errorCount = errorCount + 1
                End If

                ' Without overflow, gFP is not advanced here. It only moves the progress bar when
                ' within Maximum and is clamped to HCMPointer once it goes past it.
                If overFlow = False Then
                    msg = Str(gFP)
                    If gFP <= pBar.Maximum Then pBar.Value = gFP
                    If gFP > (HCMPointer) Then
                        gFP = HCMPointer
                        flashMode = 3
                        TimerRequest.Interval = 1000
                    End If
                Else
                    ' On overflow the pass starts just past HCMPointer and climbs one record per
                    ' tick, then wraps. For example, with HCMPointer 32760 it covers 32761 to
                    ' 32767 in 7 ticks, then gFP becomes 0 and overFlow clears, so the branch
                    ' above runs from 0 up to HCMPointer.
                    If firstRecord = True Then
                        gFP = HCMPointer + 1
                        firstRecord = False
                    End If
                    msg = Str(gFP)
                    gFP = gFP + 1
                    If gFP > countMax Then
                        gFP = 0
                        overFlow = False
                        TimerRequest.Interval = 1000
                    End If
                End If

                TimerRequest.Enabled = True
            End If
            ' gotMessage is cleared on every connected tick, so the next tick's check needs a
            ' fresh reply.
            gotMessage = False
        End If

    End Sub

    ''' <summary>
    ''' Appends msg as one line to AC_Result_&lt;n&gt;.txt. On the first call while gSavedFile is
    ''' False it asks whether to start a new file. Yes raises the number and rewrites the counter;
    ''' No keeps appending to the current number. Either answer sets gSavedFile, so the question is
    ''' not asked again until something clears it.
    ''' </summary>
    Private Sub saveMessage(ByRef msg As String)
        Dim fnum As Short
        Dim File As String
        On Error GoTo errHand
        fnum = gLastFileNumber
        If gSavedFile = False Then

            StatusBar1.Items.Item(0).Text = "Flash Record = " + Str(HCMPointer) + " readings.."
            lblHCMPointer.Text = "Flash records = " + Str(HCMPointer) + " Records"
            Select Case MsgBox("Last Zenralio read out had " + Str(HCMPointer) + " records.  Save as a new file", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)
                    fnum = fnum + 1
                    PrintLine(3, CStr(fnum))
                    ' This must come before saveCSVMessageHeader, which builds the CSV name from
                    ' gLastFileNumber.
                    gLastFileNumber = fnum
                    saveCSVMessageHeader()
                    FileClose(3)
            End Select
            gSavedFile = True
        End If

        ' With fnum 7 this gives C:/Results/AC_Result_7.txt. Append mode creates the file if it
        ' does not exist.
        File = "C:/Results/AC_Result_" + Trim(CStr(fnum)) + ".txt"

        Dialog.lblFileName.Text = File
        StatusBar1.Items.Item(2).Text = "Creating AC_Result_" + Trim(CStr(fnum)) + ".txt"
        FileOpen(1, (File), OpenMode.Append)

        PrintLine(1, msg)

        FileClose(1)
        Exit Sub
' Errors 76 and 53 (path or file not found) reset the counter file to 1. Every error resumes at
' the statement after the one that failed.
errHand:
        If Err.Number = 76 Or Err.Number = 53 Then

            FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)

            PrintLine(3, "1")

            FileClose(3)
            Resume Next

        End If
        Resume Next
    End Sub


    ''' <summary>
    ''' Advances the chart position for one message. Zero positions are bumped to 1, and a reset
    ''' moves to the given start and calls CreateChart. The column then comes from the first 8
    ''' characters of msg read as hex, plus 1: a message starting "0000003C" gives column 61.
    ''' imaxRecords keeps the highest row reached.
    ''' </summary>
    Private Sub addDataTograph(ByRef msg As String, ByRef ref As Short, ByRef reset As Boolean, ByRef startTime As Short, ByRef startRow As Short, ByRef rowCount As Short)
        Dim tempS As String

        If gChartRow = 0 Then gChartRow = 1


        If gChartColumn = 0 Then gChartColumn = 1
        If reset = True Then
            gChartColumn = startTime
            gChartRow = startRow ' Note we dont reset after the first time
            CreateChart(ref, startTime, rowCount)
        End If

        gChartRow = gChartRow + 1
        doneOnce = True
        tempS = Mid(msg, 1, 8)
        ' If those 8 characters are not hex, the conversion raises an error, and this method has
        ' no handler for it.
        gChartColumn = CType("&H" & tempS, Single)
        gChartColumn = gChartColumn + 1
        If (gChartRow > imaxRecords) Then
            imaxRecords = gChartRow
        End If

    End Sub

    ''' <summary>
    ''' Reads a whole result file into gRow from index 1. It returns either the row count as text
    ''' (asFile True) or a single row: gRow(row) when row is between 1 and the count, otherwise the
    ''' last row. For a 250-line file, asFile returns "250" and row 0 returns gRow(250).
    ''' </summary>
    Function readLastFile(ByRef row As Short, ByRef asFile As Boolean, ByRef read0 As Boolean, ByVal usethis As Boolean) As String

        Dim msg As String
        Dim tempNum As Short
        tempNum = 1
        Dim newIndex As Integer
        newIndex = 1

        Dim filestr As String
        Dim fnum As Short
        Dim _filecount As Short
        Static lastfile As Short

        On Error GoTo errHand
        fnum = gLastFileNumber
        ' read0 always loads file 1, whatever the current number is.
        If read0 = True Then fnum = 1

        ' Once done1 is set, a call for a row returns gRow(row) straight from the cache, ignoring
        ' read0; a call for the row count reads the file again.
        If done1 = True And asFile = False Then
            msg = gRow(row)
            readLastFile = msg
            Exit Function
        End If


        lastfile = fnum

        filestr = "C:/Results/AC_Result_" + Trim(CStr(fnum)) + ".txt"
        Dialog.lblFileName.Text = filestr
        FileOpen(1, (filestr), OpenMode.Input)
        Do Until EOF(1)

            ' Input stops at a comma or a line end, so each comma-separated field becomes its own
            ' gRow entry.
            Input(1, msg)

            ' Form2's bar moves one step after about every thousand lines and wraps to 1 at its
            ' Maximum. This form's pB2 moves once per line.
            If Form2.pB2.Value < Form2.pB2.Maximum Then
                If tempNum > 1000 Then
                    Form2.pB2.Value = Form2.pB2.Value + 1
                    tempNum = 0
                Else
                    tempNum = tempNum + 1
                End If
            Else
                Form2.pB2.Value = 1
            End If

            If pB2.Value < pB2.Maximum Then
                pB2.Value = pB2.Value + 1
            Else
                pB2.Value = 1
            End If


            gRow(newIndex) = msg
            newIndex = newIndex + 1
            ' gRow holds at most 100000 entries. Lines past that keep overwriting gRow(100000),
            ' and _filecount counts them.
            If (newIndex > 100000) Then
                newIndex = 100000
                _filecount = _filecount + 1
            End If


        Loop
        FileClose(1)
        done1 = True

        If asFile = True Then
            readLastFile = CStr(newIndex - 1)
        Else
            If (row > 0 And row < newIndex) Then
                readLastFile = gRow(row)
            Else
                readLastFile = gRow(newIndex - 1)
            End If
        End If
        Exit Function
errHand:
        ' Errors 76 and 53 mean path or file not found: when file 1 is missing, a counter of 1 and a
        ' one-line AC_Result_1.txt are written so the next start finds files; a later missing file
        ' leaves the counter and files as they are. The function returns without a value.
        If Err.Number = 76 Or Err.Number = 53 Then
            If fnum <> 1 Then Exit Function

            FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)

            PrintLine(3, "1")

            FileClose(3)

            FileOpen(3, ("C:/Results/AC_Result_1.txt"), OpenMode.Output)

            PrintLine(3, "010101000190019A01A400C800D200DC009801FE001300000000001C")

            FileClose(3)
            MsgBox("New Default Files Created", MsgBoxStyle.Information, "Software Start Up")
            Exit Function
        End If
        ' Any other error also resumes at the next statement, so a failed read carries on with the
        ' loop.
        Resume Next

    End Function

    ''' <summary>
    ''' Returns the number stored in ACCount.txt, creating C:/Results and a counter of 1 when the
    ''' file is absent. A file holding "7" returns 7.
    ''' </summary>
    Function getLastFileNumber() As Short
        Dim tempFile As String
        Dim temp As String
        Dim fnum As Short


        On Error GoTo errHand

        tempFile = Dir("C:/Results/ACCount.txt")
        If tempFile = "" Then
            CurDir("C"c)     'Use a built-in Visual Basic procedure
            ' If the folder already exists but the counter file does not, MkDir raises an error.
            ' The handler resumes at the next statement, so the counter is still written.
            MkDir("C:/Results")     'Use another built-in Visual Basic procedure

            FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)

            PrintLine(3, "1")

            FileClose(3)

        End If

        FileOpen(2, ("C:/Results/ACCount.txt"), OpenMode.Input)
        Input(2, temp)
        ' If the text is not numeric, CShort fails and the handler resumes, so fnum stays 0 and 0
        ' is returned.
        fnum = CShort(temp)

        FileClose(2)
        getLastFileNumber = fnum

        Exit Function
errHand:
        If Err.Number = 76 Or Err.Number = 53 Then

            FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)

            PrintLine(3, "1")

            FileClose(3)
            Resume Next
        End If
        Resume Next

    End Function


    ''' <summary>
    ''' Gets the row count from gTimeCount or, when importing, by loading the file. It stops early
    ''' if usethis is False, after the file is already loaded. Otherwise it sets up the page
    ''' scrollbar and feeds cached rows to processMessage.
    ''' </summary>
    Sub readLFile(ByRef page As Short, ByRef read0 As Boolean, ByVal usethis As Boolean)
        Dim startRow As Short
        Dim indexes As Short
        Dim rowCount As Short
        Dim LastPageRowCount As Short
        Dim pages As Short

        Dim stepCount As Short
        Dim stepChange As Short

        On Error GoTo errHand
        If gImport = False Then
            rowCount = gTimeCount
        Else
            ' Under Option Strict Off the returned text converts to Short, so "250" becomes 250.
            rowCount = readLastFile(0, True, read0, usethis)

            ' asks for last row number
            gTimeCount = rowCount
        End If


        If usethis = False Then Exit Sub
        gRowCount = rowCount

        lblCount.Text = Str(rowCount)

        stepChange = 10
        Select Case rowCount
            Case 0 To 10
                stepChange = 1
                stepCount = 1
            Case 10 To 60
                stepChange = 10
                stepCount = 1
            Case 60 To 600
                stepChange = 30
                stepCount = 1
            Case 600 To 1200
                stepChange = 60
                stepCount = 1
            Case Else
                stepChange = 120
                stepCount = 10
        End Select

        startRow = rowCount
        gPages = 1
        ' startRow equals rowCount, so the remainder is 0 and gPages is always 1 for any positive
        ' count. A count of 0 divides by zero here, and the handler ends the sub.
        If (rowCount Mod (startRow)) > 0 Then
            gPages = gPages + 1
        End If

        If page = gPages Then
            page = 0  ' gets last page but zero
        End If
        HScrollPage.Minimum = 1
        ' A scrollbar's value can reach only Maximum - LargeChange + 1, so this range lets the
        ' value reach gPages.
        HScrollPage.Maximum = gPages + HScrollPage.LargeChange - 1

        ' normal operation
        If page = 0 Then ' We want the latest data point
            ' gRow must already hold rowCount entries. Only the first row passes True as the third
            ' argument.
            For i As Short = 1 To rowCount
                If i = 1 Then
                    processMessage(gRow(i), True, True, 1, 1)
                Else
                    processMessage(gRow(i), True, False, 1, 1)
                End If
            Next
            '  display page information     
            lblPage.Text = "Page " + Trim(CStr(gPages)) + " of " + Trim(CStr(gPages))

            HScrollPage.Value = gPages


        Else
            ' This branch runs only when page is neither 0 nor gPages. Page p covers rows
            ' (p-1)*startRow+1 to p*startRow: page 2 with startRow 250 gives rows 251 to 500.
            indexes = 1 ' take last read index
            rowCount = page * startRow

            LastPageRowCount = (page - 1) * startRow + 1


            For i As Short = LastPageRowCount To rowCount
                If i = LastPageRowCount Then
                    processMessage(gRow(i), True, True, LastPageRowCount, indexes)
                Else
                    processMessage(gRow(i), True, False, 1, 1)
                End If
            Next
            '  display page information     
            lblPage.Text = "Page " + Trim(CStr(page)) + " of " + Trim(CStr(gPages))

        End If

        Exit Sub
' Any error ends the sub with no message, which can leave the labels partly updated.
errHand:
    End Sub

    Sub adjustTimer()
    End Sub

    Sub adjustScale(ByRef Value As Single, ByRef index As Short)

    End Sub


    ''' <summary>
    ''' Creates or overwrites AC_Result_&lt;n&gt;.csv with the test details and the column header.
    ''' It has no handler of its own, so an error here goes to the caller's handler, which resumes
    ''' after the call.
    ''' </summary>
    Private Sub saveCSVMessageHeader()
        Dim file As String
        Dim line As String
        Dim msg As String

        file = ("File Name: AC_Result_" + Trim(CStr(gLastFileNumber)) + ".csv")
        line = "C:/Results/AC_Result_" + Trim(CStr(gLastFileNumber)) + ".csv"
        Dialog.lblFileName.Text = line
        FileOpen(1, (line), OpenMode.Output)
        PrintLine(1, file + "    " + Now.ToString)
        PrintLine(1, "Test Date:  " + gDate)
        PrintLine(1, "Test Site:  " + gSite)
        PrintLine(1, "Test Ref:  " + gTestReference)

        PrintLine(1, "Engineer:  " + gEngineersName)

        ' Each note is written only when it is non-empty. Its label is padded to 10 characters:
        ' "Load" gets 6 spaces. A label of 10 or more characters gets none.
        If gNote1 <> "" Then
            line = ""
            msg = gSpare1
            For i As Integer = 1 To 10 - msg.Length
                line = line + " "
            Next
            msg = gSpare1 + ":" + line + gNote1
            PrintLine(1, msg)
        End If


        If gNote2 <> "" Then
            line = ""
            msg = gSpare2
            For i As Integer = 1 To 10 - msg.Length
                line = line + " "
            Next
            msg = gSpare2 + ":" + line + gNote2
            PrintLine(1, msg)
        End If

        If gNote3 <> "" Then
            line = ""
            msg = gSpare3
            For i As Integer = 1 To 10 - msg.Length
                line = line + " "
            Next
            msg = gSpare3 + ":" + line + gNote3
            PrintLine(1, msg)
        End If

        msg = ""

        PrintLine(1, msg)
        msg = "Seconds,Ln1 Volts,Ln2 Volts,Ln3 Volts,Ph1 Volts,Ph2 Volts,Ph3 Volts,Cur1,Cur2,Cur3,kW,Freq"
        PrintLine(1, msg)
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Appends msg to the CSV for the current number without asking or changing the counter.
    ''' Setting gSavedFile here means a later saveMessage call skips its new-file question.
    ''' </summary>
    Private Sub saveCSVMessage(ByRef msg As String)
        Dim fnum As Short
        Dim file As String
        On Error GoTo errHand
        fnum = gLastFileNumber

        If gSavedFile = False Then
            lblHCMPointer.Text = "Flash records = " + Str(HCMPointer) + " Records"
            gSavedFile = True
        End If
        file = "C:/Results/AC_Result_" + Trim(CStr(fnum)) + ".csv"

        Dialog.lblFileName.Text = file
        FileOpen(1, (file), OpenMode.Append)
        PrintLine(1, msg)
        FileClose(1)
        Exit Sub
errHand:
        If Err.Number = 76 Or Err.Number = 53 Then
            FileOpen(3, ("C:/Results/ACCount.txt"), OpenMode.Output)

            PrintLine(3, "1")

            FileClose(3)
            Resume Next
        End If
        Resume Next

    End Sub

    ''' <summary>
    ''' Only EndScroll passes the final value on, so dragging the thumb does not redraw at every
    ''' step.
    ''' </summary>
    Private Sub HScrollPage_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScrollPage.Scroll
        Select Case eventArgs.Type
        Case System.Windows.Forms.ScrollEventType.EndScroll

            HScroll_Change(eventArgs.NewValue)

        End Select
    End Sub

    Private Sub frameV2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameV2.Enter

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub SetGraphColoursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphColoursToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Cancel leaves settings and colours unchanged. For chart types L, P and C the same colour
    ''' goes to Line1 and all three line-1 globals. W and F set the power and frequency colours
    ''' instead. Any other type just saves the settings and recolours.
    ''' </summary>
    Private Sub SetLine1()
        Dim tempValue As Color
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tempValue = ColorDialog1.Color
        Else
            Exit Sub
        End If
        Select Case gChartType
            Case "L"c
                My.Settings.Line1 = tempValue
                gcL1 = tempValue
                gcP1 = tempValue
                gcC1 = tempValue

            Case "P"c
                My.Settings.Line1 = tempValue
                gcL1 = tempValue
                gcP1 = tempValue
                gcC1 = tempValue

            Case "C"c
                My.Settings.Line1 = tempValue
                gcL1 = tempValue
                gcP1 = tempValue
                gcC1 = tempValue
            Case "W"c
                My.Settings.Power = tempValue
                gcW = tempValue

            Case "F"c
                My.Settings.Freq = tempValue
                gcF = tempValue
        End Select

        ' then save in settings

        My.Settings.Save()

        ' The new colours take effect only after changeColour is called.
        changeColour()

        Exit Sub
    End Sub

    ''' <summary>
    ''' This item and Line1ToolStripMenuItem1 on the context menu both lead to SetLine1.
    ''' </summary>
    Private Sub Line1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line1ToolStripMenuItem.Click
        SetLine1()
    End Sub

    Private Sub SetLine2()
        Dim tempValue As Color
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tempValue = ColorDialog1.Color
        Else
            Exit Sub
        End If
        Select Case gChartType
            Case "L"c
                My.Settings.Line2 = tempValue
                gcL2 = tempValue
                gcP2 = tempValue
                gcC2 = tempValue

            Case "P"c
                My.Settings.Line2 = tempValue
                gcL2 = tempValue
                gcP2 = tempValue
                gcC2 = tempValue


            Case "C"c
                My.Settings.Line2 = tempValue
                gcL2 = tempValue
                gcP2 = tempValue
                gcC2 = tempValue

        End Select
        ' then save in settings

        My.Settings.Save()

        changeColour()

        Exit Sub
    End Sub

    Private Sub Line2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line2ToolStripMenuItem.Click
        SetLine2()
    End Sub

    Private Sub SetLine3()
        Dim tempValue As Color
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tempValue = ColorDialog1.Color
        Else
            Exit Sub
        End If
        Select Case gChartType
            Case "L"c
                My.Settings.Line3 = tempValue
                gcL3 = tempValue
                gcP3 = tempValue
                gcC3 = tempValue

            Case "P"c
                My.Settings.Line3 = tempValue
                gcP3 = tempValue
                gcL3 = tempValue
                gcC3 = tempValue

            Case "C"c
                My.Settings.Line3 = tempValue
                gcL3 = tempValue
                gcP3 = tempValue
                gcC3 = tempValue

        End Select
        ' then save in settings

        My.Settings.Save()

        changeColour()

        Exit Sub
    End Sub

    Private Sub Line3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line3ToolStripMenuItem.Click
        SetLine3()
    End Sub

    Private Sub frameAmps_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameAmps.Enter

    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked
    End Sub

    Private Sub SetGraphScaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphScaleToolStripMenuItem.Click
        ' The argument 1 shows the dialog modally, owned by this form.
        VB6.ShowForm(DialogSet, 1, Me)

    End Sub

    Private Sub SetGraphSymbolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphSymbolsToolStripMenuItem.Click
        VB6.ShowForm(DialogSym, 1, Me)

    End Sub

    Private Sub EngineersDetaiilsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EngineersDetaiilsToolStripMenuItem.Click

        VB6.ShowForm(Engineers, 1, Me)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RegisterProductToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterProductToolStripMenuItem.Click
        VB6.ShowForm(register, 1, Me)

    End Sub

    ''' <summary>
    ''' Runs once: the timer disables itself after the check. A failed check disables Connect and
    ''' calls Disconnect.
    ''' </summary>
    Private Sub TimerRegistration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRegistration.Tick
        Dim tempOK As Boolean
        tempOK = checkRegistration()
        If tempOK = True Then
            cmdConnect.Enabled = True

        Else
            MsgBox("Registration code not OK for this PC.  Please re-register to enable operation", MsgBoxStyle.OkOnly, "Registration")
            cmdConnect.Enabled = False
            Call Disconnect()
        End If
        TimerRegistration.Enabled = False
    End Sub

    Private Sub Form1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated


    End Sub

    Private Sub ContextMenuStrip1_Opening_1(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub SetGraphScaleToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGraphScaleToolStripMenuItem1.Click
        VB6.ShowForm(DialogSet, 1, Me)

    End Sub

    Private Sub Line1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line1ToolStripMenuItem1.Click
        SetLine1()

    End Sub

    Private Sub Line2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line2ToolStripMenuItem1.Click
        SetLine2()
    End Sub


End Class
