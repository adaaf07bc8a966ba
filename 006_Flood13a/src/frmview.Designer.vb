<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmview
	Inherits System.Windows.Forms.Form
End Class
