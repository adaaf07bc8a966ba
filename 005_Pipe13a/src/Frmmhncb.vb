Friend Class Frmmhncb
	Inherits System.Windows.Forms.Form
End Class
