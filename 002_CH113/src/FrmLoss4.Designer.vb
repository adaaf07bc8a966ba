Partial Class FrmLoss4
    Inherits System.Windows.Forms.Form

    Public WithEvents TextLossAp29 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp28 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp27 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp26 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp25 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp24 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp23 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp22 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA22 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA23 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA24 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA21 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA25 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA26 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp21 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA27 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA28 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA29 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA30 As System.Windows.Forms.TextBox
    Public WithEvents BackaPageSt As System.Windows.Forms.Button
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents CalculateLoss4 As System.Windows.Forms.Button
    Public WithEvents lblLossCNData As System.Windows.Forms.Label
    Public WithEvents lblLossArea As System.Windows.Forms.Label
    Public WithEvents lblLossFp As System.Windows.Forms.Label
    Public WithEvents lblLossCn As System.Windows.Forms.Label
    Public WithEvents lblLossAp As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
End Class
