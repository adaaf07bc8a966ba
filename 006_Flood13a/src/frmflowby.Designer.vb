<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmflowby
	Inherits System.Windows.Forms.Form
End Class
