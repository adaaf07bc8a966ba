<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmglb3
	Inherits System.Windows.Forms.Form
End Class
