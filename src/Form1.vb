' Holds the designer-managed half of a partial Windows Forms window, plus the form-wide state
' fields declared after the region. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form is torn down. The controls are declared WithEvents, so Handles clauses can bind to their
' events; they include menus, buttons, timers, tab pages, a ZedGraph chart, a Winsock control and
' a LoadView user control. Option Strict forces explicit conversions, so late-bound use of an
' Object field or of ArrayList items needs a cast.
Option Strict On
Option Explicit On
Imports System.Threading
Imports ZedGraph
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' MyBase.New runs first so the base form exists before InitializeComponent assigns the control
	''' fields; until that call finishes, every control field is Nothing.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
        InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call, not on finalization, so the managed
		' component container is touched only in that case.
		If Disposing Then
			' The check covers the case where the container was never assigned, which would
			' otherwise throw a NullReferenceException here.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed last and on both paths, so its own controls and handle are
		' released after the container.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuRead As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuReadLastFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDummy As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuStartFlash As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStopFlash As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuClearFlash As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDummy1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents cmdRemote As System.Windows.Forms.Button
	Public WithEvents cmdLocal As System.Windows.Forms.Button
	Public WithEvents cmdSetIP As System.Windows.Forms.Button
	Public WithEvents txtIP As System.Windows.Forms.TextBox
	Public WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
	Public WithEvents SetGraphScaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetGraphColoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
	Public WithEvents Line1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Line2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Line3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetGraphSymbolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents EngineersDetaiilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents RegisterProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
	''' directly without marshalling.
	''' </summary>
	Public WithEvents TimerRegistration As System.Windows.Forms.Timer
	Public WithEvents SetGraphScaleToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetGraphColoursToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetGraphSymbolsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Line1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Line2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Line3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents DisconnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetGraphToDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents SetDefaultScalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' Declared as a field so the chart's panes and curves can be reached from anywhere in the
	''' class.
	''' </summary>
	Public WithEvents Zg4 As ZedGraph.ZedGraphControl
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents rbL123 As System.Windows.Forms.RadioButton
	Public WithEvents rbL3 As System.Windows.Forms.RadioButton
	Public WithEvents rbL2 As System.Windows.Forms.RadioButton
	Public WithEvents rbL1 As System.Windows.Forms.RadioButton
	Public WithEvents Winsock1 As Winsock_Control.Winsock
	Public WithEvents TimerProcessMessage As System.Windows.Forms.Timer
	Public WithEvents ResetGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents UserControl11 As LoadView.UserControl1
	Public WithEvents TabControl1 As System.Windows.Forms.TabControl
	Public WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents TabPage5 As System.Windows.Forms.TabPage
	Public WithEvents TabPage6 As System.Windows.Forms.TabPage
	Public WithEvents TimerUserControl As System.Windows.Forms.Timer
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
#End Region 

    ''' <summary>
    ''' At class level, Dim gives a Private field, so these Dim fields have the same access as the
    ''' ones marked Private.
    ''' </summary>
    Dim intMax As Short '17 normal ,10 with scope tab
    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 21 Singles, indices 0 to 20, all starting
    ''' at 0.
    ''' </summary>
    Private gV(20) As Single
    Dim gCurrentChart As Short 'selects √ chart,load charts etc
    Dim gSavedFile As Boolean
    Dim gLastFileNumber As Integer
    Dim gPages As Short
    Private HCMPointer As Integer
    Private gFP As Integer
    Dim flashMode As Short
    Dim overFlow As Boolean
    Dim firstRecord As Boolean
    Dim gRowCount As Short
    Private gotMessage As Boolean
    Private doneOnce As Boolean
    Dim countMax As Short
    Dim errorCount As Short
    ''' <summary>
    ''' As Object under Option Strict, any arithmetic or date use of this value needs an explicit
    ''' conversion first.
    ''' </summary>
    Dim gStartTime As Object
    ''' <summary>
    ''' Short holds -32768 to 32767, which is enough for a millisecond part of 0 to 999.
    ''' </summary>
    Dim gLastMs As Short
    Public gTimeCount As Integer
    Private live As Boolean
    ''' <summary>
    ''' Allocated with the form: 100,001 string slots, indices 0 to 100000, each Nothing until
    ''' written, so an unwritten row reads as Nothing rather than an empty string.
    ''' </summary>
    Private gRow(100000) As String
    ''' <summary>
    ''' Created with the form, so it is never Nothing; items come back as Object and must be cast
    ''' before use.
    ''' </summary>
    Public chartArray As New ArrayList
    ''' <summary>
    ''' Color is a structure, so each of these colour fields starts as Color.Empty until assigned.
    ''' </summary>
    Dim gcL1 As Color
    Dim gcL2 As Color
    Dim gcL3 As Color
    Dim gcP1 As Color
    Dim gcP2 As Color
    Dim gcP3 As Color
    Dim gcC1 As Color
    Dim gcC2 As Color
    Dim gcC3 As Color
    Dim gcF As Color
    Dim gcW As Color
    Dim doonce As Boolean
    Dim d As Integer
    ''' <summary>
    ''' In a VB.NET Dim list, the trailing As Integer applies to all three names, so each is an
    ''' Integer starting at 0.
    ''' </summary>
    Dim gChartRow, gChartColumn, imaxRecords As Integer


End Class
