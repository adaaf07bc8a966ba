' Shows aesbutton.bmp in picture1 on load, read from the current working directory with separators
' adapted to the platform.
Option Strict Off
Option Explicit On
Friend Class FrmRENSAVIA
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmRENSAVIA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim picPath As String
		
		
		picPath = CurDir()
		picPath = picPath & "\aesbutton.bmp"
		picture1.Image = System.Drawing.Image.FromFile(Replace(picPath, "\", IO.Path.DirectorySeparatorChar))
		
	End Sub
End Class
