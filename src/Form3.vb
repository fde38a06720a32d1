''' <summary>
''' Holds the text of a result file while Form2.fastread reads it (txtData).
''' </summary>
Friend Class Form3
    Inherits System.Windows.Forms.Form

    Public WithEvents txtData As New System.Windows.Forms.RichTextBox

    Public Sub New()
        txtData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(txtData)
        Me.Text = "Data"
    End Sub

End Class
