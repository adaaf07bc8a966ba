Partial Class frmdatable
    Inherits System.Windows.Forms.Form

    Public WithEvents Text74 As System.Windows.Forms.TextBox
    Public WithEvents Text73 As System.Windows.Forms.TextBox
    Public WithEvents Text45 As System.Windows.Forms.TextBox
    Public WithEvents Text71 As System.Windows.Forms.TextBox
    Public WithEvents Text70 As System.Windows.Forms.TextBox
    Public WithEvents Text42 As System.Windows.Forms.TextBox
    Public WithEvents Text68 As System.Windows.Forms.TextBox
    Public WithEvents Text67 As System.Windows.Forms.TextBox
    Public WithEvents Text39 As System.Windows.Forms.TextBox
    Public WithEvents Text65 As System.Windows.Forms.TextBox
    Public WithEvents Text64 As System.Windows.Forms.TextBox
    Public WithEvents Text36 As System.Windows.Forms.TextBox
    Public WithEvents Text62 As System.Windows.Forms.TextBox
    Public WithEvents Text61 As System.Windows.Forms.TextBox
    Public WithEvents Text33 As System.Windows.Forms.TextBox
    Public WithEvents Text58 As System.Windows.Forms.TextBox
    Public WithEvents Text55 As System.Windows.Forms.TextBox
    Public WithEvents Text52 As System.Windows.Forms.TextBox
    Public WithEvents Text49 As System.Windows.Forms.TextBox
    Public WithEvents Text37 As System.Windows.Forms.TextBox
    Public WithEvents Text46 As System.Windows.Forms.TextBox
    Public WithEvents Text43 As System.Windows.Forms.TextBox
    Public WithEvents Text40 As System.Windows.Forms.TextBox
    Public WithEvents Text34 As System.Windows.Forms.TextBox
    Public WithEvents Text31 As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents LabelDemo As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
End Class
