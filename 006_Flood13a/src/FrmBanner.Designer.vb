<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmBanner
	Inherits System.Windows.Forms.Form
End Class
