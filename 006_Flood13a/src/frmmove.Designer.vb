<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmmove
	Inherits System.Windows.Forms.Form
End Class
