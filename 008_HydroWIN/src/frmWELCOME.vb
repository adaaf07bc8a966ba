' Takes a two-letter study ID, one letter per text box, confirms it with the user, and sets up
' that study's files before opening the simulation settings form; Command2 opens the options menu
' instead. The key handlers store each upper-cased letter in the shared x1 and x2, and a valid
' second letter runs the same confirmation routine as Command1. That routine checks XXLIST.TXT for
' the ID, writes the study's button-state files and status files, and updates XXLIST2.TXT for a
' confirmed duplicate. XX and place must be set before the helpers run, because the helpers build
' file names from XX and NewListB reads place.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms
Friend Class frmWELCOME
	Inherits System.Windows.Forms.Form
	
	'THIS FORM PRESENTS THE STARTUP MESSAGE TO THE USER AND ALLOWS SELECTION
	'OF A NEW PROJECT FILE (BUT NOT A NEW OPTIONS FILE, WHICH REQUIRES ITS
	'OWN FORM FOR A FILE BROWSE DIALOGUE BOX).
	
    Const copyright As String = "Copyright (c) 1996-2013 Example Company.   All Rights Reserved"
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim response As Object
		Dim message, title As Object
        Dim style As Object
		Dim dummy As String
		Dim fDNum As Integer
		Dim i, fileNo As Integer
		Dim fName As String
		Dim XXLIST As String
		Dim STUDYNAME As New VB6.FixedLengthString(2)
		fileNo = 0
		dummy = ""
		fDNum = 0
		i = 0
		fName = ""
		XXLIST = ""
		title = "Study Name ID"
		' The ID comes from x1 and x2, which the key handlers fill, not from the text boxes.
		message = "You have selected " & x1 & x2
		message = message & ".  Is this okay?"
		style = MsgBoxStyle.OkCancel + MsgBoxStyle.Information
		response = MsgBox(message, CInt(style), title)
		' A return value of 2 is Cancel; the boxes are cleared so both letters can be typed again.
		If response = 2 Then
			Text1.Text = "" : Text2.Text = ""
			Text1.Focus()
		Else
			
			
			'check to see if this study is already present in xxlist.txt.
			'if it is, warn the user that answering yes will overwrite
			'the original study in the options file
			
			XX = x1 & x2
			fDNum = FreeFile
			XXLIST = rensaviaPath & "XXLIST.TXT"
			' A missing list is created holding only a count of 0, so the read below always finds
			' a count on its first line.
			If fileexists(XXLIST) <> 1 Then
				FileOpen(fDNum, XXLIST, OpenMode.Output, OpenAccess.Write)
				PrintLine(fDNum, 0)
				FileClose(fDNum)
			End If
			
			fDNum = FreeFile
			FileOpen(fDNum, XXLIST, OpenMode.Input, OpenAccess.Read)
			' The first line of XXLIST.TXT is the number of entries, and each entry after it
			' starts with a two-letter ID.
			dummy = LineInput(fDNum)
			HowMany = CInt(dummy)
			For i = 1 To HowMany
				dummy = LineInput(fDNum)
				' Assigning to the two-character fixed string keeps only the ID prefix, so the
				' rest of the line does not affect the match.
				STUDYNAME.Value = Mid(dummy, 1, 2)
				If XX = STUDYNAME.Value Then
					title = "Study Name ID"
					message = "Warning!  This is a Duplicate Study ID. "
					message = message & " If You Proceed, the Old Study Will be Overwritten. "
					message = message & " Do You Wish to Proceed? "
					style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
					response = MsgBox(message, CInt(style), title)
					If response = 2 Then
						Dupe = 0
						' Cancel keeps the old study: nothing is written, and a new ID can be typed.
						FileClose(fDNum)
						Text1.Text = "" : Text2.Text = ""
						Text1.Focus()
						Exit Sub
					Else
						' OK keeps scanning and goes on to rebuild the study's files below.
						Dupe = 1
					End If
				End If
			Next i
			FileClose(fDNum)
			' Both helpers use XX in their file names, so it must be assigned first.
			MakeCREA()
			MakeMAIN()
			place = 0 'this sets the ABANDONED flag for the study id

			fileNo = FreeFile
			fName = rensaviaPath & "STATUS.TXT"
			FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
			PrintLine(fileNo, XX)
			PrintLine(fileNo, place)
			FileClose(fileNo)
			
			' NewListB runs while place is still 0, so the list entry it writes reads ABANDONED,
			' while the per-study status file written after it gets 2.
			If Dupe = 1 Then
				NewListB()
				place = 2 'this sets the baseline adopted flag for the study id

                fileNo = FreeFile
                fName = rensaviaPath & XX & "STATUS.TXT"
                FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)

                PrintLine(fileNo, XX)
                PrintLine(fileNo, place)
                FileClose(fileNo)
			End If
			OptMode = 2

            'Mouse Wait
            MouseWait()

            'Display Simulation Settings Menu

            frmSIMS.Show()

            'Unload the welcome screen
            Me.Close()
        End If
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		' The value 21 is passed to the options menu through the shared OptMode.
		OptMode = 21
        frmOPTMENU.Show()
        Me.Close()
	End Sub
	
	Private Sub welcome_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'center form
		Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
		
	End Sub
	
	''' <summary>
	''' Resets every Button entry to 1 and every DButton entry to 0, and writes each array, one
	''' value per line, to the study's CREAZZ and AERCZZ files. The loops start at 1, so element 0
	''' is neither reset nor saved.
	''' </summary>
	Private Sub MakeCREA()
		Dim fileNo As Integer
		Dim fName As String
		Dim i As Integer
		
		fName = ""
		fileNo = 0
		i = 0
		
		For i = 1 To Button.GetUpperBound(0)
			Button(i) = 1
		Next i
		fileNo = FreeFile
		fName = rensaviaPath & XX & "CREAZZ.TXT"
		FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
		For i = 1 To Button.GetUpperBound(0)
			PrintLine(fileNo, Button(i))
		Next i
		FileClose(fileNo)
		For i = 1 To DButton.GetUpperBound(0)
			DButton(i) = 0
		Next i
		fileNo = FreeFile
		fName = rensaviaPath & XX & "AERCZZ.TXT"
		FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
		For i = 1 To DButton.GetUpperBound(0)
			PrintLine(fileNo, DButton(i))
		Next i
		FileClose(fileNo)
	End Sub
	
	''' <summary>
	''' Does the same reset as MakeCREA, but saves to the study's MAINZZ and NIAMZZ files.
	''' </summary>
	Private Sub MakeMAIN()
		Dim fileNo As Integer
		Dim fName As String
		Dim i As Integer
		
		fName = ""
		fileNo = 0
		i = 0
		
		For i = 1 To Button.GetUpperBound(0)
			Button(i) = 1
		Next i
		fileNo = FreeFile
		fName = rensaviaPath & XX & "MAINZZ.TXT"
		FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
		For i = 1 To Button.GetUpperBound(0)
			PrintLine(fileNo, Button(i))
		Next i
		FileClose(fileNo)
		For i = 1 To Button.GetUpperBound(0)
			DButton(i) = 0
		Next i
		fileNo = FreeFile
		fName = rensaviaPath & XX & "NIAMZZ.TXT"
		FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
		For i = 1 To DButton.GetUpperBound(0)
			PrintLine(fileNo, DButton(i))
		Next i
		FileClose(fileNo)
	End Sub
	
	''' <summary>
	''' Rewrites XXLIST2.TXT, which holds a count line followed by one status line per study,
	''' setting the line for XX from place.
	''' </summary>
	Private Sub NewListB()
		
		Dim fileNo As Integer
		Dim fName, dummy As String
		Dim i As Integer
		Dim Gtwo As Integer
		Dim STUDYNAME As New VB6.FixedLengthString(2)
		Dim BString() As String
		
		i = 0
		fName = ""
		fileNo = 0
		Gtwo = 0
		
		fileNo = FreeFile
		fName = rensaviaPath & "XXLIST2.TXT"
		If fileexists(fName) <> 1 Then
			FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
			PrintLine(fileNo, 0)
			FileClose(fileNo)
			' A new handle is needed because the file was closed after it was created.
			fileNo = FreeFile
		End If
		FileOpen(fileNo, fName, OpenMode.Input, OpenAccess.Read)
		dummy = LineInput(fileNo)
		HowManyB = CInt(dummy)
		' Entries are stored from index 0, so the spare top slot stays empty unless an entry is
		' appended.
		ReDim BString(HowManyB)
		For i = 1 To HowManyB
			dummy = LineInput(fileNo)
			BString(i - 1) = dummy
			STUDYNAME.Value = dummy
			' If the ID appears more than once, the last match wins, and locatorB is 1-based.
			If XX = STUDYNAME.Value Then
				locatorB = i
				Gtwo = 1
			End If
		Next i
		
		' An ID that is not found is appended. For example, with a count of 2 and XX = "EF", the
		' count becomes 3 and entry index 2 gets "EF ........ABANDONED".
		If Gtwo = 0 Then
			HowManyB = HowManyB + 1
			locatorB = HowManyB
            ReDim Preserve BString(HowManyB)
		End If
		If place = 0 Then
			dummy = XX & " ........ABANDONED"
			BString(locatorB - 1) = dummy
		ElseIf place = 2 Then 
			dummy = XX & " ........BASELINE ADOPTED"
			BString(locatorB - 1) = dummy
		End If
		FileClose(fileNo)
		fileNo = FreeFile
		' The whole file is rewritten, count first, from the array.
		FileOpen(fileNo, fName, OpenMode.Output, OpenAccess.Write)
		PrintLine(fileNo, HowManyB)
		For i = 1 To HowManyB
			PrintLine(fileNo, BString(i - 1))
		Next i
		FileClose(fileNo)

	End Sub
	
	''' <summary>
	''' Letters A–Z and a–z are accepted. Backspace is let through, while any other key calls
	''' Message6 and keeps focus here. x1 is set from the key whatever its value.
	''' </summary>
	Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
		Dim Y As Char
		Dim bool As Integer
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		bool = 0
		If KeyAscii < 65 Then
			If KeyAscii <> 8 Then
				bool = 1
				Call Message6()
			End If
		ElseIf KeyAscii > 90 Then 
			If KeyAscii < 97 Then
				Call Message6()
				bool = 1
			End If
			If KeyAscii > 122 Then
				Call Message6()
				bool = 1
			End If
		Else
			bool = 0
		End If
		Y = Chr(KeyAscii)
		' For example, 'q' (113) becomes 'Q' (81), so x1 is "Q".
		KeyAscii = Asc(UCase(Y))
		x1 = UCase(Y)
		If KeyAscii = 8 Then
			bool = 1
		End If
		If bool = 1 Then
			Text1.Focus()
		Else
			Text2.Focus()
		End If
		bool = 0
		' The box is emptied before the key is applied, so it only ever shows the last upper-cased
		' letter.
		Text1.Text = ""
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Filters keys like Text1_KeyPress but stores into x2. A valid letter runs the confirmation at
	''' once, so no button press is needed.
	''' </summary>
	Private Sub Text2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
		Dim Y As Char
		Dim bool As Integer
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		bool = 0
		If KeyAscii < 65 Then
			If KeyAscii <> 8 Then
				Call Message6()
				bool = 1
			End If
		ElseIf KeyAscii > 90 Then 
			If KeyAscii < 97 Then
				Call Message6()
				bool = 1
			End If
			If KeyAscii > 122 Then
				Call Message6()
				bool = 1
			End If
		Else
			bool = 0
		End If
		Y = Chr(KeyAscii)
		KeyAscii = Asc(UCase(Y))
		x2 = UCase(Y)
		If KeyAscii = 8 Then
			bool = 1
		End If
		If bool = 1 Then
			Text2.Focus()
			' A rejected key or backspace clears the box so the second letter can be typed again.
			Text2.Text = ""
		Else
			Call Command1_Click(Command1, New System.EventArgs())
		End If
		bool = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
