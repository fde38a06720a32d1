''' <summary>
''' The program's title and version, with an OK button that closes the box.
''' </summary>
Friend Class frmAbout
    Inherits System.Windows.Forms.Form

    Public WithEvents lblTitle As New System.Windows.Forms.Label
    Public WithEvents lblVersion As New System.Windows.Forms.Label
    Public WithEvents cmdOK As New System.Windows.Forms.Button

    Public Sub New()
        lblTitle.Text = My.Application.Info.Title
        lblTitle.Location = New System.Drawing.Point(12, 12)
        lblTitle.AutoSize = True
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.Location = New System.Drawing.Point(12, 36)
        lblVersion.AutoSize = True
        cmdOK.Text = "OK"
        cmdOK.Location = New System.Drawing.Point(180, 64)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lblTitle, lblVersion, cmdOK})
        ' Pressing Enter clicks OK, and OK's handler closes the box.
        Me.AcceptButton = cmdOK
        Me.ClientSize = New System.Drawing.Size(270, 100)
        ' FixedDialog keeps the box at its set client size of 270 by 100.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAbout"
        ' The caption follows the assembly title, while Name stays the same whatever the title is.
        Me.Text = "About " & My.Application.Info.Title
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
