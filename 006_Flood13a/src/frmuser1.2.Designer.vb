Partial Class frmuser1
    Inherits System.Windows.Forms.Form

    Public WithEvents txtint28 As TextBox
    Public WithEvents txtint29 As TextBox
    Public WithEvents txtint30 As TextBox
    Public WithEvents txtint1 As TextBox
    Public WithEvents txtf1 As TextBox
    Public WithEvents txtint2 As TextBox
    Public WithEvents txtf2 As TextBox
    Public WithEvents txtint4 As TextBox
    Public WithEvents txtf4 As TextBox
    Public WithEvents txtint5 As TextBox
    Public WithEvents txtf5 As TextBox
    Public WithEvents txtint6 As TextBox
    Public WithEvents txtf6 As TextBox
    Public WithEvents txtint3 As TextBox
    Public WithEvents txtf3 As TextBox
    Public WithEvents txtint7 As TextBox
    Public WithEvents txtf7 As TextBox
    Public WithEvents txtint8 As TextBox
    Public WithEvents txtf8 As TextBox
    Public WithEvents txtint9 As TextBox
    Public WithEvents txtf9 As TextBox
    Public WithEvents txtint10 As TextBox
    Public WithEvents txtf10 As TextBox
    Public WithEvents Command2 As Button
    Public WithEvents Command1 As Button
    Public WithEvents txtf40 As TextBox
    Public WithEvents txtint40 As TextBox
    Public WithEvents txtf30 As TextBox
    Public WithEvents txtf39 As TextBox
    Public WithEvents txtint39 As TextBox
    Public WithEvents txtf29 As TextBox
    Public WithEvents txtf38 As TextBox
    Public WithEvents txtint38 As TextBox
    Public WithEvents txtf28 As TextBox
End Class
