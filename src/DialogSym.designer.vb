<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSym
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbsquare1 = New System.Windows.Forms.RadioButton()
        Me.rbsquare2 = New System.Windows.Forms.RadioButton()
        Me.rbsquare3 = New System.Windows.Forms.RadioButton()
        Me.rbdiamond1 = New System.Windows.Forms.RadioButton()
        Me.rbdiamond2 = New System.Windows.Forms.RadioButton()
        Me.rbdiamond3 = New System.Windows.Forms.RadioButton()
        Me.rbcircle1 = New System.Windows.Forms.RadioButton()
        Me.rbcircle2 = New System.Windows.Forms.RadioButton()
        Me.rbcircle3 = New System.Windows.Forms.RadioButton()
        Me.rbstar1 = New System.Windows.Forms.RadioButton()
        Me.rbstar2 = New System.Windows.Forms.RadioButton()
        Me.rbstar3 = New System.Windows.Forms.RadioButton()
        Me.rbtriangle1 = New System.Windows.Forms.RadioButton()
        Me.rbtriangle2 = New System.Windows.Forms.RadioButton()
        Me.rbtriangle3 = New System.Windows.Forms.RadioButton()
        Me.rbtridown1 = New System.Windows.Forms.RadioButton()
        Me.rbtridown2 = New System.Windows.Forms.RadioButton()
        Me.rbtridown3 = New System.Windows.Forms.RadioButton()
        Me.rbcross1 = New System.Windows.Forms.RadioButton()
        Me.rbcross2 = New System.Windows.Forms.RadioButton()
        Me.rbcross3 = New System.Windows.Forms.RadioButton()
        Me.rbplus1 = New System.Windows.Forms.RadioButton()
        Me.rbplus2 = New System.Windows.Forms.RadioButton()
        Me.rbplus3 = New System.Windows.Forms.RadioButton()
        Me.rbnone1 = New System.Windows.Forms.RadioButton()
        Me.rbnone2 = New System.Windows.Forms.RadioButton()
        Me.rbnone3 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(283, 281)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnone1)
        Me.GroupBox1.Controls.Add(Me.rbplus1)
        Me.GroupBox1.Controls.Add(Me.rbcross1)
        Me.GroupBox1.Controls.Add(Me.rbtridown1)
        Me.GroupBox1.Controls.Add(Me.rbtriangle1)
        Me.GroupBox1.Controls.Add(Me.rbstar1)
        Me.GroupBox1.Controls.Add(Me.rbcircle1)
        Me.GroupBox1.Controls.Add(Me.rbdiamond1)
        Me.GroupBox1.Controls.Add(Me.rbsquare1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(126, 247)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Line 1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbnone2)
        Me.GroupBox2.Controls.Add(Me.rbplus2)
        Me.GroupBox2.Controls.Add(Me.rbcross2)
        Me.GroupBox2.Controls.Add(Me.rbtridown2)
        Me.GroupBox2.Controls.Add(Me.rbtriangle2)
        Me.GroupBox2.Controls.Add(Me.rbstar2)
        Me.GroupBox2.Controls.Add(Me.rbcircle2)
        Me.GroupBox2.Controls.Add(Me.rbdiamond2)
        Me.GroupBox2.Controls.Add(Me.rbsquare2)
        Me.GroupBox2.Location = New System.Drawing.Point(152, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(126, 247)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Line 2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbnone3)
        Me.GroupBox3.Controls.Add(Me.rbplus3)
        Me.GroupBox3.Controls.Add(Me.rbcross3)
        Me.GroupBox3.Controls.Add(Me.rbtridown3)
        Me.GroupBox3.Controls.Add(Me.rbtriangle3)
        Me.GroupBox3.Controls.Add(Me.rbstar3)
        Me.GroupBox3.Controls.Add(Me.rbcircle3)
        Me.GroupBox3.Controls.Add(Me.rbdiamond3)
        Me.GroupBox3.Controls.Add(Me.rbsquare3)
        Me.GroupBox3.Location = New System.Drawing.Point(297, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(126, 247)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Line 3"
        '
        'rbsquare1
        '
        Me.rbsquare1.AutoSize = True
        Me.rbsquare1.Checked = True
        Me.rbsquare1.Location = New System.Drawing.Point(14, 27)
        Me.rbsquare1.Name = "rbsquare1"
        Me.rbsquare1.Size = New System.Drawing.Size(59, 17)
        Me.rbsquare1.TabIndex = 0
        Me.rbsquare1.Text = "Square"
        Me.rbsquare1.UseVisualStyleBackColor = True
        '
        'rbsquare2
        '
        Me.rbsquare2.AutoSize = True
        Me.rbsquare2.Checked = True
        Me.rbsquare2.Location = New System.Drawing.Point(23, 26)
        Me.rbsquare2.Name = "rbsquare2"
        Me.rbsquare2.Size = New System.Drawing.Size(59, 17)
        Me.rbsquare2.TabIndex = 1
        Me.rbsquare2.TabStop = True
        Me.rbsquare2.Text = "Square"
        Me.rbsquare2.UseVisualStyleBackColor = True
        '
        'rbsquare3
        '
        Me.rbsquare3.AutoSize = True
        Me.rbsquare3.Checked = True
        Me.rbsquare3.Location = New System.Drawing.Point(20, 26)
        Me.rbsquare3.Name = "rbsquare3"
        Me.rbsquare3.Size = New System.Drawing.Size(59, 17)
        Me.rbsquare3.TabIndex = 1
        Me.rbsquare3.TabStop = True
        Me.rbsquare3.Text = "Square"
        Me.rbsquare3.UseVisualStyleBackColor = True
        '
        'rbdiamond1
        '
        Me.rbdiamond1.AutoSize = True
        Me.rbdiamond1.Location = New System.Drawing.Point(14, 50)
        Me.rbdiamond1.Name = "rbdiamond1"
        Me.rbdiamond1.Size = New System.Drawing.Size(67, 17)
        Me.rbdiamond1.TabIndex = 1
        Me.rbdiamond1.Text = "Diamond"
        Me.rbdiamond1.UseVisualStyleBackColor = True
        '
        'rbdiamond2
        '
        Me.rbdiamond2.AutoSize = True
        Me.rbdiamond2.Location = New System.Drawing.Point(23, 49)
        Me.rbdiamond2.Name = "rbdiamond2"
        Me.rbdiamond2.Size = New System.Drawing.Size(67, 17)
        Me.rbdiamond2.TabIndex = 2
        Me.rbdiamond2.Text = "Diamond"
        Me.rbdiamond2.UseVisualStyleBackColor = True
        '
        'rbdiamond3
        '
        Me.rbdiamond3.AutoSize = True
        Me.rbdiamond3.Location = New System.Drawing.Point(20, 49)
        Me.rbdiamond3.Name = "rbdiamond3"
        Me.rbdiamond3.Size = New System.Drawing.Size(67, 17)
        Me.rbdiamond3.TabIndex = 2
        Me.rbdiamond3.Text = "Diamond"
        Me.rbdiamond3.UseVisualStyleBackColor = True
        '
        'rbcircle1
        '
        Me.rbcircle1.AutoSize = True
        Me.rbcircle1.Location = New System.Drawing.Point(14, 73)
        Me.rbcircle1.Name = "rbcircle1"
        Me.rbcircle1.Size = New System.Drawing.Size(51, 17)
        Me.rbcircle1.TabIndex = 2
        Me.rbcircle1.Text = "Circle"
        Me.rbcircle1.UseVisualStyleBackColor = True
        '
        'rbcircle2
        '
        Me.rbcircle2.AutoSize = True
        Me.rbcircle2.Location = New System.Drawing.Point(23, 72)
        Me.rbcircle2.Name = "rbcircle2"
        Me.rbcircle2.Size = New System.Drawing.Size(51, 17)
        Me.rbcircle2.TabIndex = 3
        Me.rbcircle2.Text = "Circle"
        Me.rbcircle2.UseVisualStyleBackColor = True
        '
        'rbcircle3
        '
        Me.rbcircle3.AutoSize = True
        Me.rbcircle3.Location = New System.Drawing.Point(20, 72)
        Me.rbcircle3.Name = "rbcircle3"
        Me.rbcircle3.Size = New System.Drawing.Size(51, 17)
        Me.rbcircle3.TabIndex = 3
        Me.rbcircle3.Text = "Circle"
        Me.rbcircle3.UseVisualStyleBackColor = True
        '
        'rbstar1
        '
        Me.rbstar1.AutoSize = True
        Me.rbstar1.Location = New System.Drawing.Point(14, 96)
        Me.rbstar1.Name = "rbstar1"
        Me.rbstar1.Size = New System.Drawing.Size(44, 17)
        Me.rbstar1.TabIndex = 3
        Me.rbstar1.Text = "Star"
        Me.rbstar1.UseVisualStyleBackColor = True
        '
        'rbstar2
        '
        Me.rbstar2.AutoSize = True
        Me.rbstar2.Location = New System.Drawing.Point(23, 95)
        Me.rbstar2.Name = "rbstar2"
        Me.rbstar2.Size = New System.Drawing.Size(44, 17)
        Me.rbstar2.TabIndex = 4
        Me.rbstar2.Text = "Star"
        Me.rbstar2.UseVisualStyleBackColor = True
        '
        'rbstar3
        '
        Me.rbstar3.AutoSize = True
        Me.rbstar3.Location = New System.Drawing.Point(20, 95)
        Me.rbstar3.Name = "rbstar3"
        Me.rbstar3.Size = New System.Drawing.Size(44, 17)
        Me.rbstar3.TabIndex = 4
        Me.rbstar3.Text = "Star"
        Me.rbstar3.UseVisualStyleBackColor = True
        '
        'rbtriangle1
        '
        Me.rbtriangle1.AutoSize = True
        Me.rbtriangle1.Location = New System.Drawing.Point(14, 119)
        Me.rbtriangle1.Name = "rbtriangle1"
        Me.rbtriangle1.Size = New System.Drawing.Size(63, 17)
        Me.rbtriangle1.TabIndex = 4
        Me.rbtriangle1.Text = "Triangle"
        Me.rbtriangle1.UseVisualStyleBackColor = True
        '
        'rbtriangle2
        '
        Me.rbtriangle2.AutoSize = True
        Me.rbtriangle2.Location = New System.Drawing.Point(23, 118)
        Me.rbtriangle2.Name = "rbtriangle2"
        Me.rbtriangle2.Size = New System.Drawing.Size(63, 17)
        Me.rbtriangle2.TabIndex = 5
        Me.rbtriangle2.Text = "Triangle"
        Me.rbtriangle2.UseVisualStyleBackColor = True
        '
        'rbtriangle3
        '
        Me.rbtriangle3.AutoSize = True
        Me.rbtriangle3.Location = New System.Drawing.Point(20, 118)
        Me.rbtriangle3.Name = "rbtriangle3"
        Me.rbtriangle3.Size = New System.Drawing.Size(63, 17)
        Me.rbtriangle3.TabIndex = 6
        Me.rbtriangle3.Text = "Triangle"
        Me.rbtriangle3.UseVisualStyleBackColor = True
        '
        'rbtridown1
        '
        Me.rbtridown1.AutoSize = True
        Me.rbtridown1.Location = New System.Drawing.Point(14, 142)
        Me.rbtridown1.Name = "rbtridown1"
        Me.rbtridown1.Size = New System.Drawing.Size(94, 17)
        Me.rbtridown1.TabIndex = 5
        Me.rbtridown1.Text = "Triangle Down"
        Me.rbtridown1.UseVisualStyleBackColor = True
        '
        'rbtridown2
        '
        Me.rbtridown2.AutoSize = True
        Me.rbtridown2.Location = New System.Drawing.Point(23, 141)
        Me.rbtridown2.Name = "rbtridown2"
        Me.rbtridown2.Size = New System.Drawing.Size(94, 17)
        Me.rbtridown2.TabIndex = 6
        Me.rbtridown2.Text = "Triangle Down"
        Me.rbtridown2.UseVisualStyleBackColor = True
        '
        'rbtridown3
        '
        Me.rbtridown3.AutoSize = True
        Me.rbtridown3.Location = New System.Drawing.Point(20, 141)
        Me.rbtridown3.Name = "rbtridown3"
        Me.rbtridown3.Size = New System.Drawing.Size(94, 17)
        Me.rbtridown3.TabIndex = 7
        Me.rbtridown3.Text = "Triangle Down"
        Me.rbtridown3.UseVisualStyleBackColor = True
        '
        'rbcross1
        '
        Me.rbcross1.AutoSize = True
        Me.rbcross1.Location = New System.Drawing.Point(14, 165)
        Me.rbcross1.Name = "rbcross1"
        Me.rbcross1.Size = New System.Drawing.Size(51, 17)
        Me.rbcross1.TabIndex = 6
        Me.rbcross1.Text = "Cross"
        Me.rbcross1.UseVisualStyleBackColor = True
        '
        'rbcross2
        '
        Me.rbcross2.AutoSize = True
        Me.rbcross2.Location = New System.Drawing.Point(23, 164)
        Me.rbcross2.Name = "rbcross2"
        Me.rbcross2.Size = New System.Drawing.Size(51, 17)
        Me.rbcross2.TabIndex = 7
        Me.rbcross2.Text = "Cross"
        Me.rbcross2.UseVisualStyleBackColor = True
        '
        'rbcross3
        '
        Me.rbcross3.AutoSize = True
        Me.rbcross3.Location = New System.Drawing.Point(20, 164)
        Me.rbcross3.Name = "rbcross3"
        Me.rbcross3.Size = New System.Drawing.Size(51, 17)
        Me.rbcross3.TabIndex = 8
        Me.rbcross3.Text = "Cross"
        Me.rbcross3.UseVisualStyleBackColor = True
        '
        'rbplus1
        '
        Me.rbplus1.AutoSize = True
        Me.rbplus1.Location = New System.Drawing.Point(14, 188)
        Me.rbplus1.Name = "rbplus1"
        Me.rbplus1.Size = New System.Drawing.Size(45, 17)
        Me.rbplus1.TabIndex = 7
        Me.rbplus1.Text = "Plus"
        Me.rbplus1.UseVisualStyleBackColor = True
        '
        'rbplus2
        '
        Me.rbplus2.AutoSize = True
        Me.rbplus2.Location = New System.Drawing.Point(23, 187)
        Me.rbplus2.Name = "rbplus2"
        Me.rbplus2.Size = New System.Drawing.Size(45, 17)
        Me.rbplus2.TabIndex = 8
        Me.rbplus2.Text = "Plus"
        Me.rbplus2.UseVisualStyleBackColor = True
        '
        'rbplus3
        '
        Me.rbplus3.AutoSize = True
        Me.rbplus3.Location = New System.Drawing.Point(20, 187)
        Me.rbplus3.Name = "rbplus3"
        Me.rbplus3.Size = New System.Drawing.Size(45, 17)
        Me.rbplus3.TabIndex = 9
        Me.rbplus3.Text = "Plus"
        Me.rbplus3.UseVisualStyleBackColor = True
        '
        'rbnone1
        '
        Me.rbnone1.AutoSize = True
        Me.rbnone1.Location = New System.Drawing.Point(14, 211)
        Me.rbnone1.Name = "rbnone1"
        Me.rbnone1.Size = New System.Drawing.Size(51, 17)
        Me.rbnone1.TabIndex = 8
        Me.rbnone1.Text = "None"
        Me.rbnone1.UseVisualStyleBackColor = True
        '
        'rbnone2
        '
        Me.rbnone2.AutoSize = True
        Me.rbnone2.Location = New System.Drawing.Point(23, 210)
        Me.rbnone2.Name = "rbnone2"
        Me.rbnone2.Size = New System.Drawing.Size(51, 17)
        Me.rbnone2.TabIndex = 9
        Me.rbnone2.Text = "None"
        Me.rbnone2.UseVisualStyleBackColor = True
        '
        'rbnone3
        '
        Me.rbnone3.AutoSize = True
        Me.rbnone3.Location = New System.Drawing.Point(20, 210)
        Me.rbnone3.Name = "rbnone3"
        Me.rbnone3.Size = New System.Drawing.Size(51, 17)
        Me.rbnone3.TabIndex = 10
        Me.rbnone3.Text = "None"
        Me.rbnone3.UseVisualStyleBackColor = True
        '
        'DialogSym
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(441, 322)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSym"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Line Symbols"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbsquare1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbsquare2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbsquare3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcircle1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbdiamond1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbdiamond2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbdiamond3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcircle2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcircle3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtriangle1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbstar1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbstar2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbstar3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtriangle2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtriangle3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcross1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtridown1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtridown2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtridown3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcross2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbcross3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnone1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbplus1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnone2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbplus2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnone3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbplus3 As System.Windows.Forms.RadioButton

End Class
