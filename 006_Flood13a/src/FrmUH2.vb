Option Strict Off
Option Explicit On
Friend Class FrmUH2
	Inherits System.Windows.Forms.Form
End Class
