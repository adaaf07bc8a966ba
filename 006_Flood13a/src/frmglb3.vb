Option Strict Off
Option Explicit On
''' <summary>
''' Edit option 35: all depth-area factors of the model changed through the total catchment area. Like its siblings
''' Frmbasin (fld03.zzz first line 1) and frmglb2 (first line 2) it writes fld03.zzz = 3, area, runs FLD03(33) and
''' opens the report in WordPad.
''' </summary>
Partial Friend Class frmglb3
	Inherits System.Windows.Forms.Form
	Dim fname As String
	Dim fnum As Short

	Private Sub txtarea_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtarea.Validating
		If Not StepValue(txtarea, 0.01, 99999, "total catchment area", dafarea) Then e.Cancel = True
	End Sub
	Private Sub txtarea_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtarea.KeyPress
		If Asc(e.KeyChar) = 13 Then
			If StepValue(txtarea, 0.01, 99999, "total catchment area", dafarea) Then cmmContinue.Focus()
		End If
	End Sub

	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		Dim kk1, kk2 As Short
		If dafarea < 0.01 Or dafarea > 99999 Then
			Beep()
			MsgBox("Please enter total catchment area in range [0.01 to 99999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		fname = g_path & "fld03.zzz"
		fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Output)
		PrintLine(fnum, 3)
		PrintLine(fnum, dafarea)
		FileClose(fnum)
		Me.Close()
		kk1 = 33
		FLD03(kk1, kk2)
		Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
		Frmedit.Show()
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
		End
	End Sub
End Class
