''' <summary>
''' Lets the user set the maximum and minimum scale of whichever chart gChartType selects, where a
''' zero maximum means automatic scaling. Each time the dialog's visibility changes, it fills its
''' title and boxes from the matching pair of globals. OK parses and checks the entries, writes them
''' to both My.Settings and that pair of globals, then saves. The letters L, P, C, W and F pick the
''' same pair when loading and when storing. OK can also set gResetGraph for the chart code to act
''' on.
''' </summary>
Public Class DialogSet
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim tempfl As Single = 0.0
        Dim tempflm As Single = 0.0

        'Integrity check here

        Try
            ' A text that Single.Parse rejects, such as an empty box, shows a message and leaves
            ' the dialog open with nothing stored.
            tempfl = Single.Parse(txtSetting.Text)
        Catch ex As Exception
            MsgBox("Not a valid maximum entry", , "Settings")
            Exit Sub
        End Try

        Try
            tempflm = Single.Parse(txtMinSetting.Text)
        Catch ex As Exception
            MsgBox("Not a valid minimum entry", , "Settings")
            Exit Sub
        End Try

        ' A minimum at or above the maximum is rejected unless both are zero, so 0 and 0
        ' (automatic scaling) passes while 10 and 10, or 0 and -5, does not.
        If (tempflm >= tempfl) Then
            If (tempflm <> 0 Or tempfl <> 0) Then
                MsgBox("Maximun needs to be higher than minimum", , "Settings")
                Exit Sub
            End If
        End If

        ' Use Auto stores a zero maximum.
        If chkAuto.Checked Then
            ' The check above ran on the typed maximum, so the zero is applied only after
            ' validation, while the minimum keeps its typed value.
            tempfl = 0
            txtSetting.Text = "0"
        End If

        ' Any other chart letter stores nothing here, yet the settings are still saved and the
        ' dialog closes with OK.
        Select Case gChartType
            Case "L"c
                My.Settings.LineScale = tempfl
                My.Settings.LineScalem = tempflm
                gsL = tempfl
                gsLm = tempflm
            Case "P"c
                My.Settings.PhaseScale = tempfl
                My.Settings.PhaseScalem = tempflm
                gsP = tempfl
                gsPm = tempflm
            Case "C"c
                My.Settings.CurrentScale = tempfl
                My.Settings.CurrentScalem = tempflm
                gsC = tempfl
                gsCm = tempflm
            Case "W"c
                My.Settings.PowerScale = tempfl
                My.Settings.PowerScalem = tempflm
                gsW = tempfl
                gsWm = tempflm
            Case "F"c
                My.Settings.FreqScale = tempfl
                My.Settings.FreqScalem = tempflm
                gsF = tempfl
                gsFm = tempflm
        End Select

        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        If chkResetGraph.Checked Then
            gResetGraph = True
            ' Clearing the box means the reset is requested once per OK, not again on the next
            ' showing.
            chkResetGraph.Checked = False
        End If

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
    End Sub

    ''' <summary>
    ''' This runs every time the dialog is shown, so it reloads both text boxes from the globals;
    ''' an entry survives a refusing message box.
    ''' </summary>
    Private Sub DialogSet_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        Dim tempfl As Single = 0.0
        Dim tempflm As Single = 0.0

        Select Case gChartType
            Case "L"c
                tempfl = gsL
                tempflm = gsLm
                Me.Text = "Line Graph Set Up"
            Case "P"c
                tempfl = gsP
                tempflm = gsPm
                Me.Text = "Phase Graph Set Up"
            Case "C"c
                tempfl = gsC
                tempflm = gsCm
                Me.Text = "Current Graph Set Up"
            Case "W"c
                tempfl = gsW
                tempflm = gsWm
                Me.Text = "Power Graph Set Up"
            Case "F"c
                tempfl = gsF
                tempflm = gsFm
                Me.Text = "Frequency Graph Set Up"
        End Select
        txtSetting.Text = tempfl.ToString
        txtMinSetting.Text = tempflm.ToString
        ' Changing chkAuto from unchecked to checked raises chkAuto_CheckedChanged, which writes 0
        ' into both boxes, so with gsL 0 and gsLm -5 the minimum box ends up showing 0.
        If tempfl = 0 Then
            chkAuto.Checked = True
        Else
            chkAuto.Checked = False
        End If
    End Sub

    Private Sub chkAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto.CheckedChanged
        If chkAuto.Checked = True Then
            ' Both boxes are zeroed so the 0 and 0 pair passes the OK check, while unchecking
            ' leaves the text as it is.
            txtSetting.Text = "0"
            txtMinSetting.Text = "0"
        End If
    End Sub
End Class
