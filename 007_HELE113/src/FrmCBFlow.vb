Friend Class FrmCBFlow
	Inherits System.Windows.Forms.Form
End Class
