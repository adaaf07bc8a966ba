Option Strict Off
Option Explicit On
Friend Class frmlapre1
	Inherits System.Windows.Forms.Form
	
	Private kk1 As Short
	Private kk2 As Short
	
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		
		Dim fn As String
		Dim fx As Short
		
		' If neither option is checked, xchan keeps its earlier value.
		If Option1.Checked = True Then
			xchan = 1
		End If
		
		If Option2.Checked = True Then
			xchan = 2
		End If
		
		kvar = 55
		
		fn = g_path & "fld03.xyz"
		fx = FreeFile
		FileOpen(fx, fn, OpenMode.Output)
		
		PrintLine(fx, fldfile)
		PrintLine(fx, xchan)
		' The file is closed before FLD03 runs, so both lines are written out by then.
		FileClose(fx)
		
		Me.Close()
		kk1 = 55
		
		Call FLD03(kk1, kk2)
		
		Call Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
		
	End Sub
	
	Private Sub Cmmexit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmmexit.Click
		Me.Close()
		End
	End Sub
End Class
