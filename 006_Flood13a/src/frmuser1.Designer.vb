Partial Class frmuser1
    Inherits System.Windows.Forms.Form

    Public WithEvents txtint16 As System.Windows.Forms.TextBox
    Public WithEvents txtint15 As System.Windows.Forms.TextBox
    Public WithEvents txtint14 As System.Windows.Forms.TextBox
    Public WithEvents txtint12 As System.Windows.Forms.TextBox
    Public WithEvents txtint11 As System.Windows.Forms.TextBox
    Public WithEvents txtf41 As System.Windows.Forms.TextBox
    Public WithEvents txtf42 As System.Windows.Forms.TextBox
    Public WithEvents txtf43 As System.Windows.Forms.TextBox
    Public WithEvents txtf44 As System.Windows.Forms.TextBox
    Public WithEvents txtf45 As System.Windows.Forms.TextBox
    Public WithEvents txtf46 As System.Windows.Forms.TextBox
    Public WithEvents txtf47 As System.Windows.Forms.TextBox
    Public WithEvents txtf48 As System.Windows.Forms.TextBox
    Public WithEvents txtf49 As System.Windows.Forms.TextBox
    Public WithEvents txtf50 As System.Windows.Forms.TextBox
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents txtint41 As System.Windows.Forms.TextBox
    Public WithEvents txtint42 As System.Windows.Forms.TextBox
    Public WithEvents txtint43 As System.Windows.Forms.TextBox
    Public WithEvents txtint44 As System.Windows.Forms.TextBox
    Public WithEvents txtint45 As System.Windows.Forms.TextBox
    Public WithEvents txtint46 As System.Windows.Forms.TextBox
    Public WithEvents txtint47 As System.Windows.Forms.TextBox
    Public WithEvents txtint48 As System.Windows.Forms.TextBox
    Public WithEvents txtint49 As System.Windows.Forms.TextBox
    Public WithEvents txtint50 As System.Windows.Forms.TextBox
    Public WithEvents txtint21 As System.Windows.Forms.TextBox
    Public WithEvents txtint22 As System.Windows.Forms.TextBox
    Public WithEvents txtint23 As System.Windows.Forms.TextBox
    Public WithEvents txtint24 As System.Windows.Forms.TextBox
    Public WithEvents txtint25 As System.Windows.Forms.TextBox
    Public WithEvents txtint26 As System.Windows.Forms.TextBox
    Public WithEvents txtint27 As System.Windows.Forms.TextBox
End Class
