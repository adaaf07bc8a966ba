Friend Class Frmfrloss
	Inherits System.Windows.Forms.Form
End Class
