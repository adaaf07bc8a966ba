<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmchannel
	Inherits System.Windows.Forms.Form
End Class
