' Declares an empty form with no controls or handlers of its own.
Option Strict Off
Option Explicit On
Friend Class frmMain
	Inherits System.Windows.Forms.Form
End Class
