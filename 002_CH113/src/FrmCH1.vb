' Declares the Windows Forms window whose menus, option groups and buttons are created by the
' designer when the form is constructed. It has File, Edit, Window and Help menus, a Model group
' with new, edit and exec options, a Process group with four choices and two labels, a Units group
' with imperial and metric options, command buttons, an open-file dialog and a tooltip. Its four
' class-level fields are shared by all code in this partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class FrmCH1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Controls exist only after InitializeComponent runs, so any code added to this constructor
    ''' that touches them must follow that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Only an explicit Dispose passes True; during finalization the contained components may
        ' already be finalized, so they are skipped.
        If Disposing Then
            ' Stays Nothing when the designer created no component that needs the container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to this control or
    ''' CommonDialog1.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class bind to these controls
    ''' with Handles clauses.
    ''' </summary>
    Public WithEvents MnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileBar1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileSaveas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileBar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuFilePrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFileBar3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEditUndo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWindowNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWindow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents OptExec As System.Windows.Forms.RadioButton
    Public WithEvents OptEdit As System.Windows.Forms.RadioButton
    Public WithEvents OptNew As System.Windows.Forms.RadioButton
    Public WithEvents Model As System.Windows.Forms.GroupBox
    Public CommonDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents optCH1Basin As System.Windows.Forms.RadioButton
    Public WithEvents optSmallUH As System.Windows.Forms.RadioButton
    Public WithEvents optLossSB As System.Windows.Forms.RadioButton
    Public WithEvents optLossOC As System.Windows.Forms.RadioButton
    Public WithEvents lblSmallUH As System.Windows.Forms.Label
    Public WithEvents lblLossRate As System.Windows.Forms.Label
    Public WithEvents Process As System.Windows.Forms.GroupBox
    Public WithEvents optImperial As System.Windows.Forms.RadioButton
    Public WithEvents optMetric As System.Windows.Forms.RadioButton
    Public WithEvents Units As System.Windows.Forms.GroupBox
    Public WithEvents optContinue As System.Windows.Forms.Button
#End Region
	
	''' <summary>
	''' Dim at class level makes these fields Private, so only FrmCH1 code can reach them.
	''' </summary>
	Dim fname As String
	Dim fname1 As String
	Dim fnum As Short
	
	''' <summary>
	''' Typed as Object, so member use is resolved at run time and fails only then if the member is
	''' absent.
	''' </summary>
	Dim Textline As Object
End Class
