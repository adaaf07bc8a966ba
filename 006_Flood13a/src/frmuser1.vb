' Holds the control fields and disposal logic of a Windows Forms form: the constructor runs
' InitializeComponent, and Dispose releases the component container before the base form cleans
' itself up.
#Region "Imports"

Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit dispose; when Disposing is False,
		' other managed objects are left alone.
		If Disposing Then
			' Skips the container's disposal when none was assigned.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed on every call, after the container, whatever the value of
		' Disposing.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses bind to this button's events; like the text boxes, it is
	''' public, so other code can reach it.
	''' </summary>
	Public WithEvents cmmbackapage As System.Windows.Forms.Button
	Public WithEvents txtf15 As System.Windows.Forms.TextBox
	Public WithEvents Txtf14 As System.Windows.Forms.TextBox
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
	Public WithEvents txtint13 As System.Windows.Forms.TextBox
#End Region 

    Dim Cancel As Boolean
    Dim nn As Short
    Dim kk1 As Short
    Dim kk2 As Short

End Class
