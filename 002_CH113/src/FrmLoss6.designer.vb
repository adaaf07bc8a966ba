<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLoss6
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TextLossCN As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp50 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp49 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp48 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp47 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp46 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp45 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp44 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp43 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp42 As System.Windows.Forms.TextBox
    Public WithEvents TextLossFp41 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn50 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn49 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn48 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn47 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn46 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn45 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn44 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn43 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn42 As System.Windows.Forms.TextBox
    Public WithEvents TextLossCn41 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp50 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp49 As System.Windows.Forms.TextBox

    Private ierr As Short
    Private fname As Object
    Private fnum As Short
    Private Kexit As Short
    Private Sub InitializeComponent()
        LayLossPage(Me, 41, "CalculateLoss6", False)
    End Sub
End Class
