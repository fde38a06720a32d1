''' <summary>
''' Declares a form type that adds nothing to the Windows Forms base class.
''' </summary>
Friend Class Dialog1
	Inherits System.Windows.Forms.Form

End Class
