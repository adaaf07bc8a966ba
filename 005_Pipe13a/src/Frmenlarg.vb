Friend Class Frmenlarg
	Inherits System.Windows.Forms.Form
End Class
