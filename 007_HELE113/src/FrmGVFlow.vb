Friend Class FrmGVFlow
	Inherits System.Windows.Forms.Form
End Class
