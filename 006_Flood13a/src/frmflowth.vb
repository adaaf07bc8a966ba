' Designer half of a Windows Forms form: the constructor builds the controls, Dispose releases
' them, and the fields hold a tooltip, twenty text boxes, one button and a Cancel flag.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' The base Form constructor runs first, then InitializeComponent creates and lays out the
	''' controls.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call, so managed components are released
		' only then.
		If Disposing Then
			' components can be Nothing when no component was added to it.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Base Dispose runs on both paths to release the window handle.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses bind to these boxes' events.
	''' </summary>
	Public WithEvents Text91 As System.Windows.Forms.TextBox
	Public WithEvents Text92 As System.Windows.Forms.TextBox
	Public WithEvents Text94 As System.Windows.Forms.TextBox
	Public WithEvents Text95 As System.Windows.Forms.TextBox
	Public WithEvents Text97 As System.Windows.Forms.TextBox
	Public WithEvents Text98 As System.Windows.Forms.TextBox
	Public WithEvents Text100 As System.Windows.Forms.TextBox
	Public WithEvents Text101 As System.Windows.Forms.TextBox
	Public WithEvents Text103 As System.Windows.Forms.TextBox
	Public WithEvents Text104 As System.Windows.Forms.TextBox
	Public WithEvents Text106 As System.Windows.Forms.TextBox
	Public WithEvents Text107 As System.Windows.Forms.TextBox
	Public WithEvents Text109 As System.Windows.Forms.TextBox
	''' <summary>
	''' Friend limits these boxes to the same assembly.
	''' </summary>
	Friend WithEvents Text1 As System.Windows.Forms.TextBox
	Friend WithEvents Text2 As System.Windows.Forms.TextBox
	Friend WithEvents Text3 As System.Windows.Forms.TextBox
	Friend WithEvents Text4 As System.Windows.Forms.TextBox
	Friend WithEvents Text5 As System.Windows.Forms.TextBox
	Friend WithEvents Text6 As System.Windows.Forms.TextBox
	Friend WithEvents Text7 As System.Windows.Forms.TextBox
	Friend WithEvents Command2 As System.Windows.Forms.Button
#End Region
	''' <summary>
	''' Cancel starts as False, the Boolean default.
	''' </summary>
	Dim Cancel As Boolean
End Class
