Partial Class FrmLoss6
	Inherits System.Windows.Forms.Form

	Public WithEvents TextLossAp48 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp47 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp46 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp45 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp44 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp43 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp42 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA42 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA43 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA44 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA41 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA45 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA46 As System.Windows.Forms.TextBox
	Public WithEvents TextLossAp41 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA47 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA48 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA49 As System.Windows.Forms.TextBox
	Public WithEvents TextLossA50 As System.Windows.Forms.TextBox
	Public WithEvents BackaPageSt As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button
	Public WithEvents CalculateLoss6 As System.Windows.Forms.Button
	Public WithEvents lblLossCNData As System.Windows.Forms.Label
	Public WithEvents lblLossArea As System.Windows.Forms.Label
	Public WithEvents lblLossFp As System.Windows.Forms.Label
	Public WithEvents lblLossCn As System.Windows.Forms.Label
	Public WithEvents lblLossAp As System.Windows.Forms.Label
	Public WithEvents LableDemo As System.Windows.Forms.Label
	Public WithEvents LabelUserInput As System.Windows.Forms.Label
End Class
