' Presents a row of image buttons, one for each external program kept under the hec folder of
' rensaviaPath, plus a DONE button that closes the form. Each program button is wired the same
' way. Enter writes its description into lblName. MouseMove moves focus to the button so that
' hovering alone raises Enter. A right-button MouseDown stores a help file path in the shared
' FnamePath and then calls CallHelp. Click starts the program with Shell only after a per-program
' function returns 1 and the program's installed flag is 1, and frmHEC_Load sizes the form and
' loads every button bitmap from rensaviaPath.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Friend Class frmHEC
	Inherits System.Windows.Forms.Form
	
	Private Const copyright As String = "Copyright (c) 1996-2013 Sample Hydraulics Works, Inc.   All Rights Reserved"
	
	''' <summary>
	''' The program starts only when H1HPMSG returns 1, and any other return value ends the click
	''' with no effect. Inside that case, HEC1HPInstalled decides what happens: 0 shows Message1, 1
	''' starts the executable, and any other value does nothing.
	''' </summary>
	Private Sub cmd1HP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd1HP.Click
		Select Case H1HPMSG()
			Case 1
				' Shell returns the new process ID as an Integer, which is stored here boxed in an
				' Object.
				Dim Pid As Object
				If HEC1HPInstalled = 0 Then
					Message1()
				ElseIf HEC1HPInstalled = 1 Then 
					' rensaviaPath is joined directly to "hec\...", so it must end with a backslash.
					' Shell returns as soon as the process starts and does not wait for it to
					' finish.
					Pid = Shell(rensaviaPath & "hec\hec1hp\HEC1HP.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	Private Sub cmd1HP_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd1HP.Enter
		' Enter fires whenever this button becomes the active control, whether by Tab, by a click
		' or by the Focus call in cmd1HP_MouseMove, so lblName follows the focused button.
		lblName.Text = "HEC-1HP: Hydrograph plotting of HEC-1"
	End Sub
	
	Private Sub cmd1HP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd1HP.MouseDown
		' MouseButtons.Left is &H100000, Right is &H200000 and Middle is &H400000, so integer
		' division gives 1, 2 or 4. Holding left and right together gives &H300000 \ &H100000 = 3,
		' which is not 2, so no help opens in that case.
		Dim Button As Short	= eventArgs.Button \ &H100000
		' Modifier flags divide the same way: Shift &H10000 gives 1, Control &H20000 gives 2 and
		' Alt &H40000 gives 4, so Ctrl+Shift gives 3.
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		' The conversion uses the screen resolution. At 96 DPI one pixel is 15 twips, so a pixel X
		' of 10 becomes 150.
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' Only a right press alone opens help, and a left press goes on to raise Click as usual.
		If Button = 2 Then
			' The help path is relative and has no rensaviaPath prefix, unlike the launch path. It is
			' assigned just before CallHelp, which takes no arguments.
			FnamePath = "hec\hec1hp\h1hpinfo.txt"
			CallHelp()
		End If
		
	End Sub
	
	''' <summary>
	''' Handlers like this one make hovering work like a tooltip. Moving the pointer over the button
	''' gives it focus, which raises cmd1HP_Enter and updates lblName.
	''' </summary>
	Private Sub cmd1HP_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmd1HP.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' Focus is not moved while the right button is held, so the help press does not shift
		' focus. Calling Focus on a button that already has focus does not raise Enter again.
		If Button <> 2 Then
			cmd1HP.Focus()
		End If
	End Sub
	
	''' <summary>
	''' This follows the same gate as cmd1HP_Click, with DBRKMSG as the check that must return 1 and
	''' DAMBRKInstalled as the flag that picks Message1 (0) or the launch (1).
	''' </summary>
	Private Sub cmdDAMBRK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDAMBRK.Click
		Select Case DBRKMSG()
			Case 1
				Dim Pid As Object
				If DAMBRKInstalled = 0 Then
					Message1()
				ElseIf DAMBRKInstalled = 1 Then 
					' Launch paths are passed to Shell with backslashes as written. Only the
					' bitmap paths in frmHEC_Load go through Replace.
					Pid = Shell(rensaviaPath & "hec\dambrk\DAMBRK.exe", AppWinStyle.NormalFocus)
				End If
		End Select
		
	End Sub
	
	Private Sub cmdDAMBRK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDAMBRK.Enter
		lblName.Text = "DAMBRK: Simulation of unsteady open channel flow in rivers"
		
	End Sub
	
	Private Sub cmdDAMBRK_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDAMBRK.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' The help file lives in the same hec\dambrk folder as the executable that Click starts.
		If Button = 2 Then
			FnamePath = "hec\dambrk\dbrkinfo.txt"
			CallHelp()
		End If
		
	End Sub
	
	''' <summary>
	''' This is the hover focus pattern: with no button or the left button held, focus moves here
	''' and cmdDAMBRK_Enter rewrites lblName.
	''' </summary>
	Private Sub cmdDAMBRK_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDAMBRK.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdDAMBRK.Focus()
		End If
		
	End Sub
	
	''' <summary>
	''' Closing the form does not affect programs already started with Shell, because they run as
	''' separate processes.
	''' </summary>
	Private Sub cmdDONE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDONE.Click
		Close()
	End Sub
	
	Private Sub cmdDONE_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDONE.Enter
		lblName.Text = "DONE: Exit this Module"
		
	End Sub
	
	''' <summary>
	''' DONE takes part in the hover scheme too, so pointing at it shows its exit description in
	''' lblName through cmdDONE_Enter.
	''' </summary>
	Private Sub cmdDONE_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDONE.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		If Button <> 2 Then
			cmdDONE.Focus()
		End If
	End Sub
	
	''' <summary>
	''' The gate is DWOPMSG returning 1 and then DWOPERInstalled. A flag of 0 shows Message1, 1
	''' launches hec\dwoper\DWOPER.exe, and other values do nothing.
	''' </summary>
	Private Sub cmdDWOPER_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDWOPER.Click
		Select Case DWOPMSG()
			Case 1
				Dim Pid As Object
				If DWOPERInstalled = 0 Then
					Message1()
				ElseIf DWOPERInstalled = 1 Then 
					Pid = Shell(rensaviaPath & "hec\dwoper\DWOPER.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	
	Private Sub cmdDWOPER_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDWOPER.Enter
		lblName.Text = "DWOPER: Simulation of unsteady open channel flow in rivers"
		
	End Sub
	
	Private Sub cmdDWOPER_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDWOPER.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' A right press stores the DWOPER help path in the shared FnamePath before CallHelp runs.
		' The next right press on any button overwrites that path.
		If Button = 2 Then
			FnamePath = "hec\dwoper\dwopinfo.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdDWOPER_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDWOPER.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdDWOPER.Focus()
		End If
	End Sub
	
	''' <summary>
	''' HEC1MSG must return 1, and then HEC1Installed chooses between Message1 (0) and the launch
	''' (1).
	''' </summary>
	Private Sub cmdHEC1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC1.Click
		Select Case HEC1MSG()
			Case 1
				Dim Pid As Object
				If HEC1Installed = 0 Then
					Message1()
				ElseIf HEC1Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec1\HEC1.exe", AppWinStyle.NormalFocus)
				End If
		End Select
		
	End Sub
	
	Private Sub cmdHEC1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC1.Enter
		lblName.Text = "HEC-1: Rainfall-Runoff modeling"
		
	End Sub
	
	Private Sub cmdHEC1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC1.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' The help file name is the short form hec1info.txt, kept in the same folder as HEC1.exe.
		If Button = 2 Then
			FnamePath = "hec\hec1\hec1info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC1.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC1.Focus()
		End If
	End Sub
	
	''' <summary>
	''' The same two-step gate applies here, using HEC2MSG and HEC2Installed.
	''' </summary>
	Private Sub cmdHEC2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC2.Click
		Select Case HEC2MSG()
			Case 1
				Dim Pid As Object
				If HEC2Installed = 0 Then
					Message1()
				ElseIf HEC2Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec2\HEC2.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	
	Private Sub cmdHEC2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC2.Enter
		lblName.Text = "HEC-2: Water surface profiles in natural channels"
		
	End Sub
	
	Private Sub cmdHEC2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC2.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		' FnamePath holds a path relative to the program folder, as for the other buttons. Writing
		' it here changes the value every later CallHelp sees until another button sets it again.
		If Button = 2 Then
			FnamePath = "hec\hec2\hec2info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC2.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC2.Focus()
		End If
	End Sub
	
	''' <summary>
	''' HEC3MSG must return 1, and then HEC3Installed selects Message1 for 0 or the launch for 1.
	''' </summary>
	Private Sub cmdHEC3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC3.Click
		Select Case HEC3MSG()
			Case 1
				Dim Pid As Object
				If HEC3Installed = 0 Then
					Message1()
				ElseIf HEC3Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec3\HEC3.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	
	Private Sub cmdHEC3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC3.Enter
		lblName.Text = "HEC-3: Reservoir simulation operation"
		
	End Sub
	
	Private Sub cmdHEC3_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC3.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			FnamePath = "hec\hec3\hec3info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC3.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC3.Focus()
		End If
	End Sub
	
	''' <summary>
	''' HEC4MSG and HEC4Installed gate this launch the same way as the other program buttons.
	''' </summary>
	Private Sub cmdHEC4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC4.Click
		Select Case HEC4MSG()
			Case 1
				Dim Pid As Object
				If HEC4Installed = 0 Then
					Message1()
				ElseIf HEC4Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec4\HEC4.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	
	Private Sub cmdHEC4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC4.Enter
		lblName.Text = "HEC-4: Generation of stochastic monthly stream flows"
		
	End Sub
	
	Private Sub cmdHEC4_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC4.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			FnamePath = "hec\hec4\hec4info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC4.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC4.Focus()
		End If
	End Sub
	
	''' <summary>
	''' HEC5MSG must return 1, and HEC5Installed must be exactly 1 to start HEC5.exe.
	''' </summary>
	Private Sub cmdHEC5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC5.Click
		Select Case HEC5MSG()
			Case 1
				Dim Pid As Object
				If HEC5Installed = 0 Then
					Message1()
				ElseIf HEC5Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec5\HEC5.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	Private Sub cmdHEC5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC5.Enter
		lblName.Text = "HEC-5: Simulation of operation of reservoir systems"
		
	End Sub
	
	Private Sub cmdHEC5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC5.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			FnamePath = "hec\hec5\hec5info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC5.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC5.Focus()
		End If
	End Sub
	
	''' <summary>
	''' HEC6MSG and HEC6Installed gate the start of hec\hec6\HEC6.exe. A flag of 0 gives Message1.
	''' </summary>
	Private Sub cmdHEC6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC6.Click
		Select Case HEC6MSG()
			Case 1
				Dim Pid As Object
				If HEC6Installed = 0 Then
					Message1()
				ElseIf HEC6Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hec6\HEC6.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	Private Sub cmdHEC6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC6.Enter
		lblName.Text = "HEC-6: Scour and deposition in rivers and reservoirs"
		
	End Sub
	
	Private Sub cmdHEC6_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC6.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			FnamePath = "hec\hec6\hec6info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHEC6_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC6.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHEC6.Focus()
		End If
	End Sub
	
	''' <summary>
	''' The check function here is HDSSMSG, while the flag is HECDSSInstalled and the folder is
	''' hec\hecdss.
	''' </summary>
	Private Sub cmdHECDSS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHECDSS.Click
		Select Case HDSSMSG()
			Case 1
				Dim Pid As Object
				If HECDSSInstalled = 0 Then
					Message1()
				ElseIf HECDSSInstalled = 1 Then 
					Pid = Shell(rensaviaPath & "hec\hecdss\HECDSS.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	
	Private Sub cmdHECDSS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHECDSS.Enter
		lblName.Text = "HECDSS: Storage and retrieval of HEC Data Storage System"
		
	End Sub
	
	Private Sub cmdHECDSS_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHECDSS.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			' The help file is named hdssinfo.txt, following the shortened form of the check
			' function name rather than the folder name.
			FnamePath = "hec\hecdss\hdssinfo.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdHECDSS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHECDSS.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdHECDSS.Focus()
		End If
	End Sub
	
	''' <summary>
	''' LAP1MSG must return 1, and LAPRE1Installed then picks Message1 (0) or the launch of
	''' LAPRE1.exe (1).
	''' </summary>
	Private Sub cmdLAPRE1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLAPRE1.Click
		Select Case LAP1MSG()
			Case 1
				Dim Pid As Object
				If LAPRE1Installed = 0 Then
					Message1()
				ElseIf LAPRE1Installed = 1 Then 
					Pid = Shell(rensaviaPath & "hec\lapre1\LAPRE1.exe", AppWinStyle.NormalFocus)
				End If
		End Select
	End Sub
	
	Private Sub cmdLAPRE1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLAPRE1.Enter
		lblName.Text = "LAPRE-1: Los Angeles area HEC-1 preprocessor"
		
	End Sub
	
	Private Sub cmdLAPRE1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdLAPRE1.MouseDown
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button = 2 Then
			' The help file name lap1info.txt matches the short LAP1 name used by the check
			' function.
			FnamePath = "hec\lapre1\lap1info.txt"
			CallHelp()
		End If
		
	End Sub
	
	Private Sub cmdLAPRE1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdLAPRE1.MouseMove
		Dim Button As Short	= eventArgs.Button \ &H100000
		Dim Shift As Short	= System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single	= VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single	= VB6.PixelsToTwipsY(eventArgs.Y)
		
		If Button <> 2 Then
			cmdLAPRE1.Focus()
		End If
	End Sub
	
	''' <summary>
	''' The bounds come from twip values and are converted for the current screen.
	''' </summary>
	Private Sub frmHEC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		With Me
			' At 96 DPI, where one pixel is 15 twips, this places the form at about 145 by 88
			' pixels with a size of about 487 by 90 pixels. At a higher DPI the same twips give
			' more pixels.
			.SetBounds(VB6.TwipsToPixelsX(2175), VB6.TwipsToPixelsY(1325), VB6.TwipsToPixelsX(7300), VB6.TwipsToPixelsY(1355))		'sets the position and size of the Form
			' Image.FromFile throws if a file is missing, which stops the Load handler. Every
			' bitmap must therefore exist under rensaviaPath, even for programs that are not installed.
			' Each file also stays open for as long as its Image is in use.
			cmdHEC1.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC1.bmp", "\", IO.Path.DirectorySeparatorChar))
			' Replace runs on the whole joined string, rensaviaPath included. Where the separator
			' is "/", hydrosft\bitmaps\HEC2.bmp becomes hydrosft/bitmaps/HEC2.bmp, and on Windows
			' the string is unchanged.
			cmdHEC2.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC2.bmp", "\", IO.Path.DirectorySeparatorChar))
			cmdHEC3.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC3.bmp", "\", IO.Path.DirectorySeparatorChar))
			cmdHEC4.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC4.bmp", "\", IO.Path.DirectorySeparatorChar))
			cmdHEC5.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC5.bmp", "\", IO.Path.DirectorySeparatorChar))
			cmdHEC6.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC6.bmp", "\", IO.Path.DirectorySeparatorChar))
			' The bitmap names do not always match the button names. cmdLAPRE1 uses HECLAPRE1.bmp,
			' so renaming a file means editing the name here.
			cmdLAPRE1.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HECLAPRE1.bmp", "\", IO.Path.DirectorySeparatorChar))
			' cmd1HP loads HEC1HP.bmp, which keeps the HEC prefix that the button name drops.
			cmd1HP.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HEC1HP.bmp", "\", IO.Path.DirectorySeparatorChar))
			cmdHECDSS.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HECDSS.bmp", "\", IO.Path.DirectorySeparatorChar))
			' The DAMBRK and DWOPER buttons also load HEC-prefixed files, HECDAMBRK.bmp and
			' HECDWOPER.bmp.
			cmdDAMBRK.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HECDAMBRK.bmp", "\", IO.Path.DirectorySeparatorChar))
			' The images load in the order listed. If one load throws, every button after it in
			' this list is left without its image.
			cmdDWOPER.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HECDWOPER.bmp", "\", IO.Path.DirectorySeparatorChar))
		End With
	End Sub
End Class
