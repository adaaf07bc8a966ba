Partial Class FrmLoss5
    Inherits System.Windows.Forms.Form

    Public WithEvents TextLossAp39 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp38 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp37 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp36 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp35 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp34 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp33 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp32 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA32 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA33 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA34 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA31 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA35 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA36 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp31 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA37 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA38 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA39 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA40 As System.Windows.Forms.TextBox
    Public WithEvents BackaPageSt As System.Windows.Forms.Button
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents CalculateLoss5 As System.Windows.Forms.Button
    Public WithEvents lblLossCNData As System.Windows.Forms.Label
    Public WithEvents lblLossArea As System.Windows.Forms.Label
    Public WithEvents lblLossFp As System.Windows.Forms.Label
    Public WithEvents lblLossCn As System.Windows.Forms.Label
    Public WithEvents lblLossAp As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
End Class
