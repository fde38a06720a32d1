<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents OKButton As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Dialog1))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CloseButton = New System.Windows.Forms.Button()
		Me.OKButton = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Text = "Clear External Flash"
		Me.ClientSize = New System.Drawing.Size(402, 129)
		Me.Location = New System.Drawing.Point(184, 250)
		Me.Icon = CType(resources.GetObject("Dialog1.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "Dialog1"
		CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		CloseButton.Text = "Close"
		CloseButton.Size = New System.Drawing.Size(81, 25)
		CloseButton.Location = New System.Drawing.Point(238, 84)
		CloseButton.TabIndex = 1
		CloseButton.BackColor = System.Drawing.SystemColors.Control
		CloseButton.CausesValidation = True
		CloseButton.Enabled = True
		CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
		CloseButton.Cursor = System.Windows.Forms.Cursors.Default
		CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		CloseButton.TabStop = True
		CloseButton.Name = "CloseButton"
		OKButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		OKButton.Text = "&Clear External Flash"
		OKButton.Size = New System.Drawing.Size(130, 25)
		OKButton.Location = New System.Drawing.Point(84, 84)
		OKButton.TabIndex = 0
		OKButton.BackColor = System.Drawing.SystemColors.Control
		OKButton.CausesValidation = True
		OKButton.Enabled = True
		OKButton.ForeColor = System.Drawing.SystemColors.ControlText
		OKButton.Cursor = System.Windows.Forms.Cursors.Default
		OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		OKButton.TabStop = True
		OKButton.Name = "OKButton"
		Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Label1.Text = "The button below clears the external flash memory of all previous results.  This " & _
			"takes about 2 minutes to complete"
		Label1.Size = New System.Drawing.Size(246, 50)
		Label1.Location = New System.Drawing.Point(70, 14)
		Label1.TabIndex = 2
		Label1.BackColor = System.Drawing.SystemColors.Control
		Label1.Enabled = True
		Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Label1.Cursor = System.Windows.Forms.Cursors.Default
		Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label1.UseMnemonic = True
		Label1.Visible = True
		Label1.AutoSize = False
		Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Label1.Name = "Label1"
		Me.Controls.Add(CloseButton)
		Me.Controls.Add(OKButton)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
