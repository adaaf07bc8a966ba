Partial Class FrmLoss3
    Inherits System.Windows.Forms.Form

    Public WithEvents TextLossAp19 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp18 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp17 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp16 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp15 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp14 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp13 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp12 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA12 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA13 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA14 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA11 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA15 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA16 As System.Windows.Forms.TextBox
    Public WithEvents TextLossAp11 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA17 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA18 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA19 As System.Windows.Forms.TextBox
    Public WithEvents TextLossA20 As System.Windows.Forms.TextBox
    Public WithEvents BackaPageSt As System.Windows.Forms.Button
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents CalculateLoss3 As System.Windows.Forms.Button
    Public WithEvents lblLossCNData As System.Windows.Forms.Label
    Public WithEvents lblLossArea As System.Windows.Forms.Label
    Public WithEvents lblLossFp As System.Windows.Forms.Label
    Public WithEvents lblLossCn As System.Windows.Forms.Label
    Public WithEvents lblLossAp As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
End Class
