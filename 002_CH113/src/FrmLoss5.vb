' Defines a form whose controls are declared as public fields but never created here: the
' constructor calls InitializeComponent, which passes the form to LayLossPage together with 31,
' "CalculateLoss5" and True, so creating and placing these text boxes and the button rests on that
' routine. Dispose frees the components container when the form is torn down.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmLoss5
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			' The check lets Dispose run whether or not components was ever set.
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
	''' Declared WithEvents so that Handles clauses can bind to their events, and Public so code
	''' outside the form can read and set them.
	''' </summary>
	Public WithEvents TextLossCN As System.Windows.Forms.TextBox
	Public WithEvents cmdLossNext As System.Windows.Forms.Button
	Public WithEvents TextLossFp40 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp39 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp38 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp37 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp36 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp35 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp34 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp33 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp32 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp31 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn40 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn39 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn38 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn37 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn36 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn35 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn34 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn33 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn32 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn31 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp40 As System.Windows.Forms.TextBox
#End Region

	Dim ierr As Short
	''' <summary>
	''' Declared as Object, so with Option Strict Off any value assigned is late-bound.
	''' </summary>
	Dim fname As Object 'File name
	Dim fnum As Short
	Dim Kexit As Short

	Private Sub InitializeComponent()
		LayLossPage(Me, 31, "CalculateLoss5", True)
	End Sub
End Class
