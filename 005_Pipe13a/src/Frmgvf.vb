Friend Class Frmgvf
	Inherits System.Windows.Forms.Form
End Class
