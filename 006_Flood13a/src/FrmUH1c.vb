Option Strict Off
Option Explicit On
Friend Class FrmUH1c
	Inherits System.Windows.Forms.Form
End Class
