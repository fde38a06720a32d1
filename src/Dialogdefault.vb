''' <summary>
''' Lets the user view and change the saved default maxima for current, frequency, line volts, kW
''' and phase volts. Load fills the five boxes from My.Settings. OK checks all five, writes them
''' back, saves, and closes with OK. Cancel closes without writing anything.
''' </summary>
Public Class Dialogdefault

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Every box is checked before any setting changes, kW too, as Set Graph to Default reads it
        ' as a number.
        If Not (IsNumeric(txtMaxCurrent.Text) And IsNumeric(txtMaxFrequency.Text) And IsNumeric(txtMaxLineVolts.Text) And IsNumeric(txtMaxkW.Text) And IsNumeric(txtMaxPhaseVolts.Text)) Then
            ' On a bad entry the dialog stays open and no setting is touched, so the user can
            ' correct the box and press OK again.
            MsgBox("Not a valid entry", , "Settings")
            Exit Sub
        End If
        My.Settings.defaultCurrent = CSng(txtMaxCurrent.Text)
        My.Settings.defaultFreq = CSng(txtMaxFrequency.Text)
        My.Settings.defaultLine = CSng(txtMaxLineVolts.Text)
        ' kW keeps the text as typed.
        My.Settings.defaultkW = txtMaxkW.Text
        My.Settings.defaultPhase = CSng(txtMaxPhaseVolts.Text)
        ' Saving here makes the new defaults persist beyond this session.
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Any edits made in the boxes are discarded; My.Settings keeps its earlier values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialogdefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Numbers are shown through CStr, so a stored 60 appears as "60".
        txtMaxCurrent.Text = CStr(My.Settings.defaultCurrent)
        txtMaxFrequency.Text = CStr(My.Settings.defaultFreq)
        txtMaxLineVolts.Text = CStr(My.Settings.defaultLine)
        txtMaxkW.Text = My.Settings.defaultkW
        txtMaxPhaseVolts.Text = CStr(My.Settings.defaultPhase)
    End Sub
End Class
