' A dialog that lets the user pick a folder and file names, then either saves copies of the latest
' result files or reads a result file back into Form1's charts. The public mode field, set before
' the form is shown, picks the path: 0 saves and 1 reads, and with any other value neither branch
' runs on OK. Each time the form becomes visible it points the drive, folder and file lists at
' C:/Results and fills both name boxes from Form1's last file number. OK joins the file list's
' folder with the text name box, then calls exportData or fastread and closes the form.
Friend Partial Class Form2
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set to "C:" on each show; its first two characters give the drive, and "/Results" is
	''' appended for the folder.
	''' </summary>
	Dim gDirRoot As Object
	Public mode As Short 'For Reading files we have Mode Read else mode = 0 , we are writing files
	Private Sub CancelButton_Click()
        Me.Close()
    End Sub
	Private Sub Dir1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Dir1.Change
        ' Keeps the file list showing the folder that is now selected.
        File1.Path = Dir1.Path
	End Sub
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged
        Dir1.Path = Drive1.Drive

	End Sub
	Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
        ' Picking a file copies its name into both boxes, and the CSV name is then derived from
        ' it.
        txtExportText.Text = File1.Items(File1.SelectedIndex)
        txtExportCSV.Text = File1.Items(File1.SelectedIndex)
        ' Example: "data.txt" has length 8, so Substring(0, 5) gives "data." and the box becomes
        ' "data.csv"; "data.dat" becomes "data.dat_csv". The check is case-sensitive, so
        ' "DATA.TXT" takes the second branch.
        If txtExportCSV.Text.EndsWith("txt") Then
            Dim c As Integer = txtExportText.Text.Length
            txtExportCSV.Text = txtExportCSV.Text.Substring(0, c - 3) + "csv"
        Else
            txtExportCSV.Text = txtExportCSV.Text + "_csv"
        End If

    End Sub
	Private Sub File1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.DoubleClick
	End Sub
	Private Sub Form2_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.VisibleChanged
        ' These paths and names are reset each time the form is shown, and only then, so a name
        ' typed before a message box or a switch to another window is kept.
        gDirRoot = "C:"
		Drive1.Drive = Strings.Left(gDirRoot, 2)
		Dir1.Path = gDirRoot + "/Results"
		File1.Path = gDirRoot + "/Results"
		txtExportText.Text = "MyName.txt"
        txtExportCSV.Text = "MyName.csv"
        If (mode = 0) Then
            Me.Text = "Save File"
            OKButton.Text = "&Save"
        End If

        If (mode = 1) Then
            Me.Text = "Read File"
            OKButton.Text = "&Read"
        End If
        ' Str gives a positive number a leading space, which Trim removes; 12 gives
        ' "AC_Result_12.txt" and "AC_Result_12.csv".
        Dim snum As String = Str(Form1.getLastFileNumber())
        Dim fName As String = "AC_Result_" + Trim(snum) + ".txt"
        txtExportText.Text = fName
        txtExportCSV.Text = fName
        If txtExportCSV.Text.EndsWith("txt") Then
            Dim c As Integer = txtExportText.Text.Length
            txtExportCSV.Text = txtExportCSV.Text.Substring(0, c - 3) + "csv"
        Else
            txtExportCSV.Text = txtExportCSV.Text + "_csv"
        End If

        ' Resets the progress bar for the new use of the dialog.
        pB2.Value = 0
	End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        done1 = False
        Dim FileName As String
        ' The folder and name are joined with a forward slash.
        FileName = Trim(File1.Path) & "/" & Trim(txtExportText.Text)
        If (mode = 0) Then
            Form1.StatusBar1.Items.Item(2).Text = "Writing " & txtExportText.Text
            exportData(FileName)
        End If
        If (mode = 1) Then
            ' Clears the old curves and graph objects so the file read next is drawn on an empty
            ' graph.
            Form1.Zg4.GraphPane.CurveList.Clear()
            Form1.Zg4.GraphPane.GraphObjList.Clear()
            Form1.Zg4.Refresh()
            Form1.StatusBar1.Items.Item(2).Text = "Reading " & txtExportText.Text
            fastread()
        End If
        File1.Refresh()
        Close()
    End Sub

    Public Sub fastread()

        done1 = False
        Dim filename As String

        filename = Trim(File1.Path) & "/" & Trim(txtExportText.Text)
        Dim s As String
        Try
            ' If loading fails, the method shows the error and returns before chartArray is
            ' cleared, so the data already held is kept.
            Form3.txtData.LoadFile(filename, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Opening File")
            Exit Sub
        End Try
        s = Form3.txtData.Text
        Dim rd() As String
        ' Splitting on line feed alone leaves a trailing carriage return on each piece when the
        ' file uses CR LF line ends.
        rd = s.Split(vbLf)
        Dim rdlen As Integer
        rdlen = rd.Length

        Form1.chartArray.Clear()
        Dim i As Integer
        ' Every piece from the split is passed on. A line that throws, such as the empty piece
        ' after a final line feed, is skipped so the rest still load.
        For i = 0 To rdlen - 1
            Try
                ' Only the first line is passed with the third argument True; every later line
                ' gets False.
                If (i = 0) Then
                    Form1.processMessage(rd(i), True, True, 1, 1)
                Else
                    Form1.processMessage(rd(i), True, False, 1, 1)

                End If
            Catch ex As Exception
            End Try
        Next

        ' The charts are built once, after every line has been processed.
        Form1.CreateCharts(True, 1)

    End Sub

    Public Sub exportData(ByRef FileName As String)

        Dim left As String

        Dim response As Object
        Dim found As Object

        ' Dir returns an empty string when nothing matches, so a non-empty result means the target
        ' exists. The prompt's default button is No.
        found = Dir(FileName)
        If found <> "" Then
            response = MsgBox(FileName & " Exists. Overwrite?", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, "Saving File")

            If response = MsgBoxResult.No Then Exit Sub
        End If
        Dim FileNameCSV As String
        FileNameCSV = Trim(File1.Path) & "/" & Trim(txtExportCSV.Text)
        found = Dir(FileNameCSV)
        If found <> "" Then
            ' This message shows only the name that Dir returned, not the full path.
            response = MsgBox(found & " Exists. Overwrite?", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, "Saving File")
            If response = MsgBoxResult.No Then Exit Sub
        End If
        Dim fnum As Short
        ' The sources are the latest result pair in C:/Results, chosen by the last file number.
        fnum = Form1.getLastFileNumber()
        left = "C:/Results/AC_Result_" + Trim(fnum) + ".txt"

        ' The copies go to the chosen folder. If a copy fails, the method says why and exits; a
        ' failed CSV copy leaves the text copy already made.
        Try
            FileCopy(left, FileName)
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Saving File")
            Exit Sub
        End Try
        left = "C:/Results/AC_Result_" + Trim(fnum) + ".csv"
        Try
            FileCopy(left, FileNameCSV)
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Saving File")
            Exit Sub
        End Try

        MsgBox(FileName & " Saved", MsgBoxStyle.Information, "Saving File")

    End Sub

    Public Sub importData(ByRef FileName As String)

        On Error GoTo ErrHandler

        Dim dummyTime As Short

        Dim response As Object, fnum As Short, left As String


        dummyTime = 1

        response = Dir(FileName)
        If response = "" Then
            response = MsgBox(FileName & " does not Exist.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, "Opening File")

            Exit Sub
        End If

        ' Only the last three characters are checked, case-sensitively, so "DATA.TXT" is rejected.
        If Strings.Right(FileName, 3) <> "txt" Then
            MsgBox("File must be a text file", MsgBoxStyle.Exclamation, "Wrong File Type")
            Exit Sub
        End If

        ' The next number is written to ACCount.txt before the copy, so later calls to
        ' getLastFileNumber see it.
        fnum = Form1.getLastFileNumber() + 1
        FileOpen(3, "C:/Results/ACCount.txt", OpenMode.Output)
        PrintLine(3, CStr(fnum))

        FileClose(3)

        left = "C:/Results/AC_Result_" + Trim(fnum) + ".txt"
        ' The file is copied into C:/Results only when gReadFileMode is False.
        If gReadFileMode = False Then
            FileCopy(FileName, left)
        End If

        gImport = True

        Form1.readLFile(0, False, True)

        Form1.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

' Any error in the method lands here and shows its description and number.
ErrHandler:
        MsgBox(Err.Description & " " & Err.Number)
    End Sub

    Dim logfilename As String
    Dim logFileNumber As Short
    Public Sub importLastData()
        On Error GoTo ErrHandler
        Dim i As Object
        ' Zero means no name has been set yet; the fields outlive each call, so the first call
        ' fixes the log file name for the later ones.
        If logFileNumber = 0 Then
            logFileNumber = Form1.getLastFileNumber()
            logfilename = "C:/Results/AC_Result_" + Trim(logFileNumber) + ".txt"
        End If
        done1 = False


        If i <> 999 Then
            Form1.gTimeCount = i
            Form1.readLFile(0, False, False)
        End If


        Form1.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrHandler:
        MsgBox(Err.Description & " " & Err.Number)

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
