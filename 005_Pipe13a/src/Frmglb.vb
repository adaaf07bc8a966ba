Friend Class Frmglb
	Inherits System.Windows.Forms.Form
End Class
