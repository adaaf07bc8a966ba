Friend Class Frmreduct
	Inherits System.Windows.Forms.Form
End Class
