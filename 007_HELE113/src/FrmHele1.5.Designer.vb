Partial Class FrmHele1
    Inherits System.Windows.Forms.Form

    Public WithEvents optNPRect As System.Windows.Forms.RadioButton
    Public WithEvents CatchBasin As System.Windows.Forms.Label
    Public WithEvents GraduallyVaried As System.Windows.Forms.Label
    Public WithEvents NonPressure As System.Windows.Forms.Label
    Public WithEvents Process As System.Windows.Forms.GroupBox
    Public WithEvents optImperial As System.Windows.Forms.RadioButton
    Public WithEvents optMetric As System.Windows.Forms.RadioButton
    Public WithEvents Units As System.Windows.Forms.GroupBox
    Public WithEvents cmdContinue As System.Windows.Forms.Button
End Class
