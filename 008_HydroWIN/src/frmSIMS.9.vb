' These routines write small fixed-layout text files under rensaviaPath, keep the code list
' XXLIST.TXT and the per-code status files in step with each other, record how many of 23 step
' buttons are done, and load the step button bitmaps. They share form state rather than taking
' parameters: XX is the current two-character code and place is its stage, read by NewList and
' NewStatus. HowMany, Locator and Dupe are set by the list routines, and WhereItsAt with DButton
' drive the button-save routines. Set XX and place before calling NewList or NewStatus, because
' both read them as they stand.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Output mode truncates AESCOM2.DAT, in the rensaviaPath plus ratscxPath folder, and leaves it
	''' holding the single line "0".
	''' </summary>
	Private Sub MakeAESCOM2()
		'AESCOM2.vb, MakeAESCOM2 Sub
		Dim RENSAVIAName As String
		Dim FF As Integer
		RENSAVIAName = ""
		FF = 0
		FF = FreeFile
		
		RENSAVIAName = rensaviaPath & ratscxPath & "AESCOM2.DAT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output)
		PrintLine(FF, "0")
		FileClose(FF)
	End Sub
	
	
	
	'AESPRO.vb, MakeAESPRO
	Private Sub MakeAESPRO()
		Dim RENSAVIAName As String
		Dim FF As Integer
		Dim INLINE As String
		Dim ResetLine As String
		Dim n As Integer
		n = 0
		RENSAVIAName = ""
		FF = 0
		' AESPRO.DAT is rebuilt from scratch: x1 and x2 go on the first two lines, then thirty
		' lines are each printed from a tab character and this reset value.
		ResetLine = "00000.00000"
		FF = FreeFile
		
		RENSAVIAName = rensaviaPath & "AESPRO.DAT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output)
		PrintLine(FF, x1)
		PrintLine(FF, x2)
		For n = 1 To 30
			PrintLine(FF, Chr(9), ResetLine)
		Next n
		FileClose(FF)
	End Sub
	
	
	''' <summary>
	''' XXLIST.TXT holds a count line followed by that many entries, each starting with a
	''' two-character code. This finds the entry for XX or appends a new one, rewrites it to
	''' describe place, and writes the whole file back.
	''' </summary>
	Private Sub NewList()
		Dim RENSAVIAName As String
		Dim FF As Integer
		Dim J As Integer
		J = 0
		RENSAVIAName = ""
		FF = 0
		Dim LISTY() As String
		Dim ByLine As String
		ByLine = ""
		' A fixed length of 2 means assigning a longer string keeps only its first two characters,
		' so the entry "AB ........ABANDONED" yields "AB".
		Dim HOLD2 As New VB6.FixedLengthString(2)
		Dupe = 0
		FF = FreeFile
		RENSAVIAName = rensaviaPath & "XXLIST.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Input, OpenAccess.Read)
		ByLine = LineInput(FF)
		HowMany = CInt(ByLine) 'how many
		' ReDim with HowMany gives indices 0 to HowMany, one slot more than the file holds. For
		' example, a count of 3 gives slots 0 to 3, so an appended fourth entry fits at index 3
		' without another ReDim.
		ReDim LISTY(HowMany)
		For J = 1 To HowMany
			ByLine = LineInput(FF)
			LISTY(J - 1) = ByLine
			HOLD2.Value = Mid(ByLine, 1, 2) 'this extracts XX
			' The loop does not stop at a match, so if a code appears twice, Locator ends on the
			' later entry.
			If XX = HOLD2.Value Then
				Locator = J
				Dupe = 1
			End If
		Next J
		' When there is no match, the count grows by one and Locator points at the new last entry.
		If Dupe = 0 Then
			HowMany = HowMany + 1
			Locator = HowMany
		End If
		
		'2/06 this next bit is just porky fat.......
		If place = 0 Then
			' place values 0 to 4 each map to a status text. For any other value, ByLine still
			' holds the last line read, or the count line when the list was empty, and that text
			' is stored at Locator.
			ByLine = XX & " ........ABANDONED"
		ElseIf place = 1 Then 
			ByLine = XX & " ........CREATION MODE Under Construction"
		ElseIf place = 2 Then 
			ByLine = XX & " ........CREATION MODE Completed"
		ElseIf place = 3 Then 
			ByLine = XX & " ........MAINTENANCE MODE Under Construction"
		ElseIf place = 4 Then 
			ByLine = XX & " ........MAINTENANCE MODE Completed"
		End If
		' Locator counts from 1 while LISTY counts from 0.
		LISTY(Locator - 1) = ByLine
		FileClose(FF)
		' The input handle is closed first, so the same path can be reopened for Output, which
		' truncates it before the rewrite.
		FF = FreeFile
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		' The count comes first so the next reader knows how many entries follow.
		PrintLine(FF, HowMany)
		For J = 1 To HowMany
			PrintLine(FF, LISTY(J - 1))
		Next J
		FileClose(FF)
	End Sub
	
	
	
	
	''' <summary>
	''' The same two lines, code then place, go to a shared STATUS.TXT and to a per-code file. For
	''' XX "AB" that file is ABSTATUS.TXT, the layout ResetList reads back.
	''' </summary>
	Private Sub NewStatus()
		Dim RENSAVIAName As String
		Dim FF As Integer
		RENSAVIAName = ""
		FF = 0
		FF = FreeFile
		
		RENSAVIAName = rensaviaPath & "STATUS.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		PrintLine(FF, XX)
		PrintLine(FF, place)
		FileClose(FF)
		FF = FreeFile
		
		RENSAVIAName = rensaviaPath & XX & "STATUS.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		PrintLine(FF, XX)
		PrintLine(FF, place)
		FileClose(FF)
	End Sub
	
	''' <summary>
	''' IdeasMode 0 saves the AERC file and 1 saves the NIAM file; any other mode saves nothing.
	''' </summary>
	Private Sub PenPal()
		If IdeasMode = 0 Then
			SaveAERC()
		ElseIf IdeasMode = 1 Then 
			SaveNIAM()
		End If
	End Sub
	
	
	
	''' <summary>
	''' Every listed code whose status file holds place 4 is set back to 2. Both its status file and
	''' its list text are changed, then XXLIST.TXT is rewritten. XX and place serve as scratch
	''' inside the loop.
	''' </summary>
	Private Sub ResetList()
		Dim StatusName As String = ""
		Dim RENSAVIAName As String
		Dim FF As Integer
		Dim GF As Integer
		Dim I As Integer
		I = 0
		RENSAVIAName = ""
		FF = 0
		Dim LISTY() As String
		Dim ByLine As String
		ByLine = ""
		Dim HOLD2, HOLD3 As New VB6.FixedLengthString(2)
		' XX is overwritten for each entry, so it is saved here and restored at the end.
		HOLD3.Value = XX 'Holds user alphabet .....
		Dupe = 0
		FF = FreeFile
		RENSAVIAName = rensaviaPath & "XXLIST.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Input, OpenAccess.Read)
		ByLine = LineInput(FF)
		HowMany = CInt(ByLine) 'how many
		ReDim LISTY(HowMany)
		For I = 1 To HowMany
			ByLine = LineInput(FF)
			LISTY(I - 1) = ByLine
		Next I
		FileClose(FF)
		For I = 1 To HowMany
			' Only the first two characters of the entry survive in HOLD2, so they name its status
			' file. Every listed code needs an existing status file, or opening it raises an error
			' before XXLIST.TXT is rewritten.
			HOLD2.Value = LISTY(I - 1) 'This extracts XX
			GF = FreeFile
			StatusName = rensaviaPath & HOLD2.Value & "STATUS.TXT"
			FileOpen(GF, StatusName, OpenMode.Input, OpenAccess.Read)
			XX = Mid(LineInput(GF), 1, 2)
			ByLine = LineInput(GF)
			place = CInt(ByLine)
			FileClose(GF)
			' Entries at place 4 drop to 2 and get the BASELINE ADOPTED text. Others keep their
			' list text, and Locator ends at the last entry reset.
			If place = 4 Then
				place = 2
				GF = FreeFile
				FileOpen(GF, StatusName, OpenMode.Output, OpenAccess.Write) 'Makes new Status.txt
				PrintLine(GF, XX)
				PrintLine(GF, place)
				FileClose(GF)
				Locator = I
				ByLine = XX & " ........BASELINE ADOPTED"
				LISTY(I - 1) = ByLine
			Else
				FileClose(GF)
			End If
		Next I
		FF = FreeFile
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		PrintLine(FF, HowMany)
		For I = 1 To HowMany
			PrintLine(FF, LISTY(I - 1))
		Next I
		FileClose(FF)
		' Only XX is restored; place keeps the value read from the last status file.
		XX = HOLD3.Value
	End Sub
	
	
	''' <summary>
	''' Buttons 1 to WhereItsAt are marked 1 and the rest up to 23 are marked 0, then all 23 flags
	''' are written one per line. With WhereItsAt 5 the file holds five 1s then eighteen 0s. With 0,
	''' all 23 lines are 0.
	''' </summary>
	Private Sub SaveAERC()
		Dim RENSAVIAName As String
		Dim I As Integer
		Dim FF As Integer 'file handle to assign an MSDOS file
		Dim n As Integer
		Dim HoldVar As Integer
		Dim HoldVar2 As Integer
		Dim HoldVar3 As Integer
		I = 0
		RENSAVIAName = ""
		FF = 0
		HoldVar2 = 0
		HoldVar3 = 0
		'IF INSIDE CHEAT LOOP then this is going to end up making all kinds of sloppy data locked in...........for n = 1 to wwhere its at
		For HoldVar2 = 1 To WhereItsAt
			DButton(HoldVar2) = 1
		Next HoldVar2
		' Entries above WhereItsAt are cleared explicitly so flags left from an earlier, longer
		' run are not saved.
		If WhereItsAt < 23 Then
			For HoldVar = WhereItsAt + 1 To 23
				DButton(HoldVar) = 0
			Next HoldVar
		End If
		FF = FreeFile
		RENSAVIAName = rensaviaPath & XX & "AERCZZ.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		
		For n = 1 To 23
			PrintLine(FF, DButton(n))
		Next n
		FileClose(FF)
	End Sub
	
	
	
	''' <summary>
	''' Follows the same steps as SaveAERC but writes NIAMZZ.TXT, so changes to one belong in the
	''' other.
	''' </summary>
	Private Sub SaveNIAM()
		Dim RENSAVIAName As String
		Dim I As Integer
		Dim FF As Integer 'file handle to assign an MSDOS file
		Dim n As Integer
		Dim HoldVar As Integer
		Dim HoldVar2 As Integer
		Dim HoldVar3 As Integer
		I = 0
		RENSAVIAName = ""
		FF = 0
		HoldVar2 = 0
		HoldVar3 = 0
		For HoldVar2 = 1 To WhereItsAt
			DButton(HoldVar2) = 1
		Next HoldVar2
		If WhereItsAt < 23 Then
			For HoldVar = WhereItsAt + 1 To 23
				DButton(HoldVar) = 0
			Next HoldVar
		End If
		FF = FreeFile
		RENSAVIAName = rensaviaPath & XX & "NIAMZZ.TXT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output, OpenAccess.Write)
		For n = 1 To 23
			PrintLine(FF, DButton(n))
		Next n
		FileClose(FF)
	End Sub
	
	''' <summary>
	''' Mode 7 skips the enable step but does not disable the button, so it keeps whatever state it
	''' already had. The Replace call turns the backslashes into the platform's directory separator.
	''' </summary>
	Private Sub step01()
		If IdeasMode <> 7 Then
			cmdButton01.Enabled = True
		End If
		If IdeasMode = 1 Then
			' Image.FromFile raises an error if the bitmap is missing under rensaviaPath, and it holds
			' the file open while the image is in use.
			cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step01a.bmp", "\", IO.Path.DirectorySeparatorChar))
		Else
			cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step01.bmp", "\", IO.Path.DirectorySeparatorChar))
		End If
	End Sub
	
	''' <summary>
	''' Each remaining step routine repeats step01 without the IdeasMode 1 bitmap variant.
	''' </summary>
	Private Sub step02()
		If IdeasMode <> 7 Then
			cmdButton02.Enabled = True
		End If
		cmdButton02.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step02.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step03()
		If IdeasMode <> 7 Then
			cmdButton03.Enabled = True
		End If
		cmdButton03.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step03.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step04()
		If IdeasMode <> 7 Then
			cmdButton04.Enabled = True
		End If
		' cmdButton04 is given step05.bmp, not step04.bmp.
		cmdButton04.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step05.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step05()
		If IdeasMode <> 7 Then
			cmdButton05.Enabled = True
		End If
		' cmdButton05 is given step11.bmp.
		cmdButton05.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step11.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step11()
		If IdeasMode <> 7 Then cmdButton11.Enabled = True
		' cmdButton11 is given step12a.bmp, while cmdButton12 gets step12.bmp.
		cmdButton11.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step12a.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step12()
		If IdeasMode <> 7 Then
			cmdButton12.Enabled = True
		End If
		cmdButton12.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step12.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step13()
		If IdeasMode <> 7 Then
			cmdButton13.Enabled = True
		End If
		cmdButton13.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step13.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step14()
		If IdeasMode <> 7 Then
			cmdButton14.Enabled = True
		End If
		cmdButton14.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step14.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step15()
		If IdeasMode <> 7 Then
			cmdButton15.Enabled = True
		End If
		cmdButton15.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step15.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step21()
		If IdeasMode <> 7 Then
			cmdButton21.Enabled = True
		End If
		cmdButton21.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step21.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step22()
		If IdeasMode <> 7 Then cmdButton22.Enabled = True
		cmdButton22.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step22.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step31()
		If IdeasMode <> 7 Then cmdButton31.Enabled = True
		cmdButton31.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step31.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step32()
		If IdeasMode <> 7 Then
			cmdButton32.Enabled = True
		End If
		cmdButton32.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step32.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step33()
		If IdeasMode <> 7 Then
			cmdButton33.Enabled = True
		End If
		cmdButton33.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step33.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step34()
		If IdeasMode <> 7 Then
			cmdButton34.Enabled = True
		End If
		cmdButton34.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step34.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step35()
		If IdeasMode <> 7 Then cmdButton35.Enabled = True
		cmdButton35.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step35.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step41()
		If IdeasMode <> 7 Then cmdButton41.Enabled = True
		cmdButton41.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step41.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step42()
		If IdeasMode <> 7 Then cmdButton42.Enabled = True
		cmdButton42.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step42.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step43()
		If IdeasMode <> 7 Then cmdButton43.Enabled = True
		cmdButton43.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step43.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step44()
		If IdeasMode <> 7 Then
			cmdButton44.Enabled = True
		End If
		cmdButton44.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step44.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step51()
		If IdeasMode <> 7 Then
			cmdButton51.Enabled = True
		End If
		cmdButton51.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step51.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub step52()
		If IdeasMode <> 7 Then
			cmdButton52.Enabled = True
		End If
		cmdButton52.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step52.bmp", "\", IO.Path.DirectorySeparatorChar))
	End Sub
	
	Private Sub Text1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Click
		' The check is case-insensitive and runs on a click, not while typing. Only CALMEREL
		' clears and hides the box, so the other words stay and trigger again on the next click.
		If UCase(Text1.Text) = "CALMEREL" Then
			CalmerelBox()
			Text1.Text = ""
			Text1.Visible = False
		ElseIf UCase(Text1.Text) = "CHEAT" Then 
			' These buttons are only shown here; nothing in this handler hides them again.
			cmdCheat.Visible = True
		ElseIf UCase(Text1.Text) = "ZENRIBEX" Then 
			Command1.Visible = True
		End If
	End Sub
	
	Private Sub WaitUp()
		' MsgBox is modal, so the caller waits until the user dismisses it.
		MsgBox("Click here when this PROCEDURE is finished.  To Restart a Completed Procedure, Re-Click on the Completed Button.")
	End Sub
	
	Private Sub WaitUp2()
		MsgBox("The FIRST HALF of this PROCEDURE is finished.  To Complete this PROCEDURE, please click ""OK"" below.")
	End Sub
	
	Public Sub MakeAESMORA()
		Dim RENSAVIAName As Object
		Dim endreach, endreachfeet, endreachmeas As Object
		Dim FF As Object
		FF = FreeFile
		
		' AESMORA.DAT goes in the same folder as AESCOM2.DAT and is rebuilt with happiness on its
		' first line.
		RENSAVIAName = rensaviaPath & ratscxPath & "AESMORA.DAT"
		FileOpen(FF, RENSAVIAName, OpenMode.Output)
		PrintLine(FF, happiness)
		PrintLine(FF, endreachfeet)
		PrintLine(FF, endreach)
		FileClose(FF)
	End Sub
End Class
