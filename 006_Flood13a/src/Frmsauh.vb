Option Strict Off
Option Explicit On
Friend Class Frmsauh
	Inherits System.Windows.Forms.Form
End Class
