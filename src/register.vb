''' <summary>
''' Takes the registration name, company and key, keeps them in My.Settings and runs the
''' registration check again.
''' </summary>
Friend Class register
    Inherits System.Windows.Forms.Form

    Public WithEvents txtName As New System.Windows.Forms.TextBox
    Public WithEvents txtCompany As New System.Windows.Forms.TextBox
    Public WithEvents txtKey As New System.Windows.Forms.TextBox
    Public WithEvents OK_Button As New System.Windows.Forms.Button
    Public WithEvents Cancel_Button As New System.Windows.Forms.Button

    Public Sub New()
        Dim captions() As String = {"Name", "Company", "Key"}
        Dim boxes() As System.Windows.Forms.TextBox = {txtName, txtCompany, txtKey}
        ' The three rows are 28 px apart, at y 12, 40 and 68. Each caption sits 3 px below its box
        ' so it lines up with the text inside the box.
        For i As Integer = 0 To 2
            Dim caption As New System.Windows.Forms.Label
            caption.Text = captions(i)
            caption.Location = New System.Drawing.Point(12, 15 + i * 28)
            caption.AutoSize = True
            boxes(i).Location = New System.Drawing.Point(80, 12 + i * 28)
            boxes(i).Width = 260
            Me.Controls.AddRange(New System.Windows.Forms.Control() {caption, boxes(i)})
        Next
        OK_Button.Text = "OK"
        OK_Button.Location = New System.Drawing.Point(184, 100)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.Location = New System.Drawing.Point(265, 100)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {OK_Button, Cancel_Button})
        ' Enter clicks OK and Escape clicks Cancel.
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        Me.ClientSize = New System.Drawing.Size(352, 136)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Register Product"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' All three entries are saved whether or not the key is good. A refused key stays in
        ' My.Settings, as the register test shows.
        My.Settings.RegName = txtName.Text
        My.Settings.RegCompany = txtCompany.Text
        My.Settings.Key = txtKey.Text
        My.Settings.Save()
        ' gRegistrationKey takes the new key before checkRegistered runs, so the check runs with
        ' the new key in place.
        gRegistrationKey = txtKey.Text
        Me.Close()
        ' The check runs after Close. A refused key brings up the Please Register notice that the
        ' tests answer.
        checkRegistered()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes without touching the settings or gRegistrationKey.
        Me.Close()
    End Sub

End Class
