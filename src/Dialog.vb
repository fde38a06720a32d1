''' <summary>
''' Shows the path of the result file that was last written or read (lblFileName).
''' </summary>
Friend Class Dialog
    Inherits System.Windows.Forms.Form

    Public WithEvents lblFileName As New System.Windows.Forms.Label

    Public Sub New()
        lblFileName.AutoSize = True
        lblFileName.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(lblFileName)
        Me.ClientSize = New System.Drawing.Size(360, 40)
        Me.Text = "Result File"
    End Sub

End Class
