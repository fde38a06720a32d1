<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Engineers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblSite = New System.Windows.Forms.Label
        Me.lblTestRef = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.txtSite = New System.Windows.Forms.TextBox
        Me.txtTestReference = New System.Windows.Forms.TextBox
        Me.txtNotes1 = New System.Windows.Forms.TextBox
        Me.txtNotes2 = New System.Windows.Forms.TextBox
        Me.txtNotes3 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblNote1 = New System.Windows.Forms.TextBox
        Me.lblNote2 = New System.Windows.Forms.TextBox
        Me.lblNote3 = New System.Windows.Forms.TextBox
        Me.butSetDate = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(265, 243)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(86, 20)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(86, 50)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "Date"
        '
        'lblSite
        '
        Me.lblSite.AutoSize = True
        Me.lblSite.Location = New System.Drawing.Point(91, 80)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(25, 13)
        Me.lblSite.TabIndex = 3
        Me.lblSite.Text = "Site"
        '
        'lblTestRef
        '
        Me.lblTestRef.AutoSize = True
        Me.lblTestRef.Location = New System.Drawing.Point(40, 110)
        Me.lblTestRef.Name = "lblTestRef"
        Me.lblTestRef.Size = New System.Drawing.Size(81, 13)
        Me.lblTestRef.TabIndex = 4
        Me.lblTestRef.Text = "Test Reference"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(142, 17)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(193, 20)
        Me.txtName.TabIndex = 8
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(142, 48)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(116, 20)
        Me.txtDate.TabIndex = 9
        '
        'txtSite
        '
        Me.txtSite.Location = New System.Drawing.Point(142, 79)
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Size = New System.Drawing.Size(193, 20)
        Me.txtSite.TabIndex = 10
        '
        'txtTestReference
        '
        Me.txtTestReference.Location = New System.Drawing.Point(142, 110)
        Me.txtTestReference.Name = "txtTestReference"
        Me.txtTestReference.Size = New System.Drawing.Size(247, 20)
        Me.txtTestReference.TabIndex = 11
        '
        'txtNotes1
        '
        Me.txtNotes1.Location = New System.Drawing.Point(142, 141)
        Me.txtNotes1.Name = "txtNotes1"
        Me.txtNotes1.Size = New System.Drawing.Size(253, 20)
        Me.txtNotes1.TabIndex = 12
        '
        'txtNotes2
        '
        Me.txtNotes2.Location = New System.Drawing.Point(142, 172)
        Me.txtNotes2.Name = "txtNotes2"
        Me.txtNotes2.Size = New System.Drawing.Size(253, 20)
        Me.txtNotes2.TabIndex = 13
        '
        'txtNotes3
        '
        Me.txtNotes3.Location = New System.Drawing.Point(142, 203)
        Me.txtNotes3.Name = "txtNotes3"
        Me.txtNotes3.Size = New System.Drawing.Size(247, 20)
        Me.txtNotes3.TabIndex = 14
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 10
        Me.ToolTip1.ReshowDelay = 100
        '
        'lblNote1
        '
        Me.lblNote1.BackColor = System.Drawing.SystemColors.Control
        Me.lblNote1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNote1.Location = New System.Drawing.Point(18, 141)
        Me.lblNote1.Name = "lblNote1"
        Me.lblNote1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblNote1.Size = New System.Drawing.Size(100, 13)
        Me.lblNote1.TabIndex = 15
        Me.lblNote1.Text = "Spare 1"
        Me.ToolTip1.SetToolTip(Me.lblNote1, "Change as Required")
        '
        'lblNote2
        '
        Me.lblNote2.BackColor = System.Drawing.SystemColors.Control
        Me.lblNote2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNote2.Location = New System.Drawing.Point(18, 172)
        Me.lblNote2.Name = "lblNote2"
        Me.lblNote2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblNote2.Size = New System.Drawing.Size(100, 13)
        Me.lblNote2.TabIndex = 16
        Me.lblNote2.Text = "Spare 2"
        Me.ToolTip1.SetToolTip(Me.lblNote2, "Change as Required")
        '
        'lblNote3
        '
        Me.lblNote3.BackColor = System.Drawing.SystemColors.Control
        Me.lblNote3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNote3.Location = New System.Drawing.Point(18, 206)
        Me.lblNote3.Name = "lblNote3"
        Me.lblNote3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblNote3.Size = New System.Drawing.Size(100, 13)
        Me.lblNote3.TabIndex = 17
        Me.lblNote3.Text = "Spare 3"
        Me.ToolTip1.SetToolTip(Me.lblNote3, "Change as Required")
        '
        'butSetDate
        '
        Me.butSetDate.Location = New System.Drawing.Point(282, 48)
        Me.butSetDate.Name = "butSetDate"
        Me.butSetDate.Size = New System.Drawing.Size(107, 20)
        Me.butSetDate.TabIndex = 18
        Me.butSetDate.Text = "Todays Date"
        Me.butSetDate.UseVisualStyleBackColor = True
        '
        'Engineers
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(423, 284)
        Me.Controls.Add(Me.butSetDate)
        Me.Controls.Add(Me.lblNote3)
        Me.Controls.Add(Me.lblNote2)
        Me.Controls.Add(Me.lblNote1)
        Me.Controls.Add(Me.txtNotes3)
        Me.Controls.Add(Me.txtNotes2)
        Me.Controls.Add(Me.txtNotes1)
        Me.Controls.Add(Me.txtTestReference)
        Me.Controls.Add(Me.txtSite)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblTestRef)
        Me.Controls.Add(Me.lblSite)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Engineers"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Engineers Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents lblTestRef As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtSite As System.Windows.Forms.TextBox
    Friend WithEvents txtTestReference As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes3 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblNote1 As System.Windows.Forms.TextBox
    Friend WithEvents lblNote2 As System.Windows.Forms.TextBox
    Friend WithEvents lblNote3 As System.Windows.Forms.TextBox
    Friend WithEvents butSetDate As System.Windows.Forms.Button

End Class
