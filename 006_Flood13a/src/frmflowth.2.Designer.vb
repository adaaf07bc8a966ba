Partial Class frmflowth
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents Text88 As System.Windows.Forms.TextBox
    Public WithEvents Text60 As System.Windows.Forms.TextBox
    Public WithEvents Text86 As System.Windows.Forms.TextBox
    Public WithEvents Text85 As System.Windows.Forms.TextBox
    Public WithEvents Text57 As System.Windows.Forms.TextBox
    Public WithEvents Text83 As System.Windows.Forms.TextBox
    Public WithEvents Text82 As System.Windows.Forms.TextBox
	Public WithEvents Text54 As System.Windows.Forms.TextBox
    Public WithEvents Text80 As System.Windows.Forms.TextBox
    Public WithEvents Text79 As System.Windows.Forms.TextBox
    Public WithEvents Text51 As System.Windows.Forms.TextBox
	Public WithEvents Text77 As System.Windows.Forms.TextBox
	Public WithEvents Text76 As System.Windows.Forms.TextBox
	Public WithEvents Text48 As System.Windows.Forms.TextBox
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
#End Region 
End Class
