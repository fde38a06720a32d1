''' <summary>
''' An empty control that can hold the focus: Form1's TimerUserControl keeps the focus on it, so
''' that the chart keys reach UserControl11_KeyDown.
''' </summary>
Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        SetStyle(ControlStyles.Selectable, True)
    End Sub

End Class
