' A Windows Forms form that declares loss-input text boxes in numbered groups and a cmdLossNext
' button, but creates no controls itself. Its constructor calls InitializeComponent, which hands
' the form to LayLossPage with page 1, the name "CalculateLoss2" and True. Nothing else in this
' class assigns the control fields, so they hold only what that call sets.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit Dispose with Disposing True; the finalizer
		' path leaves managed objects alone.
		If Disposing Then
			' This guard matters because nothing in this class assigns components, so it may still
			' be Nothing.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed on both paths.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets code elsewhere in this partial class attach handlers with Handles clauses.
	''' </summary>
	Public WithEvents TextLossCN As System.Windows.Forms.TextBox
	Public WithEvents cmdLossNext As System.Windows.Forms.Button
	''' <summary>
	''' The Fp and Cn boxes come in matching sets numbered 1 to 10, while only Ap10 is declared for
	''' the Ap group.
	''' </summary>
	Public WithEvents TextLossFp10 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp9 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp8 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp7 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp6 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp5 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp4 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp3 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp2 As System.Windows.Forms.TextBox
	Public WithEvents TextLossFp1 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn10 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn9 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn8 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn7 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn6 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn5 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn4 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn3 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn2 As System.Windows.Forms.TextBox
	Public WithEvents TextLossCn1 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp10 As System.Windows.Forms.TextBox
#End Region
	'INPUT LOSS FACTORS FOR BEST PRACTICE CONDIDTIONS (VELOCITY>1.5FT/S)
	Private ierr As Short
	''' <summary>
	''' Declared As Object, so any use of fname is late-bound.
	''' </summary>
	Private fname As Object
	Private fnum As Short
	Dim Kexit As Short
	Private Sub InitializeComponent()
		LayLossPage(Me, 1, "CalculateLoss2", True)
	End Sub
End Class
