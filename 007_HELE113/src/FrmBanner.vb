' Clicking the button moves the text of 1234.tmp into hele1.tmp after three typed description
' lines, then hides this form and shows FrmHele1.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmBanner
	Inherits System.Windows.Forms.Form

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim xar As String
		Dim voBanner As String
		
		Dim str1 As Short
		str1 = FreeFile
		xar = g_strHele1Path & "1234.tmp"
		
		Dim pou As Short
		Dim strInput As String = ""
		
		FileOpen(CInt(str1), xar, OpenMode.Input)
		' LOF gives the file's length, so one call reads the whole file; the file must exist or
		' FileOpen raises an error.
		strInput = InputString(CInt(str1), CInt(LOF(str1)))
		FileClose(CInt(str1))
		Kill(xar)
		
		My.Forms.FrmOutput.Close()
		
		pou = FreeFile
		voBanner = g_strHele1Path & "hele1.tmp"
		' Append keeps the existing content of hele1.tmp and creates the file if it is absent.
		FileOpen(CInt(pou), voBanner, OpenMode.Append)
		PrintLine(CInt(pou), "  Problem Descriptions:")
		PrintLine(CInt(pou), "   " & TxtLine1.Text)
		PrintLine(CInt(pou), "   " & TxtLine2.Text)
		PrintLine(CInt(pou), "   " & TxtLine3.Text)
		PrintLine(CInt(pou), strInput)
		FileClose(CInt(pou))
		
		Me.Hide()
		My.Forms.FrmHele1.Show()
	End Sub
	
	Private Sub FrmBanner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	End Sub
End Class
