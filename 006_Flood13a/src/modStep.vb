Option Strict Off
Option Explicit On
''' <summary>
''' What the routing-step forms added to this program (frmflowby, frmflowth1, frmchannel, frmdivert, frmmove, frmview)
''' share with the step forms that came with it (frmpipe, frmzero, frmadd): the range check of a box with its beep and
''' message, and the write of the step's record followed by FLD03 and the result form.
''' </summary>
Module modStep
	''' <summary>
	''' True and the value stored when the box holds a number from lo to hi; otherwise a beep and the range message.
	''' </summary>
	Function StepValue(ByVal box As TextBox, ByVal lo As Double, ByVal hi As Double, ByVal what As String, ByRef v As Double) As Boolean
		If IsNumeric(box.Text) Then
			If CDbl(box.Text) >= lo And CDbl(box.Text) <= hi Then
				v = CDbl(box.Text)
				Return True
			End If
		End If
		Beep()
		MsgBox("Please enter " & what & " in range [" & CStr(lo) & " to " & CStr(hi) & "]", MsgBoxStyle.Exclamation)
		Return False
	End Function

	''' <summary>
	''' A stream number 1 to 5 that holds a hydrograph (any stream when editing), as frmpipe checks it.
	''' </summary>
	Function StreamValue(ByVal box As TextBox, ByRef v As Double) As Boolean
		Dim i As Short
		If Not IsNumeric(box.Text) Then
			i = -99
		ElseIf CDbl(box.Text) < 1 Or CDbl(box.Text) > 5 Then
			i = -99
		Else
			i = Fix(CDbl(box.Text))
			If istream(i) <> 0 Or ProcessValue = 3 Then
				v = CDbl(box.Text)
				Return True
			End If
		End If
		Beep()
		If i = -99 Then
			MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
		Else
			MsgBox("Stream Number [" & CStr(i) & "] is Empty!", MsgBoxStyle.Exclamation)
		End If
		Return False
	End Function

	''' <summary>
	''' Writes fld03.xyz (fldfile, finit) or, when editing, fld03.zzz (kedit, ksum), then zn1, zn2, kvar and the step's
	''' values one per line; closes the form, runs FLD03(10 or 36) and shows FrmOutput or frmeditorw.
	''' </summary>
	Sub RunStep(ByVal frm As Form, ByVal ParamArray values() As Object)
		Dim fn As String
		Dim kfile, kk1, kk2 As Short
		If ProcessValue = 3 Then fn = g_path & "fld03.zzz" Else fn = g_path & "fld03.xyz"
		finit = -222222.0#
		kfile = FreeFile()
		FileOpen(kfile, fn, OpenMode.Output)
		If ProcessValue = 3 Then
			PrintLine(kfile, kedit)
			PrintLine(kfile, ksum)
		Else
			PrintLine(kfile, fldfile)
			PrintLine(kfile, finit)
		End If
		PrintLine(kfile, zn1)
		PrintLine(kfile, zn2)
		PrintLine(kfile, kvar)
		For Each v As Object In values
			PrintLine(kfile, v)
		Next
		FileClose(kfile)
		frm.Close()
		If ProcessValue = 3 Then kk1 = 36 Else kk1 = 10
		FLD03(kk1, kk2)
		If ProcessValue = 3 Then frmeditorw.Show() Else FrmOutput.Show()
	End Sub

	''' <summary>
	''' Enter in a box of a step form: when its check passes, focus moves to the next box (by tab order).
	''' </summary>
	Sub StepEnter(ByVal frm As Form, ByVal box As TextBox, ByVal ok As Boolean)
		If ok Then frm.SelectNextControl(box, True, True, False, True)
	End Sub
End Module
