Partial Class frmuser
    Inherits System.Windows.Forms.Form

    Public WithEvents txtint26 As System.Windows.Forms.TextBox
    Public WithEvents txtint27 As System.Windows.Forms.TextBox
    Public WithEvents txtint28 As System.Windows.Forms.TextBox
    Public WithEvents txtint29 As System.Windows.Forms.TextBox
    Public WithEvents txtint30 As System.Windows.Forms.TextBox
    Public WithEvents txtint1 As System.Windows.Forms.TextBox
    Public WithEvents txtf1 As System.Windows.Forms.TextBox
    Public WithEvents txtint2 As System.Windows.Forms.TextBox
    Public WithEvents txtf2 As System.Windows.Forms.TextBox
    Public WithEvents txtint4 As System.Windows.Forms.TextBox
    Public WithEvents txtf4 As System.Windows.Forms.TextBox
    Public WithEvents txtint5 As System.Windows.Forms.TextBox
    Public WithEvents txtf5 As System.Windows.Forms.TextBox
    Public WithEvents txtint6 As System.Windows.Forms.TextBox
    Public WithEvents txtf6 As System.Windows.Forms.TextBox
    Public WithEvents txtint3 As System.Windows.Forms.TextBox
    Public WithEvents txtf3 As System.Windows.Forms.TextBox
    Public WithEvents txtint7 As System.Windows.Forms.TextBox
    Public WithEvents txtf7 As System.Windows.Forms.TextBox
    Public WithEvents txtint8 As System.Windows.Forms.TextBox
    Public WithEvents txtf8 As System.Windows.Forms.TextBox
    Public WithEvents txtint9 As System.Windows.Forms.TextBox
    Public WithEvents txtf9 As System.Windows.Forms.TextBox
    Public WithEvents txtint10 As System.Windows.Forms.TextBox
    Public WithEvents txtf10 As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents txtf40 As System.Windows.Forms.TextBox
    Public WithEvents txtint40 As System.Windows.Forms.TextBox
    Public WithEvents txtf30 As System.Windows.Forms.TextBox
    Public WithEvents txtf39 As System.Windows.Forms.TextBox
    Public WithEvents txtint39 As System.Windows.Forms.TextBox
    Public WithEvents txtf29 As System.Windows.Forms.TextBox
    Public WithEvents txtf38 As System.Windows.Forms.TextBox
End Class
