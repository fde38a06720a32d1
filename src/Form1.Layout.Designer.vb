Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngineersDetaiilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDefaultScalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReadLastFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDummy = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuStartFlash = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStopFlash = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearFlash = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDummy1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphScaleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphColoursToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphSymbolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.frmSetIP = New System.Windows.Forms.GroupBox()
        Me.cmdRemote = New System.Windows.Forms.Button()
        Me.cmdLocal = New System.Windows.Forms.Button()
        Me.cmdSetIP = New System.Windows.Forms.Button()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pb2 = New System.Windows.Forms.ProgressBar()
        Me.frameV2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._lblU_5 = New System.Windows.Forms.Label()
        Me._lblU_4 = New System.Windows.Forms.Label()
        Me._lblU_3 = New System.Windows.Forms.Label()
        Me.cmdGet = New System.Windows.Forms.Button()
        Me.HScrollPage = New System.Windows.Forms.HScrollBar()
        Me.TimerRequest = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar1_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.frameGraph = New System.Windows.Forms.GroupBox()
        Me.UserControl11 = New UserControl1()
        Me.FrameSpeed = New System.Windows.Forms.GroupBox()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetGraphScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphColoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphSymbolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetGraphToDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.frameGraphSelect = New System.Windows.Forms.GroupBox()
        Me.comGraph = New System.Windows.Forms.ComboBox()
        Me.frameAmps = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._lblA_0 = New System.Windows.Forms.Label()
        Me._lblA_1 = New System.Windows.Forms.Label()
        Me._lblA_2 = New System.Windows.Forms.Label()
        Me.frameFreq = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._lblFreq_0 = New System.Windows.Forms.Label()
        Me.frameKW = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me._lblKW_0 = New System.Windows.Forms.Label()
        Me.cmdDisconnect = New System.Windows.Forms.Button()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.frameV = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblU_2 = New System.Windows.Forms.Label()
        Me._lblU_1 = New System.Windows.Forms.Label()
        Me._lblU_0 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblHCMPointer = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.lblA = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblFreq = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblKW = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblU = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TimerRegistration = New System.Windows.Forms.Timer(Me.components)
        Me.Zg4 = New ZedGraph.ZedGraphControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbL123 = New System.Windows.Forms.RadioButton()
        Me.rbL3 = New System.Windows.Forms.RadioButton()
        Me.rbL2 = New System.Windows.Forms.RadioButton()
        Me.rbL1 = New System.Windows.Forms.RadioButton()
        Me.Winsock1 = New Winsock_Control.Winsock()
        Me.TimerProcessMessage = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TimerUserControl = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.frmSetIP.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.frameV2.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.frameGraph.SuspendLayout()
        Me.FrameSpeed.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.frameGraphSelect.SuspendLayout()
        Me.frameAmps.SuspendLayout()
        Me.frameFreq.SuspendLayout()
        Me.frameKW.SuspendLayout()
        Me.frameV.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblKW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(998, 6)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Engineers Details"
        Me.TabPage1.ToolTipText = "CTRL E"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(998, 6)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Volts (Line) - Time (Secs)"
        Me.TabPage2.ToolTipText = "CTRL V"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(998, 6)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Volts (Phase) - Time (Secs)"
        Me.TabPage3.ToolTipText = "CTRL P"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(998, 6)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Current - Time (Secs)"
        Me.TabPage4.ToolTipText = "CTRL C"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(998, 6)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Power (kW) - Time (Secs)"
        Me.TabPage5.ToolTipText = "CTRL K"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(998, 6)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Freq - Time (Secs)"
        Me.TabPage6.ToolTipText = "CTRL F"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.ConnectToolStripMenuItem, Me.DisconnectToolStripMenuItem, Me.SetGraphScaleToolStripMenuItem1, Me.SetGraphColoursToolStripMenuItem1, Me.SetGraphSymbolsToolStripMenuItem1, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1016, 24)
        Me.MainMenu1.TabIndex = 45
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuRead, Me.EngineersDetaiilsToolStripMenuItem, Me.SetDefaultScalesToolStripMenuItem, Me.NewToolStripMenuItem, Me.ToolStripMenuItem1, Me.RegisterProductToolStripMenuItem, Me.mnuReadLastFile, Me.mnuDummy, Me.mnuStartFlash, Me.mnuStopFlash, Me.mnuClearFlash, Me.mnuDummy1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(287, 22)
        Me.mnuSave.Text = "&Save File..."
        '
        'mnuRead
        '
        Me.mnuRead.Name = "mnuRead"
        Me.mnuRead.Size = New System.Drawing.Size(287, 22)
        Me.mnuRead.Text = "&Read File..."
        '
        'EngineersDetaiilsToolStripMenuItem
        '
        Me.EngineersDetaiilsToolStripMenuItem.Name = "EngineersDetaiilsToolStripMenuItem"
        Me.EngineersDetaiilsToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EngineersDetaiilsToolStripMenuItem.Text = "Engineers Detaiils"
        Me.EngineersDetaiilsToolStripMenuItem.Visible = False
        '
        'SetDefaultScalesToolStripMenuItem
        '
        Me.SetDefaultScalesToolStripMenuItem.Name = "SetDefaultScalesToolStripMenuItem"
        Me.SetDefaultScalesToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.SetDefaultScalesToolStripMenuItem.Text = "Set Default Scales"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.NewToolStripMenuItem.Text = "New (Reset to Default)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(284, 6)
        '
        'RegisterProductToolStripMenuItem
        '
        Me.RegisterProductToolStripMenuItem.Name = "RegisterProductToolStripMenuItem"
        Me.RegisterProductToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RegisterProductToolStripMenuItem.Text = "Register Product"
        '
        'mnuReadLastFile
        '
        Me.mnuReadLastFile.Enabled = False
        Me.mnuReadLastFile.Name = "mnuReadLastFile"
        Me.mnuReadLastFile.Size = New System.Drawing.Size(287, 22)
        Me.mnuReadLastFile.Text = "&Read Last File......"
        Me.mnuReadLastFile.Visible = False
        '
        'mnuDummy
        '
        Me.mnuDummy.Name = "mnuDummy"
        Me.mnuDummy.Size = New System.Drawing.Size(284, 6)
        '
        'mnuStartFlash
        '
        Me.mnuStartFlash.Enabled = False
        Me.mnuStartFlash.Name = "mnuStartFlash"
        Me.mnuStartFlash.Size = New System.Drawing.Size(287, 22)
        Me.mnuStartFlash.Text = "&Start Flash"
        Me.mnuStartFlash.Visible = False
        '
        'mnuStopFlash
        '
        Me.mnuStopFlash.Enabled = False
        Me.mnuStopFlash.Name = "mnuStopFlash"
        Me.mnuStopFlash.Size = New System.Drawing.Size(287, 22)
        Me.mnuStopFlash.Text = "&Reset Flash"
        Me.mnuStopFlash.Visible = False
        '
        'mnuClearFlash
        '
        Me.mnuClearFlash.Enabled = False
        Me.mnuClearFlash.Name = "mnuClearFlash"
        Me.mnuClearFlash.Size = New System.Drawing.Size(287, 22)
        Me.mnuClearFlash.Text = "&Clear Results Stored in Load Bank Memory"
        Me.mnuClearFlash.Visible = False
        '
        'mnuDummy1
        '
        Me.mnuDummy1.Name = "mnuDummy1"
        Me.mnuDummy1.Size = New System.Drawing.Size(284, 6)
        Me.mnuDummy1.Visible = False
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(287, 22)
        Me.mnuExit.Text = "&Exit"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ConnectToolStripMenuItem.Text = "Connect"
        '
        'DisconnectToolStripMenuItem
        '
        Me.DisconnectToolStripMenuItem.Name = "DisconnectToolStripMenuItem"
        Me.DisconnectToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.DisconnectToolStripMenuItem.Text = "Disconnect"
        '
        'SetGraphScaleToolStripMenuItem1
        '
        Me.SetGraphScaleToolStripMenuItem1.Name = "SetGraphScaleToolStripMenuItem1"
        Me.SetGraphScaleToolStripMenuItem1.Size = New System.Drawing.Size(139, 20)
        Me.SetGraphScaleToolStripMenuItem1.Text = "Set Selected Graph &Scale"
        '
        'SetGraphColoursToolStripMenuItem1
        '
        Me.SetGraphColoursToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Line1ToolStripMenuItem1, Me.Line2ToolStripMenuItem1, Me.Line3ToolStripMenuItem1})
        Me.SetGraphColoursToolStripMenuItem1.Name = "SetGraphColoursToolStripMenuItem1"
        Me.SetGraphColoursToolStripMenuItem1.Size = New System.Drawing.Size(150, 20)
        Me.SetGraphColoursToolStripMenuItem1.Text = "Set Selected Graph &Colours"
        '
        'Line1ToolStripMenuItem1
        '
        Me.Line1ToolStripMenuItem1.Name = "Line1ToolStripMenuItem1"
        Me.Line1ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.Line1ToolStripMenuItem1.Text = "Line& 1"
        '
        'Line2ToolStripMenuItem1
        '
        Me.Line2ToolStripMenuItem1.Name = "Line2ToolStripMenuItem1"
        Me.Line2ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.Line2ToolStripMenuItem1.Text = "Line &2"
        '
        'Line3ToolStripMenuItem1
        '
        Me.Line3ToolStripMenuItem1.Name = "Line3ToolStripMenuItem1"
        Me.Line3ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.Line3ToolStripMenuItem1.Text = "Line &3"
        '
        'SetGraphSymbolsToolStripMenuItem1
        '
        Me.SetGraphSymbolsToolStripMenuItem1.Name = "SetGraphSymbolsToolStripMenuItem1"
        Me.SetGraphSymbolsToolStripMenuItem1.Size = New System.Drawing.Size(109, 20)
        Me.SetGraphSymbolsToolStripMenuItem1.Text = "Set Graph S&ymbols"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(114, 22)
        Me.mnuAbout.Text = "&About"
        '
        'frmSetIP
        '
        Me.frmSetIP.BackColor = System.Drawing.Color.Yellow
        Me.frmSetIP.Controls.Add(Me.cmdRemote)
        Me.frmSetIP.Controls.Add(Me.cmdLocal)
        Me.frmSetIP.Controls.Add(Me.cmdSetIP)
        Me.frmSetIP.Controls.Add(Me.txtIP)
        Me.frmSetIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmSetIP.Location = New System.Drawing.Point(882, 20)
        Me.frmSetIP.Name = "frmSetIP"
        Me.frmSetIP.Padding = New System.Windows.Forms.Padding(0)
        Me.frmSetIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmSetIP.Size = New System.Drawing.Size(162, 71)
        Me.frmSetIP.TabIndex = 38
        Me.frmSetIP.TabStop = False
        Me.frmSetIP.Text = "Set IP Address"
        Me.frmSetIP.Visible = False
        '
        'cmdRemote
        '
        Me.cmdRemote.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemote.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemote.Location = New System.Drawing.Point(7, 42)
        Me.cmdRemote.Name = "cmdRemote"
        Me.cmdRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemote.Size = New System.Drawing.Size(50, 22)
        Me.cmdRemote.TabIndex = 42
        Me.cmdRemote.Text = "Remote"
        Me.cmdRemote.UseVisualStyleBackColor = False
        '
        'cmdLocal
        '
        Me.cmdLocal.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLocal.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLocal.Location = New System.Drawing.Point(56, 42)
        Me.cmdLocal.Name = "cmdLocal"
        Me.cmdLocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLocal.Size = New System.Drawing.Size(50, 22)
        Me.cmdLocal.TabIndex = 41
        Me.cmdLocal.Text = "Local"
        Me.cmdLocal.UseVisualStyleBackColor = False
        '
        'cmdSetIP
        '
        Me.cmdSetIP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetIP.Location = New System.Drawing.Point(105, 42)
        Me.cmdSetIP.Name = "cmdSetIP"
        Me.cmdSetIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetIP.Size = New System.Drawing.Size(50, 22)
        Me.cmdSetIP.TabIndex = 40
        Me.cmdSetIP.Text = "Above"
        Me.cmdSetIP.UseVisualStyleBackColor = False
        '
        'txtIP
        '
        Me.txtIP.AcceptsReturn = True
        Me.txtIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIP.Location = New System.Drawing.Point(7, 21)
        Me.txtIP.MaxLength = 0
        Me.txtIP.Name = "txtIP"
        Me.txtIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIP.Size = New System.Drawing.Size(148, 20)
        Me.txtIP.TabIndex = 39
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.pBar)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(739, 621)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(232, 34)
        Me.Frame2.TabIndex = 35
        Me.Frame2.TabStop = False
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(133, 9)
        Me.pBar.Maximum = 10
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(85, 15)
        Me.pBar.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(134, 15)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Data Retrieved Indicator "
        '
        'pb2
        '
        Me.pb2.Location = New System.Drawing.Point(462, 80)
        Me.pb2.Maximum = 10
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(85, 15)
        Me.pb2.TabIndex = 32
        Me.pb2.Visible = False
        '
        'frameV2
        '
        Me.frameV2.BackColor = System.Drawing.SystemColors.Control
        Me.frameV2.Controls.Add(Me.Label7)
        Me.frameV2.Controls.Add(Me.Label4)
        Me.frameV2.Controls.Add(Me._lblU_5)
        Me.frameV2.Controls.Add(Me._lblU_4)
        Me.frameV2.Controls.Add(Me._lblU_3)
        Me.frameV2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameV2.Location = New System.Drawing.Point(343, 24)
        Me.frameV2.Name = "frameV2"
        Me.frameV2.Padding = New System.Windows.Forms.Padding(0)
        Me.frameV2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameV2.Size = New System.Drawing.Size(197, 64)
        Me.frameV2.TabIndex = 23
        Me.frameV2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(64, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Phase Volts"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(126, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(50, 1)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Label4"
        '
        '_lblU_5
        '
        Me._lblU_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._lblU_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_5.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_5, CType(5, Short))
        Me._lblU_5.Location = New System.Drawing.Point(7, 21)
        Me._lblU_5.Name = "_lblU_5"
        Me._lblU_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_5.Size = New System.Drawing.Size(57, 29)
        Me._lblU_5.TabIndex = 26
        Me._lblU_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblU_4
        '
        Me._lblU_4.BackColor = System.Drawing.Color.Black
        Me._lblU_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_4.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_4, CType(4, Short))
        Me._lblU_4.Location = New System.Drawing.Point(70, 21)
        Me._lblU_4.Name = "_lblU_4"
        Me._lblU_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_4.Size = New System.Drawing.Size(57, 29)
        Me._lblU_4.TabIndex = 25
        Me._lblU_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblU_3
        '
        Me._lblU_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblU_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_3.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_3, CType(3, Short))
        Me._lblU_3.Location = New System.Drawing.Point(133, 21)
        Me._lblU_3.Name = "_lblU_3"
        Me._lblU_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_3.Size = New System.Drawing.Size(57, 29)
        Me._lblU_3.TabIndex = 24
        Me._lblU_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdGet
        '
        Me.cmdGet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGet.Location = New System.Drawing.Point(875, 31)
        Me.cmdGet.Name = "cmdGet"
        Me.cmdGet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGet.Size = New System.Drawing.Size(148, 36)
        Me.cmdGet.TabIndex = 14
        Me.cmdGet.Text = "Results Stored in Load Bank"
        Me.cmdGet.UseVisualStyleBackColor = False
        Me.cmdGet.Visible = False
        '
        'HScrollPage
        '
        Me.HScrollPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollPage.LargeChange = 1
        Me.HScrollPage.Location = New System.Drawing.Point(780, -6)
        Me.HScrollPage.Maximum = 10
        Me.HScrollPage.Minimum = 1
        Me.HScrollPage.Name = "HScrollPage"
        Me.HScrollPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollPage.Size = New System.Drawing.Size(81, 17)
        Me.HScrollPage.TabIndex = 20
        Me.HScrollPage.TabStop = True
        Me.HScrollPage.Value = 1
        Me.HScrollPage.Visible = False
        '
        'TimerRequest
        '
        Me.TimerRequest.Interval = 2000
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1, Me._StatusBar1_Panel2, Me._StatusBar1_Panel3})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 667)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1016, 26)
        Me.StatusBar1.TabIndex = 19
        Me.StatusBar1.Text = "hello"
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(200, 26)
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_StatusBar1_Panel2
        '
        Me._StatusBar1_Panel2.AutoSize = False
        Me._StatusBar1_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel2.Name = "_StatusBar1_Panel2"
        Me._StatusBar1_Panel2.Size = New System.Drawing.Size(200, 26)
        Me._StatusBar1_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_StatusBar1_Panel3
        '
        Me._StatusBar1_Panel3.AutoSize = False
        Me._StatusBar1_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel3.Name = "_StatusBar1_Panel3"
        Me._StatusBar1_Panel3.Size = New System.Drawing.Size(200, 26)
        Me._StatusBar1_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frameGraph
        '
        Me.frameGraph.BackColor = System.Drawing.SystemColors.Control
        Me.frameGraph.Controls.Add(Me.UserControl11)
        Me.frameGraph.Controls.Add(Me.FrameSpeed)
        Me.frameGraph.Controls.Add(Me.Frame1)
        Me.frameGraph.Controls.Add(Me.HScrollPage)
        Me.frameGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameGraph.Location = New System.Drawing.Point(79, 213)
        Me.frameGraph.Name = "frameGraph"
        Me.frameGraph.Padding = New System.Windows.Forms.Padding(0)
        Me.frameGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameGraph.Size = New System.Drawing.Size(602, 326)
        Me.frameGraph.TabIndex = 17
        Me.frameGraph.TabStop = False
        '
        'UserControl11
        '
        Me.UserControl11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserControl11.Location = New System.Drawing.Point(180, 155)
        Me.UserControl11.Name = "UserControl11"
        Me.UserControl11.Size = New System.Drawing.Size(649, 78)
        Me.UserControl11.TabIndex = 51
        '
        'FrameSpeed
        '
        Me.FrameSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.FrameSpeed.Controls.Add(Me.lblSpeed)
        Me.FrameSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameSpeed.Location = New System.Drawing.Point(28, 42)
        Me.FrameSpeed.Name = "FrameSpeed"
        Me.FrameSpeed.Padding = New System.Windows.Forms.Padding(0)
        Me.FrameSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameSpeed.Size = New System.Drawing.Size(155, 43)
        Me.FrameSpeed.TabIndex = 44
        Me.FrameSpeed.TabStop = False
        Me.FrameSpeed.Text = "Speed"
        Me.FrameSpeed.Visible = False
        '
        'lblSpeed
        '
        Me.lblSpeed.BackColor = System.Drawing.Color.White
        Me.lblSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeed.Location = New System.Drawing.Point(28, 21)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSpeed.Size = New System.Drawing.Size(99, 15)
        Me.lblSpeed.TabIndex = 45
        Me.lblSpeed.Text = "0"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(245, 546)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(43, 8)
        Me.Frame1.TabIndex = 34
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Frame1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetGraphScaleToolStripMenuItem, Me.SetGraphColoursToolStripMenuItem, Me.SetGraphSymbolsToolStripMenuItem, Me.SetGraphToDefaultToolStripMenuItem, Me.ResetGraphToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(185, 114)
        '
        'SetGraphScaleToolStripMenuItem
        '
        Me.SetGraphScaleToolStripMenuItem.Name = "SetGraphScaleToolStripMenuItem"
        Me.SetGraphScaleToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SetGraphScaleToolStripMenuItem.Text = "Set Graph Scale"
        Me.SetGraphScaleToolStripMenuItem.Visible = False
        '
        'SetGraphColoursToolStripMenuItem
        '
        Me.SetGraphColoursToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Line1ToolStripMenuItem, Me.Line2ToolStripMenuItem, Me.Line3ToolStripMenuItem})
        Me.SetGraphColoursToolStripMenuItem.Name = "SetGraphColoursToolStripMenuItem"
        Me.SetGraphColoursToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SetGraphColoursToolStripMenuItem.Text = "Set Graph Colours"
        Me.SetGraphColoursToolStripMenuItem.Visible = False
        '
        'Line1ToolStripMenuItem
        '
        Me.Line1ToolStripMenuItem.Name = "Line1ToolStripMenuItem"
        Me.Line1ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.Line1ToolStripMenuItem.Text = "Line 1"
        '
        'Line2ToolStripMenuItem
        '
        Me.Line2ToolStripMenuItem.Name = "Line2ToolStripMenuItem"
        Me.Line2ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.Line2ToolStripMenuItem.Text = "Line 2"
        '
        'Line3ToolStripMenuItem
        '
        Me.Line3ToolStripMenuItem.Name = "Line3ToolStripMenuItem"
        Me.Line3ToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.Line3ToolStripMenuItem.Text = "Line 3"
        '
        'SetGraphSymbolsToolStripMenuItem
        '
        Me.SetGraphSymbolsToolStripMenuItem.Name = "SetGraphSymbolsToolStripMenuItem"
        Me.SetGraphSymbolsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SetGraphSymbolsToolStripMenuItem.Text = "Set Graph Symbols"
        Me.SetGraphSymbolsToolStripMenuItem.Visible = False
        '
        'SetGraphToDefaultToolStripMenuItem
        '
        Me.SetGraphToDefaultToolStripMenuItem.Name = "SetGraphToDefaultToolStripMenuItem"
        Me.SetGraphToDefaultToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SetGraphToDefaultToolStripMenuItem.Text = "Set Graph to Default"
        '
        'ResetGraphToolStripMenuItem
        '
        Me.ResetGraphToolStripMenuItem.Name = "ResetGraphToolStripMenuItem"
        Me.ResetGraphToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ResetGraphToolStripMenuItem.Text = "Reset Graph"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'frameGraphSelect
        '
        Me.frameGraphSelect.BackColor = System.Drawing.SystemColors.Control
        Me.frameGraphSelect.Controls.Add(Me.comGraph)
        Me.frameGraphSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameGraphSelect.Location = New System.Drawing.Point(476, 136)
        Me.frameGraphSelect.Name = "frameGraphSelect"
        Me.frameGraphSelect.Padding = New System.Windows.Forms.Padding(0)
        Me.frameGraphSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameGraphSelect.Size = New System.Drawing.Size(295, 71)
        Me.frameGraphSelect.TabIndex = 15
        Me.frameGraphSelect.TabStop = False
        Me.frameGraphSelect.Text = "Graph Select"
        Me.frameGraphSelect.Visible = False
        '
        'comGraph
        '
        Me.comGraph.BackColor = System.Drawing.SystemColors.Window
        Me.comGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.comGraph.ForeColor = System.Drawing.SystemColors.WindowText
        Me.comGraph.Items.AddRange(New Object() {"Freq-Time"})
        Me.comGraph.Location = New System.Drawing.Point(21, 28)
        Me.comGraph.Name = "comGraph"
        Me.comGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comGraph.Size = New System.Drawing.Size(253, 21)
        Me.comGraph.TabIndex = 16
        Me.comGraph.Text = "Combo1"
        '
        'frameAmps
        '
        Me.frameAmps.BackColor = System.Drawing.SystemColors.Control
        Me.frameAmps.Controls.Add(Me.Label8)
        Me.frameAmps.Controls.Add(Me._lblA_0)
        Me.frameAmps.Controls.Add(Me._lblA_1)
        Me.frameAmps.Controls.Add(Me._lblA_2)
        Me.frameAmps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameAmps.Location = New System.Drawing.Point(539, 24)
        Me.frameAmps.Name = "frameAmps"
        Me.frameAmps.Padding = New System.Windows.Forms.Padding(0)
        Me.frameAmps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameAmps.Size = New System.Drawing.Size(197, 64)
        Me.frameAmps.TabIndex = 8
        Me.frameAmps.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(63, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Line Current"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblA_0
        '
        Me._lblA_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._lblA_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblA_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblA_0.ForeColor = System.Drawing.Color.White
        Me.lblA.SetIndex(Me._lblA_0, CType(0, Short))
        Me._lblA_0.Location = New System.Drawing.Point(7, 21)
        Me._lblA_0.Name = "_lblA_0"
        Me._lblA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblA_0.Size = New System.Drawing.Size(57, 29)
        Me._lblA_0.TabIndex = 11
        Me._lblA_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblA_1
        '
        Me._lblA_1.BackColor = System.Drawing.Color.Black
        Me._lblA_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblA_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblA_1.ForeColor = System.Drawing.Color.White
        Me.lblA.SetIndex(Me._lblA_1, CType(1, Short))
        Me._lblA_1.Location = New System.Drawing.Point(70, 21)
        Me._lblA_1.Name = "_lblA_1"
        Me._lblA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblA_1.Size = New System.Drawing.Size(57, 29)
        Me._lblA_1.TabIndex = 10
        Me._lblA_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblA_2
        '
        Me._lblA_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblA_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblA_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblA_2.ForeColor = System.Drawing.Color.White
        Me.lblA.SetIndex(Me._lblA_2, CType(2, Short))
        Me._lblA_2.Location = New System.Drawing.Point(133, 21)
        Me._lblA_2.Name = "_lblA_2"
        Me._lblA_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblA_2.Size = New System.Drawing.Size(57, 29)
        Me._lblA_2.TabIndex = 9
        Me._lblA_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameFreq
        '
        Me.frameFreq.BackColor = System.Drawing.SystemColors.Control
        Me.frameFreq.Controls.Add(Me.Label10)
        Me.frameFreq.Controls.Add(Me._lblFreq_0)
        Me.frameFreq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameFreq.Location = New System.Drawing.Point(798, 24)
        Me.frameFreq.Name = "frameFreq"
        Me.frameFreq.Padding = New System.Windows.Forms.Padding(0)
        Me.frameFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameFreq.Size = New System.Drawing.Size(71, 64)
        Me.frameFreq.TabIndex = 7
        Me.frameFreq.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Freq."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblFreq_0
        '
        Me._lblFreq_0.BackColor = System.Drawing.Color.Black
        Me._lblFreq_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFreq_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblFreq_0.ForeColor = System.Drawing.Color.White
        Me.lblFreq.SetIndex(Me._lblFreq_0, CType(0, Short))
        Me._lblFreq_0.Location = New System.Drawing.Point(7, 21)
        Me._lblFreq_0.Name = "_lblFreq_0"
        Me._lblFreq_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFreq_0.Size = New System.Drawing.Size(57, 29)
        Me._lblFreq_0.TabIndex = 13
        Me._lblFreq_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameKW
        '
        Me.frameKW.BackColor = System.Drawing.SystemColors.Control
        Me.frameKW.Controls.Add(Me.Label9)
        Me.frameKW.Controls.Add(Me._lblKW_0)
        Me.frameKW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameKW.Location = New System.Drawing.Point(728, 24)
        Me.frameKW.Name = "frameKW"
        Me.frameKW.Padding = New System.Windows.Forms.Padding(0)
        Me.frameKW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameKW.Size = New System.Drawing.Size(71, 64)
        Me.frameKW.TabIndex = 6
        Me.frameKW.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "kW"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblKW_0
        '
        Me._lblKW_0.BackColor = System.Drawing.Color.Black
        Me._lblKW_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKW_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblKW_0.ForeColor = System.Drawing.Color.White
        Me.lblKW.SetIndex(Me._lblKW_0, CType(0, Short))
        Me._lblKW_0.Location = New System.Drawing.Point(7, 21)
        Me._lblKW_0.Name = "_lblKW_0"
        Me._lblKW_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKW_0.Size = New System.Drawing.Size(57, 29)
        Me._lblKW_0.TabIndex = 12
        Me._lblKW_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdDisconnect
        '
        Me.cmdDisconnect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDisconnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDisconnect.Location = New System.Drawing.Point(300, 138)
        Me.cmdDisconnect.Name = "cmdDisconnect"
        Me.cmdDisconnect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDisconnect.Size = New System.Drawing.Size(148, 25)
        Me.cmdDisconnect.TabIndex = 5
        Me.cmdDisconnect.Text = "Disconnect"
        Me.cmdDisconnect.UseVisualStyleBackColor = False
        Me.cmdDisconnect.Visible = False
        '
        'cmdConnect
        '
        Me.cmdConnect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdConnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdConnect.Location = New System.Drawing.Point(107, 139)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdConnect.Size = New System.Drawing.Size(141, 22)
        Me.cmdConnect.TabIndex = 4
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = False
        Me.cmdConnect.Visible = False
        '
        'frameV
        '
        Me.frameV.BackColor = System.Drawing.SystemColors.Control
        Me.frameV.Controls.Add(Me.Label6)
        Me.frameV.Controls.Add(Me.Label2)
        Me.frameV.Controls.Add(Me.Label1)
        Me.frameV.Controls.Add(Me._lblU_2)
        Me.frameV.Controls.Add(Me._lblU_1)
        Me.frameV.Controls.Add(Me._lblU_0)
        Me.frameV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameV.Location = New System.Drawing.Point(147, 24)
        Me.frameV.Name = "frameV"
        Me.frameV.Padding = New System.Windows.Forms.Padding(0)
        Me.frameV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameV.Size = New System.Drawing.Size(197, 64)
        Me.frameV.TabIndex = 0
        Me.frameV.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(71, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Line Volts"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(98, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(99, 1)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Data Retrieved Indiscator"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(0, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 1)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Label1"
        '
        '_lblU_2
        '
        Me._lblU_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblU_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_2.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_2, CType(2, Short))
        Me._lblU_2.Location = New System.Drawing.Point(133, 21)
        Me._lblU_2.Name = "_lblU_2"
        Me._lblU_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_2.Size = New System.Drawing.Size(57, 29)
        Me._lblU_2.TabIndex = 3
        Me._lblU_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblU_1
        '
        Me._lblU_1.BackColor = System.Drawing.Color.Black
        Me._lblU_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_1.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_1, CType(1, Short))
        Me._lblU_1.Location = New System.Drawing.Point(70, 21)
        Me._lblU_1.Name = "_lblU_1"
        Me._lblU_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_1.Size = New System.Drawing.Size(57, 29)
        Me._lblU_1.TabIndex = 2
        Me._lblU_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblU_0
        '
        Me._lblU_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._lblU_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblU_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblU_0.ForeColor = System.Drawing.Color.White
        Me.lblU.SetIndex(Me._lblU_0, CType(0, Short))
        Me._lblU_0.Location = New System.Drawing.Point(7, 21)
        Me._lblU_0.Name = "_lblU_0"
        Me._lblU_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblU_0.Size = New System.Drawing.Size(57, 29)
        Me._lblU_0.TabIndex = 1
        Me._lblU_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(155, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(85, 22)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Yellow
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTime.Location = New System.Drawing.Point(854, 94)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(169, 15)
        Me.lblTime.TabIndex = 30
        Me.lblTime.Visible = False
        '
        'lblHCMPointer
        '
        Me.lblHCMPointer.BackColor = System.Drawing.SystemColors.Control
        Me.lblHCMPointer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHCMPointer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHCMPointer.Location = New System.Drawing.Point(539, 80)
        Me.lblHCMPointer.Name = "lblHCMPointer"
        Me.lblHCMPointer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHCMPointer.Size = New System.Drawing.Size(176, 15)
        Me.lblHCMPointer.TabIndex = 29
        Me.lblHCMPointer.Visible = False
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCount.Location = New System.Drawing.Point(728, 80)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCount.Size = New System.Drawing.Size(43, 15)
        Me.lblCount.TabIndex = 27
        Me.lblCount.Text = "0"
        Me.lblCount.Visible = False
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.BackColor = System.Drawing.SystemColors.Control
        Me.lblPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPage.Location = New System.Drawing.Point(742, 122)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPage.Size = New System.Drawing.Size(32, 13)
        Me.lblPage.TabIndex = 21
        Me.lblPage.Text = "Page"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPage.Visible = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(1, 32)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(140, 40)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 44
        Me.Image1.TabStop = False
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.ShowHelp = True
        Me.ColorDialog1.SolidColorOnly = True
        '
        'TimerRegistration
        '
        Me.TimerRegistration.Enabled = True
        Me.TimerRegistration.Interval = 120000
        '
        'Zg4
        '
        Me.Zg4.AutoSize = True
        Me.Zg4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Zg4.Location = New System.Drawing.Point(3, 134)
        Me.Zg4.Name = "Zg4"
        Me.Zg4.ScrollGrace = 0R
        Me.Zg4.ScrollMaxX = 0R
        Me.Zg4.ScrollMaxY = 0R
        Me.Zg4.ScrollMaxY2 = 0R
        Me.Zg4.ScrollMinX = 0R
        Me.Zg4.ScrollMinY = 0R
        Me.Zg4.ScrollMinY2 = 0R
        Me.Zg4.Size = New System.Drawing.Size(1006, 528)
        Me.Zg4.TabIndex = 48
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbL123)
        Me.GroupBox1.Controls.Add(Me.rbL3)
        Me.GroupBox1.Controls.Add(Me.rbL2)
        Me.GroupBox1.Controls.Add(Me.rbL1)
        Me.GroupBox1.Location = New System.Drawing.Point(101, 621)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 34)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Line"
        '
        'rbL123
        '
        Me.rbL123.AutoSize = True
        Me.rbL123.Checked = True
        Me.rbL123.Location = New System.Drawing.Point(288, 13)
        Me.rbL123.Name = "rbL123"
        Me.rbL123.Size = New System.Drawing.Size(44, 17)
        Me.rbL123.TabIndex = 3
        Me.rbL123.TabStop = True
        Me.rbL123.Text = "ALL"
        Me.rbL123.UseVisualStyleBackColor = True
        '
        'rbL3
        '
        Me.rbL3.AutoSize = True
        Me.rbL3.Location = New System.Drawing.Point(189, 13)
        Me.rbL3.Name = "rbL3"
        Me.rbL3.Size = New System.Drawing.Size(54, 17)
        Me.rbL3.TabIndex = 2
        Me.rbL3.Text = "Line 3"
        Me.rbL3.UseVisualStyleBackColor = True
        '
        'rbL2
        '
        Me.rbL2.AutoSize = True
        Me.rbL2.Location = New System.Drawing.Point(100, 13)
        Me.rbL2.Name = "rbL2"
        Me.rbL2.Size = New System.Drawing.Size(54, 17)
        Me.rbL2.TabIndex = 1
        Me.rbL2.Text = "Line 2"
        Me.rbL2.UseVisualStyleBackColor = True
        '
        'rbL1
        '
        Me.rbL1.AutoSize = True
        Me.rbL1.Location = New System.Drawing.Point(21, 13)
        Me.rbL1.Name = "rbL1"
        Me.rbL1.Size = New System.Drawing.Size(54, 17)
        Me.rbL1.TabIndex = 0
        Me.rbL1.Text = "Line 1"
        Me.rbL1.UseVisualStyleBackColor = True
        '
        'Winsock1
        '
        Me.Winsock1.LocalPort = 2200
        Me.Winsock1.RemoteIP = "10.1.1.3"
        Me.Winsock1.RemotePort = 2200
        '
        'TimerProcessMessage
        '
        Me.TimerProcessMessage.Enabled = True
        Me.TimerProcessMessage.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(10, 100)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(1006, 32)
        Me.TabControl1.TabIndex = 50
        '
        'TimerUserControl
        '
        Me.TimerUserControl.Enabled = True
        Me.TimerUserControl.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1016, 693)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frmSetIP)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.frameV2)
        Me.Controls.Add(Me.Zg4)
        Me.Controls.Add(Me.cmdGet)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.frameGraphSelect)
        Me.Controls.Add(Me.frameAmps)
        Me.Controls.Add(Me.frameGraph)
        Me.Controls.Add(Me.frameKW)
        Me.Controls.Add(Me.frameV)
        Me.Controls.Add(Me.frameFreq)
        Me.Controls.Add(Me.cmdDisconnect)
        Me.Controls.Add(Me.cmdConnect)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblHCMPointer)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 50)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Braneto Products Load View"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.frmSetIP.ResumeLayout(False)
        Me.frmSetIP.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.frameV2.ResumeLayout(False)
        Me.frameV2.PerformLayout()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.frameGraph.ResumeLayout(False)
        Me.FrameSpeed.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.frameGraphSelect.ResumeLayout(False)
        Me.frameAmps.ResumeLayout(False)
        Me.frameAmps.PerformLayout()
        Me.frameFreq.ResumeLayout(False)
        Me.frameFreq.PerformLayout()
        Me.frameKW.ResumeLayout(False)
        Me.frameKW.PerformLayout()
        Me.frameV.ResumeLayout(False)
        Me.frameV.PerformLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblKW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
