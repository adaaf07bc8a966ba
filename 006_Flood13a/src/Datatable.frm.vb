' Edits the rainfall design storm coverage values of a routing table whose rows are held in shared
' arrays (upnode, dwnode, code, uarea, earea). On load the form reads a file name, a row count and
' the rows from fld03.zzz in g_path and then deletes that file. When ProcessValue is 3 it also
' shows up to 20 rows in fixed text boxes. Each coverage box's Validating handler writes its
' number into uarea for its row, so the array already holds the edits when Command1 writes every
' row to the file named in filexdt and returns to Frmedit. BacktoMainSt returns to FrmFlood
' without writing anything, and Command2 deletes two temporary files and ends the program.
Partial Friend Class frmdatable
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Leaves without saving: coverage values already accepted by the Validating handlers stay in
	''' uarea, but no file is written. The button reads Cancel unless ProcessValue is 3.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide
		kko = 0
		Me.Close
		FrmFlood.Show
	End Sub
	
	''' <summary>
	''' Saves only when at least one of the first 20 coverage values is positive. Otherwise it warns
	''' and writes nothing, so the file named by filexdt keeps whatever it held before. Either way
	''' it returns to Frmedit.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		'first, see if any depth-area values are filled in
		'if not then set Depth-Area table to empty
		nn = 0
		' Only rows 1 to 20 are counted because those are the rows the form shows. For example, if
		' all 20 uarea values are 0, nn stays 0 and the save is skipped.
		For i = 1 To 20
			If uarea(i) > 0 Then nn = nn + 1
		Next i
		
		'This value is never used though so no need to set it, but this process was inserted into other table files
		'so just leaving it in if needed in the future.
		dum = 0
		
		If nn > 0 Then
			'save any values that are filled in
			fname = filexdt
			fnum = FreeFile
			FileOpen(fnum, fname, OpenMode.Output)
			' The loop runs to nnxdt, not to 20, so rows past 20 that were read from the temp file
			' are written back unchanged. Each line holds 11 fields: index, upnode, dwnode, code,
			' uarea, earea and five zeros. That is the same per-row layout Load reads from
			' fld03.zzz, but without its file-name and count lines.
			For i = 1 To nnxdt
				
				PrintLine(fnum, i, upnode(i), dwnode(i), code(i), uarea(i), earea(i), dum, dum, dum, dum, dum)
				
			Next i
			FileClose((fnum))
		Else
			'need this so that a bunch of empty depth-area pairs are not saved in the input file
			
			MsgBox("Rainfall Depth-Area Factor Table is Empty!", MsgBoxStyle.Exclamation)
			
		End If
		
		Me.Hide
		Me.Dispose ' not Close: under Mono it validates every box first, with a message for a bad one
		Frmedit.Show
	End Sub
	
	''' <summary>
	''' Clears out the two temporary fld03 files before the whole program stops.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		'get rid of the temporary fld03 files
		
		fnum = FreeFile
		fname = g_path & "fld03.xyz"
		
		' Opening for Output creates the file if it is absent, so the Kill that follows always
		' finds a file to delete and does not raise a file-not-found error.
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose((fnum))
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld03.dna"
		
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose((fnum))
		Kill(fname)
		
		' Close followed by End stops the whole application at once, so no other form gets control
		' afterwards.
		Me.Close
		End
		
	End Sub

	Private Sub frmdatable_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim asize, jj As Short
		Dim dum As Double
		Dim fname As String
		Dim fnum, i As Short
		
		
		kauth = kautho(kkuh)
		
		If kauth = 0 Then
			LabelDemo.Visible = True
		End If
		
		' For any ProcessValue other than 3 the table boxes are left unfilled below, and the back
		' button is relabeled Cancel.
		If Not ProcessValue = 3 Then
			BacktoMainSt.Text = "Cancel"
		End If
		
		'load and save data files so cancel button works right
		
		'load previous data file, since data could have been entered for one subcatchment at this time but not complete routing to pond
		
		fname = g_path & "fld03.zzz"
		fnum = FreeFile
		' fld03.zzz must exist, because opening a missing file for Input raises an error. The file
		' holds the table file name, then the row count, then nnxdt rows of 11 values each.
		FileOpen(fnum, fname, OpenMode.Input)
		
		Input(fnum, filexdt)
		Input(fnum, nnxdt)
		For i = 1 To nnxdt
			' jj takes the stored row index and is thrown away; each row lands in the arrays by
			' its loop position instead.
			Input(fnum, jj)
			Input(fnum, upnode(i))
			Input(fnum, dwnode(i))
			Input(fnum, code(i))
			
			Input(fnum, uarea(i))
			Input(fnum, earea(i))
			' The five trailing values are read into dum and dropped, only to keep the reader
			' aligned with the start of the next row.
			Input(fnum, dum)
			Input(fnum, dum)
			Input(fnum, dum)
			Input(fnum, dum)
			Input(fnum, dum)
			
		Next i
		FileClose((fnum))
		' The temp file is deleted after this one read, so the form cannot be loaded again until
		' that file is written anew.
		Kill(fname)
		
		If ProcessValue = 3 Then
			
			' asize is the smaller of 20 and nnxdt. With nnxdt = 25 only rows 1 to 20 are shown;
			' with nnxdt = 3 only the first three rows' boxes are filled and the rest keep their
			' designer text.
			asize = 20
			If nnxdt < asize Then asize = nnxdt
			For i = 1 To asize
				dum = code(i)
				' Codes above 11 are shown divided by 10, and 11.1 and 11.2 are folded to 1.1 and
				' 1.2. So code 111 shows 1.1, 112 shows 1.2 and 103 shows 10.3, while 6 or 10 show
				' unchanged. The equality tests work because 111/10 and the literal 11.1 round to
				' the same Double.
				If dum > 11 Then
					dum = dum / 10
					If dum = 11.1 Then
						dum = 1.1
					End If
					If dum = 11.2 Then
						dum = 1.2
					End If
				End If
				' Each row index has its own fixed set of five boxes: up node, down node, code,
				' earea and uarea. The blocks below repeat this for rows 2 to 20 with different
				' box names, so any change to one row's logic must be made in all 20 blocks.
				If i = 1 Then
					Text2.Text = CStr(upnode(i))
					Text3.Text = CStr(dwnode(i))
					Text31.Text = CStr(dum)
					' When xdtopt is 666 the earea box is not filled.
					If xdtopt <> 666 Then
						Text32.Text = CStr(earea(i))
					End If
					' A coverage value of zero or less leaves the box's text untouched instead of
					' showing 0.
					If uarea(i) > 0 Then
						Text33.Text = CStr(uarea(i))
					End If
					' The test uses the raw code, not the converted display value. For codes 6, 10
					' and 103 the coverage box is hidden, so it cannot take focus, its Validating
					' handler never runs and uarea for that row keeps its loaded value.
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text33.Visible = False
					End If
				End If
				
				If i = 2 Then
					Text5.Text = CStr(upnode(i))
					Text6.Text = CStr(dwnode(i))
					Text34.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text35.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text36.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text36.Visible = False
					End If
				End If
				
				If i = 3 Then
					Text8.Text = CStr(upnode(i))
					Text9.Text = CStr(dwnode(i))
					Text37.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text38.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text39.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text39.Visible = False
					End If
				End If
				
				If i = 4 Then
					Text11.Text = CStr(upnode(i))
					Text12.Text = CStr(dwnode(i))
					Text40.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text41.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text42.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text42.Visible = False
					End If
				End If
				
				If i = 5 Then
					Text14.Text = CStr(upnode(i))
					Text15.Text = CStr(dwnode(i))
					Text43.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text44.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text45.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text45.Visible = False
					End If
				End If
				
				If i = 6 Then
					Text17.Text = CStr(upnode(i))
					Text18.Text = CStr(dwnode(i))
					Text46.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text47.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text48.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text48.Visible = False
					End If
				End If
				
				If i = 7 Then
					Text20.Text = CStr(upnode(i))
					Text21.Text = CStr(dwnode(i))
					Text49.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text50.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text51.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text51.Visible = False
					End If
				End If
				
				If i = 8 Then
					Text23.Text = CStr(upnode(i))
					Text24.Text = CStr(dwnode(i))
					Text52.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text53.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text54.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text54.Visible = False
					End If
				End If
				
				If i = 9 Then
					Text26.Text = CStr(upnode(i))
					Text27.Text = CStr(dwnode(i))
					Text55.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text56.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text57.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text57.Visible = False
					End If
				End If
				
				If i = 10 Then
					Text29.Text = CStr(upnode(i))
					Text30.Text = CStr(dwnode(i))
					Text58.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text59.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text60.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text60.Visible = False
					End If
				End If
				
				' Rows 11 to 20 use boxes from Text62 onward, which follow a different numbering
				' pattern than rows 1 to 10.
				If i = 11 Then
					Text62.Text = CStr(upnode(i))
					Text63.Text = CStr(dwnode(i))
					Text91.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text92.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text93.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text93.Visible = False
					End If
				End If
				
				If i = 12 Then
					Text65.Text = CStr(upnode(i))
					Text66.Text = CStr(dwnode(i))
					Text94.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text95.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text96.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text96.Visible = False
					End If
				End If
				
				If i = 13 Then
					Text68.Text = CStr(upnode(i))
					Text69.Text = CStr(dwnode(i))
					Text97.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text98.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text99.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text99.Visible = False
					End If
				End If
				
				If i = 14 Then
					Text71.Text = CStr(upnode(i))
					Text72.Text = CStr(dwnode(i))
					Text100.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text101.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text102.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text102.Visible = False
					End If
				End If
				
				If i = 15 Then
					Text74.Text = CStr(upnode(i))
					Text75.Text = CStr(dwnode(i))
					Text103.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text104.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text105.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text105.Visible = False
					End If
				End If
				
				If i = 16 Then
					Text77.Text = CStr(upnode(i))
					Text78.Text = CStr(dwnode(i))
					Text106.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text107.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text108.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text108.Visible = False
					End If
				End If
				
				If i = 17 Then
					Text80.Text = CStr(upnode(i))
					Text81.Text = CStr(dwnode(i))
					Text109.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text110.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text111.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text111.Visible = False
					End If
				End If
				
				If i = 18 Then
					Text83.Text = CStr(upnode(i))
					Text84.Text = CStr(dwnode(i))
					Text112.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text113.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text114.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text114.Visible = False
					End If
				End If
				
				If i = 19 Then
					Text86.Text = CStr(upnode(i))
					Text87.Text = CStr(dwnode(i))
					Text115.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text116.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text117.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text117.Visible = False
					End If
				End If
				
				If i = 20 Then
					Text89.Text = CStr(upnode(i))
					Text90.Text = CStr(dwnode(i))
					Text118.Text = CStr(dum)
					If xdtopt <> 666 Then
						Text119.Text = CStr(earea(i))
					End If
					If uarea(i) > 0 Then
						Text120.Text = CStr(uarea(i))
					End If
					If code(i) = 6 Or code(i) = 10 Or code(i) = 103 Then
						Text120.Visible = False
					End If
				End If
				
			Next i
			
		End If
		
	End Sub
	
	''' <summary>
	''' Runs when focus leaves Text33. Non-numeric or negative text is refused: the handler beeps,
	''' shows a message and keeps focus in the box. A valid value goes into uarea(1), which Command1
	''' later counts and saves. An empty box fails IsNumeric, so it cannot be left blank.
	''' </summary>
	Private Sub text33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		' IsNumeric is checked first so the CDbl below never receives text it cannot convert.
		If Not IsNumeric(Text33.Text) Then
			Cancel = True
		ElseIf CDbl(Text33.Text) < 0 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(1) = CDbl(Text33.Text)
			
		End If
		' Writing Cancel back to the event arguments is what actually blocks the focus change; the
		' local copy alone has no effect.
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Same check as for Text33, storing an accepted value into uarea(2).
	''' </summary>
	Private Sub text36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Text36.Text) Then
			Cancel = True
		ElseIf CDbl(Text36.Text) < 0 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(2) = CDbl(Text36.Text)
			
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Same as the other coverage boxes, except values above 99999 are also refused. For example,
	''' 100000 is rejected while 99999 is stored into uarea(3).
	''' </summary>
	Private Sub text39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text39.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Text39.Text) Then
			Cancel = True
		ElseIf CDbl(Text39.Text) < 0 Or CDbl(Text39.Text) > 99999 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(3) = CDbl(Text39.Text)
			
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Same check as for Text33, storing an accepted value into uarea(4).
	''' </summary>
	Private Sub text42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text42.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Text42.Text) Then
			Cancel = True
		ElseIf CDbl(Text42.Text) < 0 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(4) = CDbl(Text42.Text)
			
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Same check as for Text33, storing an accepted value into uarea(5).
	''' </summary>
	Private Sub text45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text45.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Text45.Text) Then
			Cancel = True
		ElseIf CDbl(Text45.Text) < 0 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(5) = CDbl(Text45.Text)
			
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Same check as for Text33, storing an accepted value into uarea(6).
	''' </summary>
	Private Sub text48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Text48.Text) Then
			Cancel = True
		ElseIf CDbl(Text48.Text) < 0 Then 
			Cancel = True
		End If
		
		
		
		If Cancel Then
			Beep()
			MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
		Else
			
			'enter data only if valid data
			uarea(6) = CDbl(Text48.Text)
			
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
End Class
