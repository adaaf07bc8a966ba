' Partial Windows Forms form class holding designer-built text boxes and a tooltip. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container. Option Strict Off lets the rest of the class use implicit narrowing
' conversions and late binding.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmdatable
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base Form is constructed first so that InitializeComponent can add controls to an
		' initialised form.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not on the finalizer path.
		If Disposing Then
			' The container can be Nothing when no designer component needed one.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base cleanup runs whatever the value of Disposing.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses in the class bind to each text box's events.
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
	Public WithEvents Text110 As System.Windows.Forms.TextBox
	Public WithEvents Text112 As System.Windows.Forms.TextBox
	Public WithEvents Text113 As System.Windows.Forms.TextBox
	Public WithEvents Text115 As System.Windows.Forms.TextBox
	Public WithEvents Text116 As System.Windows.Forms.TextBox
	Public WithEvents Text118 As System.Windows.Forms.TextBox
	Public WithEvents Text119 As System.Windows.Forms.TextBox
	Public WithEvents Text120 As System.Windows.Forms.TextBox
	Public WithEvents Text117 As System.Windows.Forms.TextBox
	Public WithEvents Text114 As System.Windows.Forms.TextBox
	Public WithEvents Text111 As System.Windows.Forms.TextBox
	Public WithEvents Text108 As System.Windows.Forms.TextBox
	Public WithEvents Text105 As System.Windows.Forms.TextBox
#End Region 
	Dim fname As String
	Dim fnum As Short
	''' <summary>
	''' As Short, i, nn and kk are limited to the range -32768 to 32767.
	''' </summary>
	Dim i As Short
	Dim pro As Double
	Dim dum As Double
	Dim nn As Short
	Dim kk As Short
	Dim Cancel As Boolean

End Class
