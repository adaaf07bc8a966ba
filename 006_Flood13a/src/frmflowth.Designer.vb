Partial Class frmflowth
    Inherits System.Windows.Forms.Form

    Public WithEvents Text110 As System.Windows.Forms.TextBox
    Public WithEvents Text112 As System.Windows.Forms.TextBox
    Public WithEvents Text113 As System.Windows.Forms.TextBox
    Public WithEvents Text115 As System.Windows.Forms.TextBox
    Public WithEvents Text116 As System.Windows.Forms.TextBox
    Public WithEvents Text118 As System.Windows.Forms.TextBox
    Public WithEvents Text119 As System.Windows.Forms.TextBox
    Public WithEvents Text120 As System.Windows.Forms.TextBox
    Public WithEvents Text117 As System.Windows.Forms.TextBox
    Public WithEvents Text114 As System.Windows.Forms.TextBox
    Public WithEvents Text111 As System.Windows.Forms.TextBox
    Public WithEvents Text108 As System.Windows.Forms.TextBox
    Public WithEvents Text105 As System.Windows.Forms.TextBox
    Public WithEvents Text102 As System.Windows.Forms.TextBox
    Public WithEvents Text99 As System.Windows.Forms.TextBox
    Public WithEvents Text96 As System.Windows.Forms.TextBox
    Public WithEvents Text93 As System.Windows.Forms.TextBox
    Public WithEvents BacktoMainSt As System.Windows.Forms.Button
    Public WithEvents txtxna As System.Windows.Forms.TextBox
    Public WithEvents Text63 As System.Windows.Forms.TextBox
    Public WithEvents Text66 As System.Windows.Forms.TextBox
    Public WithEvents Text69 As System.Windows.Forms.TextBox
    Public WithEvents Text72 As System.Windows.Forms.TextBox
    Public WithEvents Text75 As System.Windows.Forms.TextBox
    Public WithEvents Text78 As System.Windows.Forms.TextBox
    Public WithEvents Text81 As System.Windows.Forms.TextBox
    Public WithEvents Text84 As System.Windows.Forms.TextBox
    Public WithEvents Text87 As System.Windows.Forms.TextBox
    Public WithEvents Text90 As System.Windows.Forms.TextBox
    Public WithEvents Text32 As System.Windows.Forms.TextBox
    Public WithEvents Text35 As System.Windows.Forms.TextBox
    Public WithEvents Text38 As System.Windows.Forms.TextBox
    Public WithEvents Text41 As System.Windows.Forms.TextBox
    Public WithEvents Text44 As System.Windows.Forms.TextBox
    Public WithEvents Text47 As System.Windows.Forms.TextBox
End Class
