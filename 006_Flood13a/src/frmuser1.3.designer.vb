Partial Class frmuser1
    Inherits System.Windows.Forms.Form

    Public WithEvents txtf37 As System.Windows.Forms.TextBox
    Public WithEvents txtint37 As System.Windows.Forms.TextBox
    Public WithEvents txtf27 As System.Windows.Forms.TextBox
    Public WithEvents txtf36 As System.Windows.Forms.TextBox
    Public WithEvents txtint36 As System.Windows.Forms.TextBox
    Public WithEvents txtf26 As System.Windows.Forms.TextBox
    Public WithEvents txtf35 As System.Windows.Forms.TextBox
    Public WithEvents txtint35 As System.Windows.Forms.TextBox
    Public WithEvents txtf25 As System.Windows.Forms.TextBox
    Public WithEvents txtf34 As System.Windows.Forms.TextBox
    Public WithEvents txtint34 As System.Windows.Forms.TextBox
    Public WithEvents txtf24 As System.Windows.Forms.TextBox
    Public WithEvents txtf33 As System.Windows.Forms.TextBox
    Public WithEvents txtint33 As System.Windows.Forms.TextBox
    Public WithEvents txtf23 As System.Windows.Forms.TextBox
    Public WithEvents txtf32 As System.Windows.Forms.TextBox
    Public WithEvents txtint32 As System.Windows.Forms.TextBox
    Public WithEvents txtf22 As System.Windows.Forms.TextBox
    Public WithEvents txtf31 As System.Windows.Forms.TextBox
    Public WithEvents txtint31 As System.Windows.Forms.TextBox
    Public WithEvents txtf21 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents LabelDemo As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
End Class
