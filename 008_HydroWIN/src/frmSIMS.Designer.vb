Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdEnable As System.Windows.Forms.Button
	Public WithEvents cmdInitialize As System.Windows.Forms.Button
    Public WithEvents cmdButton35 As System.Windows.Forms.Button
    Public WithEvents cmdButton34 As System.Windows.Forms.Button
    Public WithEvents cmdButton33 As System.Windows.Forms.Button
    Public WithEvents cmdButton32 As System.Windows.Forms.Button
    Public WithEvents cmdButton31 As System.Windows.Forms.Button
    Public WithEvents cmdButton52 As System.Windows.Forms.Button
    Public WithEvents cmdButton15 As System.Windows.Forms.Button
    Public WithEvents cmdButton05 As System.Windows.Forms.Button
    Public WithEvents cmdButton43 As System.Windows.Forms.Button
    Public WithEvents cmdButton42 As System.Windows.Forms.Button
    Public WithEvents cmdButton44 As System.Windows.Forms.Button
    Public WithEvents cmdButton04 As System.Windows.Forms.Button
    Public WithEvents cmdButton01 As System.Windows.Forms.Button
    Public WithEvents cmdButton11 As System.Windows.Forms.Button
    Public WithEvents cmdButton12 As System.Windows.Forms.Button
    Public WithEvents cmdButton13 As System.Windows.Forms.Button
    Public WithEvents cmdButton14 As System.Windows.Forms.Button
    Public WithEvents cmdButton21 As System.Windows.Forms.Button
    Public WithEvents cmdButton22 As System.Windows.Forms.Button
    Public WithEvents cmdButton41 As System.Windows.Forms.Button
    Public WithEvents cmdButton51 As System.Windows.Forms.Button
#End Region 
End Class
