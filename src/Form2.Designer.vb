<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
	Public WithEvents pB2 As System.Windows.Forms.ProgressBar
	Public WithEvents OKButton As System.Windows.Forms.Button
	Public WithEvents txtExportText As System.Windows.Forms.TextBox
	Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Dir1 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pB2 = New System.Windows.Forms.ProgressBar
        Me.OKButton = New System.Windows.Forms.Button
        Me.txtExportText = New System.Windows.Forms.TextBox
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Dir1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtExportCSV = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pB2
        '
        Me.pB2.Location = New System.Drawing.Point(24, 373)
        Me.pB2.Maximum = 10
        Me.pB2.Name = "pB2"
        Me.pB2.Size = New System.Drawing.Size(108, 15)
        Me.pB2.TabIndex = 6
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(27, 317)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(105, 25)
        Me.OKButton.TabIndex = 4
        Me.OKButton.Text = "&Save"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'txtExportText
        '
        Me.txtExportText.AcceptsReturn = True
        Me.txtExportText.BackColor = System.Drawing.SystemColors.Window
        Me.txtExportText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExportText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExportText.Location = New System.Drawing.Point(24, 231)
        Me.txtExportText.MaxLength = 0
        Me.txtExportText.Name = "txtExportText"
        Me.txtExportText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExportText.Size = New System.Drawing.Size(185, 20)
        Me.txtExportText.TabIndex = 3
        '
        'File1
        '
        Me.File1.BackColor = System.Drawing.SystemColors.Window
        Me.File1.Cursor = System.Windows.Forms.Cursors.Default
        Me.File1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File1.FormattingEnabled = True
        Me.File1.Location = New System.Drawing.Point(184, 14)
        Me.File1.Name = "File1"
        Me.File1.Pattern = "AC_Result*.txt"
        Me.File1.Size = New System.Drawing.Size(129, 186)
        Me.File1.TabIndex = 2
        '
        'Dir1
        '
        Me.Dir1.BackColor = System.Drawing.SystemColors.Window
        Me.Dir1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dir1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Dir1.FormattingEnabled = True
        Me.Dir1.IntegralHeight = False
        Me.Dir1.Location = New System.Drawing.Point(24, 16)
        Me.Dir1.Name = "Dir1"
        Me.Dir1.Size = New System.Drawing.Size(145, 171)
        Me.Dir1.TabIndex = 1
        '
        'Drive1
        '
        Me.Drive1.BackColor = System.Drawing.SystemColors.Window
        Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Drive1.FormattingEnabled = True
        Me.Drive1.Location = New System.Drawing.Point(24, 192)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(153, 21)
        Me.Drive1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(161, 373)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(106, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Progress Indicator"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(108, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Text File Name"
        '
        'txtExportCSV
        '
        Me.txtExportCSV.AcceptsReturn = True
        Me.txtExportCSV.BackColor = System.Drawing.SystemColors.Window
        Me.txtExportCSV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExportCSV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExportCSV.Location = New System.Drawing.Point(24, 276)
        Me.txtExportCSV.MaxLength = 0
        Me.txtExportCSV.Name = "txtExportCSV"
        Me.txtExportCSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExportCSV.Size = New System.Drawing.Size(185, 20)
        Me.txtExportCSV.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(24, 262)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(108, 21)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "CSV  File Name"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(362, 414)
        Me.Controls.Add(Me.txtExportCSV)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pB2)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.txtExportText)
        Me.Controls.Add(Me.File1)
        Me.Controls.Add(Me.Dir1)
        Me.Controls.Add(Me.Drive1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Save File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtExportCSV As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
#End Region
End Class
