Option Strict Off
Option Explicit On
Friend Class FrmUH1a
	Inherits System.Windows.Forms.Form
End Class
