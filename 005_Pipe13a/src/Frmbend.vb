Friend Class Frmbend
	Inherits System.Windows.Forms.Form
End Class
