' A loss-entry window whose tooltip, next button and numbered text boxes are declared as public
' fields. Rather than building controls inline, InitializeComponent hands the form itself to
' LayLossPage with 11, "CalculateLoss3" and True. The constructor runs that setup, and Dispose
' releases the components container before the base form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmLoss3
#Disable Warning BC2014
#Disable Warning BC2014
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call, so the container is released then
		' and not during finalization.
		If Disposing Then
			' The container can still be Nothing if no component was ever added to it.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' ToolTip1 lacks WithEvents, so no Handles clause can bind to its events.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets methods of this class subscribe to these controls' events through Handles
	''' clauses.
	''' </summary>
	Public WithEvents TextLossCN As System.Windows.Forms.TextBox
	Public WithEvents cmdLossNext As System.Windows.Forms.Button
	Public WithEvents TextLossFp20 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp19 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp18 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp17 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp16 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp15 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp14 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp13 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp12 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp11 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn20 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn19 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn18 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn17 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn16 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn15 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn14 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn13 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn12 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn11 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp20 As System.Windows.Forms.TextBox
#End Region
	Private ierr As Short
	''' <summary>
	''' Typed as Object, so with Option Strict Off any member access on it is late-bound.
	''' </summary>
	Private fname As Object
	Private fnum As Short
	Private Kexit As Short

	Private Sub InitializeComponent()
		LayLossPage(Me, 11, "CalculateLoss3", True)
	End Sub
End Class
