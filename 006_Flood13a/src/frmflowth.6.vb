Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The boxes are filled in a fixed cycle of outflow, volume and depth: Text8, Text9 and Text10,
	''' then Text11, Text12 and Text13, and so on up to Text29, which hands focus to Text30.
	''' </summary>
	Public WithEvents Text10 As System.Windows.Forms.TextBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Text12 As System.Windows.Forms.TextBox
	Public WithEvents Text13 As System.Windows.Forms.TextBox
	Public WithEvents Text14 As System.Windows.Forms.TextBox
	Public WithEvents Text15 As System.Windows.Forms.TextBox
	Public WithEvents Text16 As System.Windows.Forms.TextBox
	Public WithEvents Text17 As System.Windows.Forms.TextBox
	Public WithEvents Text18 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Text19 As System.Windows.Forms.TextBox
	Public WithEvents Text20 As System.Windows.Forms.TextBox
	Public WithEvents Text21 As System.Windows.Forms.TextBox
	Public WithEvents Text22 As System.Windows.Forms.TextBox
	Public WithEvents Text23 As System.Windows.Forms.TextBox
	Public WithEvents Text24 As System.Windows.Forms.TextBox
	Public WithEvents Text25 As System.Windows.Forms.TextBox
	Public WithEvents Text26 As System.Windows.Forms.TextBox
	Public WithEvents Text27 As System.Windows.Forms.TextBox
	Public WithEvents Text28 As System.Windows.Forms.TextBox
	Public WithEvents Text29 As System.Windows.Forms.TextBox
	Public WithEvents Text30 As System.Windows.Forms.TextBox
	
	''' <summary>
	''' This box holds outflow for stage 3. Only Enter triggers a check; every other key passes
	''' through unchanged, so bout(3) changes only when Enter is pressed on valid text.
	''' </summary>
	Private Sub text8_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text8.KeyPress
		' 13 is the carriage return the Enter key sends.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text8.Text is numeric.
			If Not IsNumeric(Text8.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text8.Text) <= 0 Or CDbl(Text8.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				' After the warning the box keeps its text and focus, so the user can correct the
				' value and press Enter again. Nothing is stored on a refusal.
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				' Stored only after both tests pass. Stage 3's entries are bout(3), bvol(3) and
				' bdepth(4).
				bout(3) = CDbl(Text8.Text)
				' Moving focus is what advances entry. The next box's floor, where it has one, is
				' the value stored just above or one stored earlier in the chain.
				Text9.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	'check for valid buffer volume
	Private Sub text9_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text9.KeyPress
		' This box holds volume for stage 3. It fills bvol(3) and its floor is bvol(2).
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text9.Text is numeric.
			If Not IsNumeric(Text9.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text9.Text) < bvol(2) Or CDbl(Text9.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				' The message shows the floor currently in force. For example, with bvol(2) = 150
				' it reads "[150 to 99999.]". Both this text and the CDbl parse follow the current
				' culture.
				MsgBox("Please enter basin volume in range [" & bvol(2) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(3) = CDbl(Text9.Text)
				Text10.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Depth boxes fill one index ahead of their row. Text10 follows bout(3) and bvol(3) but fills
	''' bdepth(4), with bdepth(3) as its floor. The same shift runs through the chain, ending with
	''' Text28 filling bdepth(10).
	''' </summary>
	Private Sub text10_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text10.Text is numeric.
			If Not IsNumeric(Text10.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text10.Text) < bdepth(3) Or CDbl(Text10.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				' The message quotes bdepth(3), the same floor the test above uses.
				MsgBox("Please enter basin depth in range [" & bdepth(3) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(4) = CDbl(Text10.Text)
				Text11.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	'interv 5
	Private Sub text11_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text11.KeyPress
		' This box holds outflow for stage 4 and fills bout(4). Its range is the same for every
		' outflow box: above 0, up to 99999.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text11.Text is numeric.
			If Not IsNumeric(Text11.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text11.Text) <= 0 Or CDbl(Text11.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(4) = CDbl(Text11.Text)
				Text12.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' This box holds volume for stage 4. It fills bvol(4) and its floor is bvol(3).
	''' </summary>
	Private Sub text12_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text12.Text is numeric.
			If Not IsNumeric(Text12.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text12.Text) < bvol(3) Or CDbl(Text12.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(3) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(4) = CDbl(Text12.Text)
				Text13.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	'interv 6
	Private Sub text13_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text13.KeyPress
		' This box fills bdepth(5) and its floor is bdepth(4).
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text13.Text is numeric.
			If Not IsNumeric(Text13.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text13.Text) < bdepth(4) Or CDbl(Text13.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(4) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(5) = CDbl(Text13.Text)
				Text14.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 5 and fills bout(5).
	''' </summary>
	Private Sub text14_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text14.Text is numeric.
			If Not IsNumeric(Text14.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text14.Text) <= 0 Or CDbl(Text14.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(5) = CDbl(Text14.Text)
				Text15.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds volume for stage 5. It fills bvol(5) and its floor is bvol(4).
	''' </summary>
	Private Sub text15_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text15.Text is numeric.
			If Not IsNumeric(Text15.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text15.Text) < bvol(4) Or CDbl(Text15.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(4) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(5) = CDbl(Text15.Text)
				Text16.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box fills bdepth(6) and its floor is bdepth(5).
	''' </summary>
	Private Sub text16_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text16.Text is numeric.
			If Not IsNumeric(Text16.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text16.Text) < bdepth(5) Or CDbl(Text16.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(5) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(6) = CDbl(Text16.Text)
				Text17.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 6 and fills bout(6).
	''' </summary>
	Private Sub text17_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text17.Text is numeric.
			If Not IsNumeric(Text17.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text17.Text) <= 0 Or CDbl(Text17.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(6) = CDbl(Text17.Text)
				Text18.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds volume for stage 6. It fills bvol(6) and its floor is bvol(5).
	''' </summary>
	Private Sub text18_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text18.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text18.Text is numeric.
			If Not IsNumeric(Text18.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text18.Text) < bvol(5) Or CDbl(Text18.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(5) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(6) = CDbl(Text18.Text)
				Text19.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box fills bdepth(7) and its floor is bdepth(6).
	''' </summary>
	Private Sub text19_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text19.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text19.Text is numeric.
			If Not IsNumeric(Text19.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text19.Text) < bdepth(6) Or CDbl(Text19.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(6) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(7) = CDbl(Text19.Text)
				Text20.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 7 and fills bout(7).
	''' </summary>
	Private Sub text20_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text20.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text20.Text is numeric.
			If Not IsNumeric(Text20.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text20.Text) <= 0 Or CDbl(Text20.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(7) = CDbl(Text20.Text)
				Text21.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds volume for stage 7. It fills bvol(7) and its floor is bvol(6).
	''' </summary>
	Private Sub text21_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text21.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text21.Text is numeric.
			If Not IsNumeric(Text21.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text21.Text) < bvol(6) Or CDbl(Text21.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(6) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(7) = CDbl(Text21.Text)
				Text22.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box fills bdepth(8) and its floor is bdepth(7).
	''' </summary>
	Private Sub text22_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text22.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text22.Text is numeric.
			If Not IsNumeric(Text22.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text22.Text) < bdepth(7) Or CDbl(Text22.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(7) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(8) = CDbl(Text22.Text)
				Text23.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 8 and fills bout(8).
	''' </summary>
	Private Sub text23_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text23.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text23.Text is numeric.
			If Not IsNumeric(Text23.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text23.Text) <= 0 Or CDbl(Text23.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(8) = CDbl(Text23.Text)
				Text24.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds volume for stage 8. It fills bvol(8) and its floor is bvol(7).
	''' </summary>
	Private Sub text24_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text24.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text24.Text is numeric.
			If Not IsNumeric(Text24.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text24.Text) < bvol(7) Or CDbl(Text24.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(7) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(8) = CDbl(Text24.Text)
				Text25.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box fills bdepth(9) and its floor is bdepth(8).
	''' </summary>
	Private Sub text25_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text25.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text25.Text is numeric.
			If Not IsNumeric(Text25.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text25.Text) < bdepth(8) Or CDbl(Text25.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(8) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(9) = CDbl(Text25.Text)
				Text26.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 9 and fills bout(9).
	''' </summary>
	Private Sub text26_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text26.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text26.Text is numeric.
			If Not IsNumeric(Text26.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text26.Text) <= 0 Or CDbl(Text26.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(9) = CDbl(Text26.Text)
				Text27.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds volume for stage 9. It fills bvol(9) and its floor is bvol(8).
	''' </summary>
	Private Sub text27_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text27.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text27.Text is numeric.
			If Not IsNumeric(Text27.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text27.Text) < bvol(8) Or CDbl(Text27.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(8) & " to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bvol(9) = CDbl(Text27.Text)
				Text28.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box fills bdepth(10) and its floor is bdepth(9).
	''' </summary>
	Private Sub text28_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text28.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text28.Text is numeric.
			If Not IsNumeric(Text28.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text28.Text) < bdepth(9) Or CDbl(Text28.Text) > 1000 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(9) & " to 1000.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bdepth(10) = CDbl(Text28.Text)
				Text29.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' This box holds outflow for stage 10 and fills bout(10), the last slot these handlers write.
	''' </summary>
	Private Sub text29_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text29.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		'   The user pressed ENTER.
		If KeyAscii = 13 Then
			
			'       Test whether Text29.Text is numeric.
			If Not IsNumeric(Text29.Text) Then
				Cancel = True  '       It is not a number.
			ElseIf CDbl(Text29.Text) <= 0 Or CDbl(Text29.Text) > 99999 Then 
				Cancel = True  '       It is outside the volume range.
			End If
			
			'       If needed, notify the user and cancel KeyPress.
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation, vbNullString)
			Else
				bout(10) = CDbl(Text29.Text)
				' This is the last step of the chain in this file: once bout(10) is stored, focus
				' moves to Text30.
				Text30.Focus()
			End If
		End If
		
		'   Return the KeyPress to the application.
		eventArgs.KeyChar = Chr(KeyAscii)
		
		'   Treat the key as handled if not returned.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
