Friend Class FrmCont
	Inherits System.Windows.Forms.Form
End Class
