Public Class Dialogdefault

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' CSng throws on empty or non-numeric text; settings assigned before the failing box stay
        ' changed in memory, but Save is never reached.
        My.Settings.defaultCurrent = CSng(txtMaxCurrent.Text)
        My.Settings.defaultFreq = CSng(txtMaxFrequency.Text)
        My.Settings.defaultLine = CSng(txtMaxLineVolts.Text)
        ' kW takes the raw text, unchecked.
        My.Settings.defaultkW = txtMaxkW.Text
        My.Settings.defaultPhase = CSng(txtMaxPhaseVolts.Text)
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialogdefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Culture-formatted, matching CSng parsing on OK.
        txtMaxCurrent.Text = CStr(My.Settings.defaultCurrent)
        txtMaxFrequency.Text = CStr(My.Settings.defaultFreq)
        txtMaxLineVolts.Text = CStr(My.Settings.defaultLine)
        txtMaxkW.Text = My.Settings.defaultkW
        txtMaxPhaseVolts.Text = CStr(My.Settings.defaultPhase)
    End Sub
End Class
