' Declares the designer-built part of a Windows Forms dialog that holds a tooltip and fifteen
' public text boxes, calls InitializeComponent when constructed, and disposes its components
' container when disposed.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed resources are released only when Disposing is True; the base call below runs
		' either way.
		If Disposing Then
			' The check skips the call when components was never assigned.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses in this class bind to each box's events.
	''' </summary>
	Public WithEvents txtf15 As System.Windows.Forms.TextBox
	Public WithEvents Txtf14 As System.Windows.Forms.TextBox
	Public WithEvents txtxarea As System.Windows.Forms.TextBox
	Public WithEvents txtf11 As System.Windows.Forms.TextBox
	Public WithEvents txtf12 As System.Windows.Forms.TextBox
	Public WithEvents txtf16 As System.Windows.Forms.TextBox
	Public WithEvents txtf13 As System.Windows.Forms.TextBox
	Public WithEvents txtf17 As System.Windows.Forms.TextBox
	Public WithEvents txtf18 As System.Windows.Forms.TextBox
	Public WithEvents txtf19 As System.Windows.Forms.TextBox
	Public WithEvents txtf20 As System.Windows.Forms.TextBox
	Public WithEvents txtint20 As System.Windows.Forms.TextBox
	Public WithEvents txtint19 As System.Windows.Forms.TextBox
	Public WithEvents txtint18 As System.Windows.Forms.TextBox
	Public WithEvents txtint17 As System.Windows.Forms.TextBox
#End Region

	''' <summary>
	''' Cancel starts as False; the Short fields below start at 0 and hold values from -32768 to
	''' 32767.
	''' </summary>
	Dim Cancel As Boolean
	Dim nn As Short
	Dim kk1 As Short
	Dim kk2 As Short

End Class
