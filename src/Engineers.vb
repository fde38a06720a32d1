''' <summary>
''' Lets the user edit an engineer's name, a date, a test reference, a site and three notes with
''' their caption labels. Each time the form's visibility changes, the fields are refilled from the
''' shared g-variables. OK copies the fields back into those variables and saves them to
''' My.Settings. Cancel writes nothing, so the shared values keep what they held before.
''' </summary>
Public Class Engineers

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The caption label texts are stored as the spare values, so the captions are saved
        ' alongside the notes.
        gSpare1 = lblNote1.Text
        gSpare2 = lblNote2.Text
        gSpare3 = lblNote3.Text
        gNote1 = txtNotes1.Text
        gNote2 = txtNotes2.Text
        gNote3 = txtNotes3.Text
        gEngineersName = txtName.Text
        gDate = txtDate.Text
        gTestReference = txtTestReference.Text
        gSite = txtSite.Text
        ' The shared variables are set first and then copied here; Save below writes them so they
        ' reload next run.
        My.Settings.EngineersName = gEngineersName
        My.Settings.TestSite = gSite
        My.Settings.TestRef = gTestReference
        My.Settings.TestDate = gDate
        My.Settings.Note1 = gNote1
        My.Settings.Note2 = gNote2
        My.Settings.Note3 = gNote3
        My.Settings.Spare1 = gSpare1
        My.Settings.Spare2 = gSpare2
        My.Settings.Spare3 = gSpare3
        My.Settings.Save()
        ' A caller using ShowDialog can read this to tell OK from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs each time the dialog is shown, so every field is filled from the shared values; edits
    ''' made before OK survive switching to another window and back.
    ''' </summary>
    Private Sub Engineers_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        lblNote1.Text = gSpare1
        lblNote2.Text = gSpare2
        lblNote3.Text = gSpare3
        txtNotes1.Text = gNote1
        txtNotes2.Text = gNote2
        txtNotes3.Text = gNote3
        txtName.Text = gEngineersName
        txtDate.Text = gDate
        txtTestReference.Text = gTestReference
        txtSite.Text = gSite
    End Sub

    Private Sub butSetDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSetDate.Click
        ' The text follows the current culture's long date format and is stored only as text,
        ' never parsed.
        txtDate.Text = DateTime.Today.ToLongDateString
    End Sub
End Class
