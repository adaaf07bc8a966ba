Friend Class Frmangle
	Inherits System.Windows.Forms.Form
End Class
