<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmdivert
	Inherits System.Windows.Forms.Form
End Class
