Option Strict Off
Option Explicit On
Friend Class FrmUH1b
	Inherits System.Windows.Forms.Form
End Class
