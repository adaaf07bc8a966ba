' A Windows Forms form whose public, event-bound text boxes (the TextLossFp, TextLossCn and
' TextLossAp series with suffixes 21 to 30, plus TextLossCN) and cmdLossNext button other code can
' read and handle. The constructor calls InitializeComponent, which hands all layout to
' LayLossPage with this form, 21, "CalculateLoss4" and True. Dispose releases the components
' container before the base form.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmLoss4
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets handler methods declared with Handles clauses attach to these controls
	''' whenever the field is assigned.
	''' </summary>
	Public WithEvents TextLossCN As System.Windows.Forms.TextBox
	Public WithEvents cmdLossNext As System.Windows.Forms.Button
	Public WithEvents TextLossFp30 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp29 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp28 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp27 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp26 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp25 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp24 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp23 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp22 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp21 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn30 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn29 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn28 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn27 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn26 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn25 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn24 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn23 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn22 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn21 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp30 As System.Windows.Forms.TextBox

	'UPGRADE_NOTE: DefInt A-Z statement was removed. Variables were explicitly declared as type Short. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFD1FD-20E4-47EE-AFBD-2C5E6987F5E8"'
	Dim ierr As Short
	''' <summary>
	''' Declared As Object, so under Option Strict Off any use is late-bound.
	''' </summary>
	Dim fname As Object
	Dim fnum As Short
	Dim Kexit As Short

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' The base form must be constructed before InitializeComponent adds anything to it.
		MyBase.New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False on the finalizer path, where managed components must not be touched.
		If Disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base form is released whether or not Disposing is set.
		MyBase.Dispose(Disposing)
	End Sub
	Private Sub InitializeComponent()
		LayLossPage(Me, 21, "CalculateLoss4", True)
	End Sub
End Class
