<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmflowth1
	Inherits System.Windows.Forms.Form
End Class
