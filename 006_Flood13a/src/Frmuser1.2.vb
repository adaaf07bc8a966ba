' Edits rows 51 to 100 of the shared interval and flow table in Module1.useri and Module1.userf,
' saves the whole table with run settings to a text file, then starts the FLD03 calculation. Load
' fills the boxes from the table only when ProcessValue is 3. Each Validating handler checks one
' box and writes an accepted value straight into its slot, so the table is already current when
' Command1 saves it. Interval boxes must be above the value stored in the slot before them, which
' chains the rows into an increasing sequence that starts from useri(50). Command1 writes the
' file, disposes this form and frmuser, runs FLD03 and opens the editor or the output form.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Leaves for the main screen and resets kko to 0 first. Values that Validating has already
	''' accepted stay in useri and userf.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		Module1.kko = 0
		Me.Close()
		FrmFlood.Show()
		
	End Sub
	
	''' <summary>
	''' Goes back to the first page, frmuser. The table in Module1 keeps every value accepted on
	''' this page, so the first page sees them.
	''' </summary>
	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Hide()
		Me.Close()
		frmuser.Show()
	End Sub
	
	''' <summary>
	''' Saves the table and settings, then runs the calculation. The file layout depends on
	''' ProcessValue: with 3 the file ends in .zzz and starts with kedit and ksum; otherwise it ends
	''' in .xyz and starts with fldfile and finit. After those two lines both layouts are the same.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim j1 As Short
		Dim usernamef As String
		Dim xx As Double
		Dim ffl As Short
		Dim count As Short
		Module1.kvar = 10
		' xmm counts used rows: slot 1 always counts, and each later slot counts only if its
		' interval is positive. If useri(2) to useri(4) are positive and the rest are zero, xmm
		' ends at 4.
		Module1.xmm = 1
		For j1 = 2 To 100
			If Module1.useri(j1) > 0 Then Module1.xmm = Module1.xmm + 1
		Next j1
		If Module1.ProcessValue = 3 Then
			usernamef = Module1.g_Path & "fld03.zzz"
		Else
			usernamef = Module1.g_Path & "fld03.xyz"
		End If
		
		' finit is set to -222222 in both modes, but only the non-3 branch writes it.
		Module1.finit = -222222
		'*** open output file ***
		ffl = FreeFile
		' FreeFile supplies an unused file number. Output mode creates the file, or overwrites an
		' existing one.
		FileOpen(ffl, usernamef, OpenMode.Output)
		'*** save data to file ***
		If Module1.ProcessValue = 3 Then
			PrintLine(ffl, Module1.kedit)
			PrintLine(ffl, Module1.ksum)
		Else
			PrintLine(ffl, Module1.fldfile)
			PrintLine(ffl, Module1.finit)
		End If
		' After the two mode-specific lines come zn1, zn2, kvar and xmm, each on its own line.
		PrintLine(ffl, Module1.zn1)
		PrintLine(ffl, Module1.zn2)
		PrintLine(ffl, Module1.kvar)
		
		PrintLine(ffl, Module1.xmm)
		
		' All 100 pairs are written, interval then flow, including the zero rows past xmm. The
		' block therefore always has 200 lines whatever the count.
		For count = 1 To 100
			PrintLine(ffl, Module1.useri(count))
			PrintLine(ffl, Module1.userf(count))
		Next count
		Module1.time1 = 0
		' xmm indexes the last counted row. For example, if xmm is 4 and useri(4) is 120, time2 is
		' 12.
		count = Module1.xmm
		Module1.time2 = Module1.useri(count) * 0.1
		PrintLine(ffl, Module1.time1)
		PrintLine(ffl, Module1.time2)
		
		' Example: xna 2 and xarea 5000 give 2 + 0.5 = 2.5.
		xx = Module1.xna + Module1.xarea / 10000
		PrintLine(ffl, xx)
		
		'** close file **
		FileClose(ffl)
		frmuser.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
		' This form is disposed after the file is closed, so the write above is complete before
		' the form's controls go away.
		Dispose()
		'** calculate run **
		If Module1.ProcessValue = 3 Then
			' kk1 is 36 in mode 3 and 10 otherwise. It is passed to FLD03 together with kk2 as it
			' stands.
			kk1 = 36
		Else
			kk1 = 10
		End If
		' The calculation runs only after the file is closed and both input forms are disposed.
		' The form that opens next depends on the same ProcessValue test.
		FLD03(kk1, kk2)
		
		If Module1.ProcessValue = 3 Then
			frmeditorw.Show()
		Else
			FrmOutput.Show()
		End If
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' End stops the whole application straight after this form closes, so nothing is saved and
		' FLD03 does not run.
		Me.Close()
		End
	End Sub
	
	Private Sub frmuser1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' kauth is looked up from kautho using kkuh. When it is 0, the LabelDemo label is shown.
		Module1.kauth = Module1.kautho(Module1.kkuh)
		If Module1.kauth = 0 Then Me.LabelDemo.Visible = True
		' In modes other than 3, the main-screen button is relabelled Cancel. Its handler is
		' unchanged.
		If Not Module1.ProcessValue = 3 Then BacktoMainSt.Text = "Cancel"
		
		Dim j2 As Short
		Dim i As Short
		If Module1.ProcessValue = 3 Then
			' Only rows 51 to xmm are filled. If xmm is below 51 the loop does not run and every
			' box keeps its designer text. For example, xmm 53 fills the first three rows.
			j2 = Module1.xmm
			For i = 51 To j2
				' Each branch maps slot i to box row i - 50, so slot 51 goes to txtint1 and txtf1,
				' and slot 100 goes to txtint50 and txtf50.
				If i = 51 Then
					txtint1.Text = CStr(Module1.useri(i))
					txtf1.Text = CStr(Module1.userf(i))
				End If
				If i = 52 Then
					txtint2.Text = CStr(Module1.useri(i))
					txtf2.Text = CStr(Module1.userf(i))
				End If
				If i = 53 Then
					txtint3.Text = CStr(Module1.useri(i))
					txtf3.Text = CStr(Module1.userf(i))
				End If
				If i = 54 Then
					txtint4.Text = CStr(Module1.useri(i))
					txtf4.Text = CStr(Module1.userf(i))
				End If
				If i = 55 Then
					txtint5.Text = CStr(Module1.useri(i))
					txtf5.Text = CStr(Module1.userf(i))
				End If
				If i = 56 Then
					txtint6.Text = CStr(Module1.useri(i))
					txtf6.Text = CStr(Module1.userf(i))
				End If
				If i = 57 Then
					txtint7.Text = CStr(Module1.useri(i))
					txtf7.Text = CStr(Module1.userf(i))
				End If
				If i = 58 Then
					txtint8.Text = CStr(Module1.useri(i))
					txtf8.Text = CStr(Module1.userf(i))
				End If
				If i = 59 Then
					txtint9.Text = CStr(Module1.useri(i))
					txtf9.Text = CStr(Module1.userf(i))
				End If
				If i = 60 Then
					txtint10.Text = CStr(Module1.useri(i))
					txtf10.Text = CStr(Module1.userf(i))
				End If
				If i = 61 Then
					txtint11.Text = CStr(Module1.useri(i))
					txtf11.Text = CStr(Module1.userf(i))
				End If
				If i = 62 Then
					txtint12.Text = CStr(Module1.useri(i))
					txtf12.Text = CStr(Module1.userf(i))
				End If
				If i = 63 Then
					txtint13.Text = CStr(Module1.useri(i))
					txtf13.Text = CStr(Module1.userf(i))
				End If
				If i = 64 Then
					txtint14.Text = CStr(Module1.useri(i))
					Txtf14.Text = CStr(Module1.userf(i))
				End If
				If i = 65 Then
					txtint15.Text = CStr(Module1.useri(i))
					txtf15.Text = CStr(Module1.userf(i))
				End If
				If i = 66 Then
					txtint16.Text = CStr(Module1.useri(i))
					txtf16.Text = CStr(Module1.userf(i))
				End If
				If i = 67 Then
					txtint17.Text = CStr(Module1.useri(i))
					txtf17.Text = CStr(Module1.userf(i))
				End If
				If i = 68 Then
					txtint18.Text = CStr(Module1.useri(i))
					txtf18.Text = CStr(Module1.userf(i))
				End If
				
				If i = 69 Then
					txtint19.Text = CStr(Module1.useri(i))
					txtf19.Text = CStr(Module1.userf(i))
				End If
				If i = 70 Then
					txtint20.Text = CStr(Module1.useri(i))
					txtf20.Text = CStr(Module1.userf(i))
				End If
				If i = 71 Then
					txtint21.Text = CStr(Module1.useri(i))
					txtf21.Text = CStr(Module1.userf(i))
				End If
				If i = 72 Then
					txtint22.Text = CStr(Module1.useri(i))
					txtf22.Text = CStr(Module1.userf(i))
				End If
				
				If i = 73 Then
					txtint23.Text = CStr(Module1.useri(i))
					txtf23.Text = CStr(Module1.userf(i))
				End If
				If i = 74 Then
					txtint24.Text = CStr(Module1.useri(i))
					txtf24.Text = CStr(Module1.userf(i))
				End If
				If i = 75 Then
					txtint25.Text = CStr(Module1.useri(i))
					txtf25.Text = CStr(Module1.userf(i))
				End If
				If i = 76 Then
					txtint26.Text = CStr(Module1.useri(i))
					txtf26.Text = CStr(Module1.userf(i))
				End If
				If i = 77 Then
					txtint27.Text = CStr(Module1.useri(i))
					txtf27.Text = CStr(Module1.userf(i))
				End If
				If i = 78 Then
					txtint28.Text = CStr(Module1.useri(i))
					txtf28.Text = CStr(Module1.userf(i))
				End If
				If i = 79 Then
					txtint29.Text = CStr(Module1.useri(i))
					txtf29.Text = CStr(Module1.userf(i))
				End If
				If i = 80 Then
					txtint30.Text = CStr(Module1.useri(i))
					txtf30.Text = CStr(Module1.userf(i))
				End If
				If i = 81 Then
					txtint31.Text = CStr(Module1.useri(i))
					txtf31.Text = CStr(Module1.userf(i))
				End If
				If i = 82 Then
					txtint32.Text = CStr(Module1.useri(i))
					txtf32.Text = CStr(Module1.userf(i))
				End If
				If i = 83 Then
					txtint33.Text = CStr(Module1.useri(i))
					txtf33.Text = CStr(Module1.userf(i))
				End If
				If i = 84 Then
					txtint34.Text = CStr(Module1.useri(i))
					txtf34.Text = CStr(Module1.userf(i))
				End If
				If i = 85 Then
					txtint35.Text = CStr(Module1.useri(i))
					txtf35.Text = CStr(Module1.userf(i))
				End If
				If i = 86 Then
					txtint36.Text = CStr(Module1.useri(i))
					txtf36.Text = CStr(Module1.userf(i))
				End If
				If i = 87 Then
					txtint37.Text = CStr(Module1.useri(i))
					txtf37.Text = CStr(Module1.userf(i))
				End If
				If i = 88 Then
					txtint38.Text = CStr(Module1.useri(i))
					txtf38.Text = CStr(Module1.userf(i))
				End If
				If i = 89 Then
					txtint39.Text = CStr(Module1.useri(i))
					txtf39.Text = CStr(Module1.userf(i))
				End If
				If i = 90 Then
					txtint40.Text = CStr(Module1.useri(i))
					txtf40.Text = CStr(Module1.userf(i))
				End If
				If i = 91 Then
					txtint41.Text = CStr(Module1.useri(i))
					txtf41.Text = CStr(Module1.userf(i))
				End If
				If i = 92 Then
					txtint42.Text = CStr(Module1.useri(i))
					txtf42.Text = CStr(Module1.userf(i))
				End If
				If i = 93 Then
					txtint43.Text = CStr(Module1.useri(i))
					txtf43.Text = CStr(Module1.userf(i))
				End If
				If i = 94 Then
					txtint44.Text = CStr(Module1.useri(i))
					txtf44.Text = CStr(Module1.userf(i))
				End If
				If i = 95 Then
					txtint45.Text = CStr(Module1.useri(i))
					txtf45.Text = CStr(Module1.userf(i))
				End If
				If i = 96 Then
					txtint46.Text = CStr(Module1.useri(i))
					txtf46.Text = CStr(Module1.userf(i))
				End If
				If i = 97 Then
					txtint47.Text = CStr(Module1.useri(i))
					txtf47.Text = CStr(Module1.userf(i))
				End If
				If i = 98 Then
					txtint48.Text = CStr(Module1.useri(i))
					txtf48.Text = CStr(Module1.userf(i))
				End If
				If i = 99 Then
					txtint49.Text = CStr(Module1.useri(i))
					txtf49.Text = CStr(Module1.userf(i))
				End If
				If i = 100 Then
					txtint50.Text = CStr(Module1.useri(i))
					txtf50.Text = CStr(Module1.userf(i))
				End If
				
			Next i
		End If
	End Sub
	
	''' <summary>
	''' Interval rule: the text must be numeric, greater than the value stored in the previous slot,
	''' and at most 440. Setting Cancel keeps focus in the box until the value passes.
	''' </summary>
	Private Sub Txtint1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' The lower bound comes from useri(50), the last slot of the first page, and not from any
		' text box. nn is overwritten on each check.
		nn = Module1.useri(50)
		If Not IsNumeric(txtint1.Text) Then
			Cancel = True
		ElseIf CDbl(txtint1.Text) <= nn Or CDbl(txtint1.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			' nn is raised by one only for the message, so a stored 30 reads "[31 to 440]".
			' Because the test is <= nn, 30 itself is rejected.
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' The slot changes only on a valid entry. A rejected box leaves the old value, which
			' the next row's check then uses.
			Module1.useri(51) = CDbl(txtint1.Text)
		End If
		' Cancel started from eventArgs.Cancel. If that was already true, the message appears even
		' for a valid number, and nothing is stored.
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Flow rule: the text must be numeric and within 0 to 99999 inclusive. A valid value goes
	''' straight into userf(51).
	''' </summary>
	Private Sub txtf1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf1.Text) Then
			Cancel = True
		ElseIf CDbl(txtf1.Text) < 0 Or CDbl(txtf1.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			Module1.userf(51) = CDbl(txtf1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 2 checks against the stored useri(51), not the text in txtint1. An unvalidated edit in
	''' row 1 therefore does not move this bound.
	''' </summary>
	Private Sub Txtint2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = Module1.useri(51)
		If Not IsNumeric(txtint2.Text) Then
			Cancel = True
		ElseIf CDbl(txtint2.Text) <= nn Or CDbl(txtint2.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			Module1.useri(52) = CDbl(txtint2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtf2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf2.Text) Then
			Cancel = True
		ElseIf CDbl(txtf2.Text) < 0 Or CDbl(txtf2.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			Module1.userf(52) = CDbl(txtf2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same rule for row 3, with its bound taken from useri(52).
	''' </summary>
	Private Sub Txtint3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		nn = Module1.useri(52)
		If Not IsNumeric(txtint3.Text) Then
			Cancel = True
		ElseIf CDbl(txtint3.Text) <= nn Or CDbl(txtint3.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			Module1.useri(53) = CDbl(txtint3.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same flow range check, storing into userf(53).
	''' </summary>
	Private Sub txtf3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf3.Text) Then
			Cancel = True
		ElseIf CDbl(txtf3.Text) < 0 Or CDbl(txtf3.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			Module1.userf(53) = CDbl(txtf3.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same rule for row 4, bounded by useri(53). On a valid entry it stores into useri(54).
	''' </summary>
	Private Sub Txtint4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = Module1.useri(53)
		If Not IsNumeric(txtint4.Text) Then
			Cancel = True
		ElseIf CDbl(txtint4.Text) <= nn Or CDbl(txtint4.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			Module1.useri(54) = CDbl(txtint4.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtf4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf4.Text) Then
			Cancel = True
		ElseIf CDbl(txtf4.Text) < 0 Or CDbl(txtf4.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			Module1.userf(54) = CDbl(txtf4.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same rule for row 5, bounded by useri(54). This chain continues until each row's bound is
	''' the slot just before it.
	''' </summary>
	Private Sub Txtint5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint5.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = Module1.useri(54)
		If Not IsNumeric(txtint5.Text) Then
			Cancel = True
		ElseIf CDbl(txtint5.Text) <= nn Or CDbl(txtint5.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			Module1.useri(55) = CDbl(txtint5.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same flow range check, storing into userf(55) on a valid entry.
	''' </summary>
	Private Sub txtf5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf5.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf5.Text) Then
			Cancel = True
		ElseIf CDbl(txtf5.Text) < 0 Or CDbl(txtf5.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			Module1.userf(55) = CDbl(txtf5.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
