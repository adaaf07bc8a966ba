Partial Class FrmLoss2
    Inherits System.Windows.Forms.Form

    Public WithEvents TextLossAp9 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp8 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp7 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp6 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp5 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp4 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp3 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp2 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA2 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA3 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA4 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA1 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA5 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA6 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp1 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA7 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA8 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA9 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA10 As System.Windows.Forms.TextBox
    Public WithEvents BackaPageSt As System.Windows.Forms.Button
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents CalculateLoss2 As System.Windows.Forms.Button
    Public WithEvents lblLossCNData As System.Windows.Forms.Label
    Public WithEvents lblLossArea As System.Windows.Forms.Label
    Public WithEvents lblLossFp As System.Windows.Forms.Label
    Public WithEvents lblLossCn As System.Windows.Forms.Label
    Public WithEvents lblLossAp As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
End Class
