' Drives the SIMS step buttons of a hydrology workflow. In modes 0 and 1, a step click records its
' step number in WhereItsAt, updates the button images and states, and writes control files. It
' may also run an external program through LaunchEXE, which blocks until that program exits, and
' then reads the next step's enable flag back through CheckUp. IdeasMode picks the branch, and
' mode 4 only shows an explanation and advances the buttons. AESMORA.DAT is shared between steps:
' steps 2 and 4 reset its first value to 0, and step 3 reads that value to decide whether to run
' RATSCx again. Right-clicking a button opens its help text, and moving over it gives it focus so
' its Enter handler updates lblName.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.PowerPacks
Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts the program maximized with focus and does not return until it has exited, so callers
	''' can read the files it wrote straight away.
	''' </summary>
	Private Sub LaunchEXE(ByVal strProgramName As String)
		Dim intResult As Integer
		Dim DONOTHING As String
		
		intResult = Shell(strProgramName, AppWinStyle.MaximizedFocus)
		' Shell returns the new process ID, so a zero result means there is nothing to wait for.
		If intResult <> 0 Then
			DONOTHING = Now
			WaitForTerm1(intResult)
			
		End If
	End Sub
	
	
	''' <summary>
	''' Opens the process with SYNCHRONIZE access only, which is all a wait needs. A timeout of -1
	''' waits with no limit, so the form's thread stays blocked until the process ends.
	''' </summary>
	Private Sub WaitForTerm1(ByRef pid As Integer)
		Dim hProc As Integer
		
		hProc = OpenProcess(SYNCHRONIZE, False, pid)
		' If the process cannot be opened, for example because it has already exited, the method
		' returns without waiting.
		If hProc <> 0 Then
			Call WaitForSingleObject(hProc, -1)
			Call CloseHandle(hProc)
		End If
	End Sub
	
	
	Private Sub CheckAERC()
		'This checks the latest instructions from AERC and tells
		'SIMS whether to update the RATSC output file with GIS data
		'It is read from file AERCZZ.TXT
		Dim FileName, DataLine As String
		Dim DXX, II As Integer
		
		DXX = FreeFile
		
		FileName = rensaviaPath & XX & "AERCZZ.TXT"
		FileOpen(DXX, FileName, OpenMode.Input, OpenAccess.Read)
		' If the file has fewer lines or holds a non-numeric value, LineInput or CInt throws;
		' Finally still closes the file and the error passes to the caller.
		Try
		II = 0
		DataLine = ""
		For II = 1 To DButton.GetUpperBound(0)
			DataLine = LineInput(DXX)
			If II = WhereItsAt Then
				DButton(WhereItsAt) = CInt(DataLine)
			End If
		Next II
		Finally
		FileClose(DXX)
		End Try
		
	End Sub
	
	''' <summary>
	''' Loads the single value from AESCOM2.DAT into FileData and then deletes the file, so a later
	''' read cannot pick up the same result again.
	''' </summary>
	Private Sub CheckCOM2()
		Dim FileName, DataLine As String
		Dim DXX, II As Integer
		
		DXX = FreeFile
		
		FileName = rensaviaPath & ratscxPath & "AESCOM2.DAT"
		FileOpen(DXX, FileName, OpenMode.Input)
		Input(DXX, FileData)
		FileClose(DXX)
		Kill(FileName)
		
	End Sub
	
	
	
	Private Sub CheckCREA()
		Dim FileName, DataLine As String
		Dim DXX, II As Integer
		DXX = FreeFile
		FileName = rensaviaPath & XX & "CREAZZ.TXT"
		FileOpen(DXX, FileName, OpenMode.Input, OpenAccess.Read)
		Try
		II = 0
		DataLine = ""
		For II = 1 To Button.GetUpperBound(0)
			DataLine = LineInput(DXX)
			If II = WhereItsAt + 1 Then
				Button(WhereItsAt + 1) = CInt(DataLine)
			End If
		Next II
		Finally
		FileClose(DXX)
		End Try
	End Sub
	
	''' <summary>
	''' Same pattern as CheckCREA, but reads MAINZZ.TXT instead.
	''' </summary>
	Private Sub CheckMAIN()
		Dim FileName, DataLine As String
		Dim DXX, II As Integer
		DXX = FreeFile
		FileName = rensaviaPath & XX & "MAINZZ.TXT"
		FileOpen(DXX, FileName, OpenMode.Input, OpenAccess.Read)
		Try
		II = 0
		DataLine = ""
		For II = 1 To Button.GetUpperBound(0)
			DataLine = LineInput(DXX)
			If II = WhereItsAt + 1 Then
				Button(WhereItsAt + 1) = CInt(DataLine)
			End If
		Next II
		Finally
		FileClose(DXX)
		End Try
		
	End Sub
	
	''' <summary>
	''' Chooses the flag file by mode: 0 reads CREAZZ.TXT and 1 reads MAINZZ.TXT. Any other mode
	''' leaves Button unchanged.
	''' </summary>
	Private Sub CheckUp()
		If IdeasMode = 0 Then
			CheckCREA()
		Else
			If IdeasMode = 1 Then
				CheckMAIN()
			End If
		End If
	End Sub
	
	
	''' <summary>
	''' Sets BaseMe before calling CallHelp; the right-click path below opens the same text without
	''' setting it.
	''' </summary>
	Private Sub cmdBaseline_Click()
		
		BaseMe = 1
		FnamePath = "hydrosft\baseline\base2.txt"
		Call CallHelp()
		
	End Sub
	
	Private Sub cmdBaseline_GotFocus()
		lblName.Text = " Learn About the MPD BASELINE Data Base"
	End Sub
	
	Private Sub cmdBaseline_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
		' 2 is the right mouse button, as converted by the MouseDown handlers below.
		If Button = 2 Then
			FnamePath = "hydrosft\baseline\base2.txt"
			Call CallHelp()
		End If
	End Sub
	
	Private Sub cmdBaseline_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
		If Blurry = 0 Then
			If Button <> 2 Then
			End If
		End If
	End Sub
	
	
	''' <summary>
	''' Backslashes are swapped for the platform separator so the path also works where the
	''' separator differs.
	''' </summary>
	Public Sub greydisplay()
		' FromFile throws if the bitmap is missing from rensaviaPath.
		cmdExtra2.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\dsplyoff.bmp", "\", IO.Path.DirectorySeparatorChar))
		cmdExtra2.Enabled = False
	End Sub
	
	
	
	
	
	''' <summary>
	''' Marks steps 31 to 35 as done and places the workflow at position 17 before PenPal and step41
	''' run.
	''' </summary>
	Private Sub skip31()
		done31()
		done32()
		done33()
		done34()
		done35()
		WhereItsAt = 17
		PenPal()
		step41()
	End Sub
	
	Private Sub cmdButton01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton01.Click
		On Error GoTo ErrHandler
		' Mode 4 only explains the button and moves the button states on; no file is written and
		' no program is run.
		If IdeasMode = 4 Then
			MsgBox("In CREATION MODE, this CREATES Links and Subareas.  In MAINTENANCE MODE, It EDITS Links and Subareas.")
			done01()
			step02()
			grey03()
		Else
			Dim STPATH As Object
			Dim Handle, FileName As Object
			Dim DAOSLASH As Object
			' WhereItsAt must be 1 before CheckAERC runs, because CheckAERC stores only the line
			' at that index, which is the DButton(1) tested below.
			WhereItsAt = 1
			step01()
			grey02()
			If IdeasMode = 0 Then
				'CreaMode
				CheckAERC()
				Dim Ask, AA, AB As Object
				Dim AButton, ATitle As Object
				Dim B As Object
				If DButton(1) = 1 Then
					ATitle = "GIS Update Option"
					AA = "Do YOU Wish to Update the GIS File?"
					' The style adds up to 292. MsgBox returns 6 for Yes and 7 for No, so No is
					' preselected.
					AButton = 4 + 32 + 256 '4 means Yes or No 32 means question bubble 256 means second button is Default
					B = MsgBox(AA, AButton, ATitle)
					
					' A No answer sets UpdateGIS to 0 without calling MakeAESCOM; the other two
					' branches write it first.
					If B = 7 Then
						UpdateGIS = 0
					ElseIf B = 6 Then 
						UpdateGIS = 1
						Call MakeAESCOM()
						LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
					End If
					
				ElseIf DButton(1) = 0 Then
					UpdateGIS = 0
					Call MakeAESCOM()
					
				End If
				
				' RATSCx runs in mode 0 whatever the GIS answer was, and it starts only after any
				' rppro13 run has finished, because LaunchEXE waits.
				LaunchEXE(rensaviaPath & ratscxPath & "ratsc13.exe")
				cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done01.bmp", "\", IO.Path.DirectorySeparatorChar))
				STPATH = FreeFile
				FileName = rensaviaPath & XX & "STATUS.TXT"
				' Opening for Output and closing at once leaves STATUS.TXT empty.
				FileOpen(STPATH, FileName, OpenMode.Output)
				FileClose(STPATH)
				STPATH = FreeFile
				FileName = rensaviaPath & ratscxPath & XX & "HISTZZ.IDX"
				FileOpen(STPATH, FileName, OpenMode.Output)
				Handle = 0
				' HISTZZ.IDX is rewritten to hold the single value 0.
				PrintLine(STPATH, Handle)
				FileClose(STPATH)
				PenPal()
				CheckUp()
				' CheckUp has just loaded Button(2), so step 2 is enabled only when its flag file
				' says 1.
				If Button(WhereItsAt + 1) = 1 Then
					step02()
				End If
				place = 1
				NewStatus()
				NewList()
				'MainMode
			ElseIf IdeasMode = 1 Then 
				Dim Ask, AA, AB As Object
				Dim AButton, ATitle As Object
				Dim B As Object
				ATitle = "GIS Update Option"
				AA = "Do YOU Wish to Update the GIS File?"
				AButton = 4 + 32 + 256 '4 means Yes or No 32 means question bubble 256 means second button is Default
				' Mode 1 skips the AERCZZ.TXT check and always asks.
				B = MsgBox(AA, AButton, ATitle)
				If B = 6 Then
					UpdateGIS = 1
					Call MakeAESCOM()
					LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
				ElseIf B = 7 Then 
				End If
				' This block runs after either answer. After a Yes, rppro13 therefore runs twice:
				' first with UpdateGIS 1, then with 0.
				UpdateGIS = 0
				MakeAESCOM()
				LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
				done01()
				PenPal()
				place = 3
				NewStatus()
				NewList()
				ResetList()
				CheckUp()
				If Button(WhereItsAt + 1) = 1 Then
					step02()
				End If
			End If
		End If
		Exit Sub
' Reached by any run-time error in the handler, including one passed up from CheckAERC or a
' missing bitmap.
ErrHandler: 
		MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
	End Sub
	
	Private Sub cmdButton01_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton01.Enter
		If IdeasMode = 1 Then
			lblName.Text = " Step 1 - RATSCx: Edit Subarea or Link Properties"
		Else
			lblName.Text = " Step 1 - Edit Hydrology Model Files"
		End If
	End Sub
	
	Private Sub cmdButton01_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton01.MouseDown
		' MouseButtons values are multiples of &H100000. For example, Right is &H200000, which
		' divides to 2 and matches the VB6 button code.
		Dim Button As Short = eventArgs.Button \ &H100000
		' Dividing the modifier flags by &H10000 gives VB6 shift codes: Shift becomes 1, Control 2
		' and Alt 4.
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button = 2 Then
			FnamePath = ratscxPath & "rtscinfo.txt"
			Call CallHelp()
		End If
	End Sub
	
	Private Sub cmdButton01_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton01.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' Giving the button focus raises its Enter event, which rewrites lblName as the pointer
		' passes over it.
		If Button <> 2 Then
			cmdButton01.Focus()
		End If
	End Sub
	
	Private Sub cmdButton02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton02.Click
		On Error GoTo ErrHandler
		If IdeasMode = 4 Then
			MsgBox("This Button Links Hydrologic Model Files")
			done02()
			step03()
			grey04()
		Else
			' place is set before NewStatus and NewList are called: 3 in mode 1 and 1 in mode 0.
			If IdeasMode = 1 Then
				place = 3
				NewStatus()
				NewList()
			ElseIf IdeasMode = 0 Then 
				place = 1
				NewStatus()
				NewList()
			End If
			WhereItsAt = 2
			step02()
			grey03()
			Call MakeAESCOM()
			' RATSCx is run only in mode 0; in mode 1 this step just writes MakeAESCOM's output
			' and updates the buttons.
			If IdeasMode = 0 Then
				LaunchEXE(rensaviaPath & ratscxPath & "ratsc13.exe")
			End If
			PenPal()
			cmdButton02.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done02.bmp", "\", IO.Path.DirectorySeparatorChar))
			CheckUp()
			
			If Button(WhereItsAt + 1) = 1 Then
				step03()
			End If
			
			' Writes four lines to AESMORA.DAT, starting with happiness 0. Step 3 reads only that
			' first value, and 0 sends it down the path that runs RATSCx.
			happiness = 0
			excitement = 0
			Dim FloodID As Object
			Dim FileName As Object
			FloodID = FreeFile
			FileName = rensaviaPath & ratscxPath & "AESMORA.DAT"
			FileOpen(FloodID, FileName, OpenMode.Output)
			PrintLine(FloodID, happiness)
			PrintLine(FloodID, "3")
			PrintLine(FloodID, "0")
			PrintLine(FloodID, "0")
			FileClose(FloodID)
		End If
		Exit Sub
ErrHandler: 
		MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
	End Sub
	
	Private Sub cmdButton02_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton02.Enter
		lblName.Text = " Step 2 - HydroLINK: Link RATSCx Files Together"
	End Sub
	
	Private Sub cmdButton02_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton02.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button = 2 Then
			FnamePath = "hydrosft\hylink\hlnkinfo.txt"
			Call CallHelp()
		End If
	End Sub
	
	Private Sub cmdButton02_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton02.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button <> 2 Then
			cmdButton02.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Step 3 reads happiness from AESMORA.DAT. A value of 1 skips RATSCx and goes straight to the
	''' frmMORA dialog. Otherwise RATSCx runs and its code in AESCOM2.DAT decides what follows: 99
	''' finishes the step, 98 opens the dialog, and any other value rolls back to step 2.
	''' </summary>
	Private Sub cmdButton03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton03.Click
		Dim PKG2Path As String
		Dim PATH3 As Integer
		Dim PATH As Integer
		Dim FileName2 As String
		Dim ButtonCode As Short
		PKG2Path = ""
		PATH3 = 0
		PATH = 0
		FileName2 = ""
		ButtonCode = 0
		If IdeasMode = 4 Then
			MsgBox("This Button Analyzes Multiple Design Storm Return Frequencies")
			done03()
			step04()
			grey05()
		Else
			step03()
			grey04()
			PATH = FreeFile
			FileName2 = rensaviaPath & ratscxPath & "AESMORA.DAT"
			' Only the open is guarded here; if it fails the user is told and the handler leaves
			' before any button changes.
			Try
				FileOpen(PATH, FileName2, OpenMode.Input)
			Catch
				MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
				Exit Sub
			End Try
			Input(PATH, happiness)
			FileClose(PATH)
			If happiness = 1 Then
			Else
				If IdeasMode = 1 Then
					place = 3
					NewStatus()
					NewList()
				ElseIf IdeasMode = 0 Then 
					place = 1
					NewStatus()
					NewList()
				End If
				WhereItsAt = 3
				Call MakeAESCOM()
				LaunchEXE(rensaviaPath & ratscxPath & "ratsc13.exe")
				PATH3 = FreeFile
				PKG2Path = rensaviaPath & ratscxPath & "AESCOM2.DAT"
				FileOpen(PATH3, PKG2Path, OpenMode.Input)
				Input(PATH3, FileData)
				' With 99, the step is finished without showing the dialog, and AESCOM2.DAT is
				' deleted. With 98 it is closed but kept.
				If FileData = 99 Then
					CheckUp()
					PenPal()
					If Button(WhereItsAt + 1) = 1 Then
						step04()
					End If
					done03()
					FileClose(PATH3)
					Kill(PKG2Path)
					GoTo HappyHold
				ElseIf FileData = 98 Then 
					FileClose(PATH3)
				Else
					GoTo SadHold
				End If
			End If
			' After the dialog, AESMORA.DAT is read again. A value of 1, or 0 with premature set
			' to 1, rolls back to step 2. Any value other than 0 or 1 ends the step with no
			' further change.
			frmMORA.ShowDialog()
			PATH = FreeFile
			FileName2 = rensaviaPath & ratscxPath & "AESMORA.DAT"
			FileOpen(PATH, FileName2, OpenMode.Input)
			Input(PATH, happiness)
			FileClose(PATH)
			If happiness = 1 Then
				GoTo SadHold
			ElseIf happiness = 0 Then 
				If premature = 1 Then
					GoTo SadHold
				End If
				CheckUp()
				PenPal()
				' CheckUp has just loaded Button(4); when it is not 1, step 3 is set up again
				' instead of step 4.
				If Button(WhereItsAt + 1) = 1 Then
					step04()
					done03()
				Else
					step03()
				End If
				FileClose(PATH)
			End If
			'GOOD YOU CAN GO ON
			GoTo HappyHold
' Moves WhereItsAt back to 2, so the next CheckUp reads the flag for step 3, and calls step03
' again.
SadHold: 
			WhereItsAt = 2
			PenPal()
			step03()
			'Close the com2 file now in any event
			FileClose(PATH3)
HappyHold: 
		End If
	End Sub
	
	Private Sub cmdButton03_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton03.Enter
		lblName.Text = " Step 3 - RATSCx: Run Multiple Return Frequency Design Storms"
	End Sub
	
	Private Sub cmdButton03_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton03.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button = 2 Then
			FnamePath = ratscxPath & "rtscinfo.txt"
			Call CallHelp()
		End If
	End Sub
	
	Private Sub cmdButton03_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton03.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button <> 2 Then
			cmdButton03.Focus()
		End If
	End Sub
	
	Private Sub cmdButton04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton04.Click
		If IdeasMode = 4 Then
			MsgBox("This Button Approves Hydrology")
			done04()
			step05()
			grey11()
		Else
			' Resets AESMORA.DAT to the same four lines as step 2, so the next step 3 click runs
			' RATSCx again.
			happiness = 0
			excitement = 0
			Dim AAZPath As Object
			Dim FileName As Object
			AAZPath = FreeFile
			FileName = rensaviaPath & ratscxPath & "AESMORA.DAT"
			Try
				FileOpen(AAZPath, FileName, OpenMode.Output)
			Catch
			End Try
			PrintLine(AAZPath, happiness)
			PrintLine(AAZPath, "3")
			PrintLine(AAZPath, "0")
			PrintLine(AAZPath, "0")
			FileClose(AAZPath)
			If IdeasMode = 1 Then
				place = 3
				NewStatus()
				NewList()
			ElseIf IdeasMode = 0 Then 
				place = 1
				NewStatus()
				NewList()
			End If
			' Unlike steps 1 to 3, this step runs no external program. It only updates the buttons
			' and the list and then reads the flag for step 5.
			WhereItsAt = 4
			step04()
			grey05()
			PenPal()
			cmdButton04.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done05.bmp", "\", IO.Path.DirectorySeparatorChar))
			CheckUp()
			' Button(5) was loaded by CheckUp just above with WhereItsAt 4.
			If Button(WhereItsAt + 1) = 1 Then
				step05()
			End If
		End If
	End Sub
	
	Private Sub cmdButton04_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton04.Enter
		lblName.Text = " Step 4 - POST PROCESSOR: Approve Hydrology"
	End Sub
	
	Private Sub cmdButton04_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton04.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button = 2 Then
			FnamePath = ratscxPath & "rtscinfo.txt"
			Call CallHelp()
		End If
	End Sub
	
	Private Sub cmdButton04_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton04.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		If Button <> 2 Then
			cmdButton04.Focus()
		End If
	End Sub
	
End Class
