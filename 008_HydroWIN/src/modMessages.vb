' Shows the application's modal message boxes: one consent prompt per analysis program, plus help,
' about, validation and driver-installer messages. Each consent function builds its text with
' Chr(10) line breaks and shows it with style 65. It returns 1 when OK is pressed and 0 otherwise,
' boxed in an Object. Eight of them also write the shared Canned flag as the inverse of that
' result, and the rest leave Canned as it was. The two installer prompts check for a setup file,
' launch it and then end the whole application.
Option Strict Off
Option Explicit On

Module modMessages
	
	Private Const copyright As String = "Copyright (c) 1996-2013 Northwind Hydrology Tools, Inc.   All Rights Reserved"
	
	''' <summary>
	''' Consent prompt for CBI that returns 1 on OK and 0 otherwise. It also writes the shared
	''' Canned flag, so after this call Canned and the return value always hold opposite values (1
	''' and 0, or 0 and 1), and a caller may test either.
	''' </summary>
	Function CBIMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "CBI"
		' Chr(10) is a bare line feed, which MsgBox shows as a line break. The lone space before
		' the second one gives an empty-looking line between the heading and the license notice.
		Text = "CBI: Cost-to-Benefit Index" & Chr(10) & " " & Chr(10)
		Text = Text & "By using the CBI program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		' Style 65 is 1 (vbOKCancel) plus 64 (vbInformation), giving OK and Cancel buttons with
		' the information icon.
		AESWIN = 65
		
		' Because Option Strict is Off, the MsgBoxResult is stored in an Object and the comparison
		' below is late bound. Cancel, Esc and the title-bar close button all return vbCancel, so
		' only an explicit OK counts as consent.
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			CBIMSG = 1
			' Canned is not declared in this module, so it lives elsewhere and is shared. Every
			' prompt that writes it overwrites the value left by the previous prompt, and 0 here
			' means the user accepted.
			Canned = 0
		Else
			CBIMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Same consent pattern for CH1, with a two-line heading. Unlike CBIMSG it leaves Canned
	''' untouched, so code that reads Canned after this call sees whatever an earlier prompt stored.
	''' </summary>
	Function CH1MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "CH1"
		Text = "Computational Hydrology I" & Chr(10)
		Text = Text & "Orange/San Bernardino County Methods" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "By using the CH1 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			CH1MSG = 1
		Else
			CH1MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for COST. Like CBIMSG, it sets Canned to the inverse of its 1/0 result.
	''' </summary>
	Function COSTMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "COST"
		Text = "COST: System Cost Analysis" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the COST program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			COSTMSG = 1
			Canned = 0
		Else
			COSTMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt for DAMBRK that returns 1 only for OK. It does not write Canned.
	''' </summary>
	Function DBRKMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "DAMBRK"
		Text = "DAMBRK" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the DAMBRK program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			DBRKMSG = 1
		Else
			DBRKMSG = 0
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt for DWOPER, with the same 1/0 contract as DAMBRK and no Canned update.
	''' </summary>
	Function DWOPMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "DWOPER"
		Text = "DWOPER" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the DWOPER program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			DWOPMSG = 1
		Else
			DWOPMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt titled FLOODSCx. It returns 1 on OK and 0 on Cancel, and leaves Canned alone.
	''' </summary>
	Function Floodsc5MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "FLOODSCx"
		Text = "Flood Routing Analysis" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the FLOODSCx program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			Floodsc5MSG = 1
		Else
			Floodsc5MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Usage help for the pop-up graphics. As a Sub it returns nothing, and the button pressed is
	''' not reported to the caller.
	''' </summary>
	Sub frmGISMSG()
		Dim AESWIN As Object
		Dim BUTTON, Text As Object
		
		Text = "Click on any graphic to activate its pop-up" & Chr(10)
		Text = Text & "graphic which provides further information" & Chr(10)
		Text = Text & "about the RENSAVIA/GIS interface process." & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "To return to the original graphic, click" & Chr(10)
		Text = Text & "anywhere on the pop-up graphic." & Chr(10)
		AESWIN = CShort(0) + BUTTON + CShort(0)
		
		' With no title argument, MsgBox puts the application title in the caption.
		MsgBox(Text, AESWIN)
	End Sub
	
	''' <summary>
	''' Consent prompt for HEC1HP. It returns 1 or 0 and leaves Canned unchanged.
	''' </summary>
	Function H1HPMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC1HP"
		Text = "HEC1HP" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC1HP program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			H1HPMSG = 1
		Else
			H1HPMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for HydraLINK, separate from HLNKMSG, which covers HydroLINK. Both return 1
	''' or 0, and neither writes Canned.
	''' </summary>
	Function HaLNKMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HydraLINK"
		Text = "HydraLINK" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HydraLINK program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HaLNKMSG = 1
		Else
			HaLNKMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for HECDSS that returns 1 on OK and 0 otherwise, with Canned untouched.
	''' </summary>
	Function HDSSMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HECDSS"
		Text = "HECDSS" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HECDSS program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HDSSMSG = 1
		Else
			HDSSMSG = 0
		End If
	End Function
	
	''' <summary>
	''' HEC1MSG through HEC6MSG differ only in the program name used in the title and the text. Each
	''' returns 1 for OK and 0 for Cancel without touching Canned.
	''' </summary>
	Function HEC1MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC1"
		Text = "HEC1" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC1 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC1MSG = 1
		Else
			HEC1MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for HEC2, following the same pattern as HEC1MSG.
	''' </summary>
	Function HEC2MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC2"
		Text = "HEC2" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC2 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC2MSG = 1
		Else
			HEC2MSG = 0
		End If
	End Function
	
	Function HEC3MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC3"
		Text = "HEC3" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC3 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC3MSG = 1
		Else
			HEC3MSG = 0
		End If
	End Function
	
	Function HEC4MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC4"
		Text = "HEC4" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC4 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC4MSG = 1
		Else
			HEC4MSG = 0
		End If
	End Function
	
	Function HEC5MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC5"
		Text = "HEC5" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC5 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC5MSG = 1
		Else
			HEC5MSG = 0
		End If
	End Function
	
	Function HEC6MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HEC6"
		Text = "HEC6" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HEC6 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HEC6MSG = 1
		Else
			HEC6MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for Hydraulic Elements I. It has the same 1/0 contract as the prompts above
	''' and does not write Canned.
	''' </summary>
	Function Hele1MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HELE I"
		Text = "Hydraulic Elements I" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HELE I program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			Hele1MSG = 1
		Else
			Hele1MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for Hydraulic Elements II. Its title is "HELE 2" while its body text says
	''' "HELE II".
	''' </summary>
	Function Hele2MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HELE 2"
		Text = "Hydraulic Elements II" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HELE II program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			Hele2MSG = 1
		Else
			Hele2MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for HydroLINK. It returns 1 or 0; HydroLINKMSG below only describes the
	''' program.
	''' </summary>
	Function HLNKMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HydroLINK"
		Text = "HydroLINK" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the HydroLINK program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			HLNKMSG = 1
		Else
			HLNKMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Describes HydroLINK and its RATSCx prerequisite in an information-only box. Unlike HLNKMSG,
	''' it asks nothing and returns nothing.
	''' </summary>
	Sub HydroLINKMSG()
		Dim AESWIN As Object
		Dim MSGHEAD As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "HydroLINK Program Description"
		Text = "HydroLINK" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "This new HydroSoft computer program sets up a" & Chr(10)
		Text = Text & "data base environment for a RATSCx computer" & Chr(10)
		Text = Text & "model.  HydroLINK enables a string of RATSCx" & Chr(10)
		Text = Text & "data files to be linked together, enabling" & Chr(10)
		Text = Text & "large-scale master plans of drainage to be" & Chr(10)
		Text = Text & "linked together via a single data base.  Entire" & Chr(10)
		Text = Text & "cities and clusters of cities can be linked" & Chr(10)
		Text = Text & "together via a single HydroLINK data base." & Chr(10)
		Text = Text & "HydroLINK also produces a data base structure" & Chr(10)
		Text = Text & "used for a variety of software programs including" & Chr(10)
		Text = Text & "CBI and PLM, and it also provides a data base" & Chr(10)
		Text = Text & "structure for eventual communication with some" & Chr(10)
		Text = Text & "GIS software packages." & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "Program requirements: RATSCx." & Chr(10)
		
		' Style 0 (vbOKOnly) shows one OK button and no icon. The returned value is always vbOK,
		' so it carries no choice.
		AESWIN = 0
		MSGHEAD = MsgBox(Text, AESWIN, Title)
	End Sub
	
	''' <summary>
	''' Consent prompt for LAPRE1, returning 1 on OK and 0 otherwise.
	''' </summary>
	Function LAP1MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "LAPRE1"
		Text = "LAPRE1" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the LAPRE1 program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			LAP1MSG = 1
		Else
			LAP1MSG = 0
		End If
	End Function
	
	''' <summary>
	''' Tells the user that the chosen program module is not installed and points to the right-click
	''' help.
	''' </summary>
	Sub Message1()
		Dim AESWIN As Object
		Dim Text As Object
		
		Text = "This program module is not installed." & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "For detailed information on this" & Chr(10)
		Text = Text & "program, click the right mouse button" & Chr(10)
		Text = Text & "over the program button."
		' Style 48 is vbExclamation with the default OK-only button, so the box warns but offers
		' no choice.
		AESWIN = 48
		
		MsgBox(Text, AESWIN)
		
	End Sub
	
	''' <summary>
	''' General help covering right-click help, the console window mode and the non-default install
	''' folder warning.
	''' </summary>
	Sub Message2()
		Dim AESWIN As Object
		Dim Text As Object
		
		Text = "For detailed information on any program," & Chr(10)
		Text = Text & "click the right mouse button over the" & Chr(10)
		Text = Text & "program button you are interested in." & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "NOTE:" & Chr(10)
		Text = Text & "The HydroSoft analysis modules are in a" & Chr(10)
		Text = Text & "MS-DOS window by default.  To toggle to" & Chr(10)
		' Doubled quotes inside a VB string literal produce one literal quote, so the user sees
		' "Alt+Enter" in quotes.
		Text = Text & "full-screen mode, press the ""Alt+Enter"" keys." & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "IMPORTANT!" & Chr(10)
		Text = Text & "If you DID NOT use the default Drive and" & Chr(10)
		Text = Text & "Directory (C:\RENSAVIA2013) provided during the setup" & Chr(10)
		Text = Text & "procedure, then please see the ""WARNING!"" " & Chr(10)
		Text = Text & "discussed in the ""README.TXT"" file."
		AESWIN = 48
		
		MsgBox(Text, AESWIN)
		
	End Sub
	
	Sub Message3()
		Dim AESWIN As Object
		Dim Text As Object
		
		' Text is still Nothing here, and VB's & operator treats Nothing as an empty string. The
		' result is therefore the same as starting with a plain assignment.
		Text = Text & "For detailed information on the function" & Chr(10)
		Text = Text & "a procedure button performs, click the right" & Chr(10)
		Text = Text & "mouse button over the procedure button."
		AESWIN = 48
		
		MsgBox(Text, AESWIN)
		
	End Sub
	
	Sub Message4()
		Dim AESWIN As Object
		Dim Text As Object
		
		Text = "HydroWIN v.2013" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "Copyright " & Chr(169) & " 1996-2013  Northwind Hydrology Tools" & Chr(10)
		Text = Text & "All Rights Reserved"
		
		' Style 64 is vbInformation with only an OK button.
		AESWIN = 64
		MsgBox(Text, AESWIN)
		
	End Sub
	
	Sub Message5()
		Dim AESWIN As Object
		Dim Text As Object
		
		' As in Message3, Text starts as Nothing and & treats it as empty.
		Text = Text & "Stormwater Information Management System (SIMS) v.2013" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "Copyright " & Chr(169) & " 1996-2013  Northwind Hydrology Tools" & Chr(10)
		Text = Text & "All Rights Reserved"
		
		AESWIN = 64
		MsgBox(Text, AESWIN)
		
	End Sub
	
	''' <summary>
	''' Validation message for study names, shown with MsgBox defaults: OK button, no icon and the
	''' application title.
	''' </summary>
	Sub Message6()
		MsgBox("Study Names must be letters of the alphabet.")
	End Sub
	
	''' <summary>
	''' Offers to run the USB key driver installer. On OK it checks the installer file, then either
	''' reports a problem or launches the installer and quits.
	''' </summary>
	Sub Message7()
		Dim AESWIN As Object
		Dim Text As Object
		Dim Title As Object
		Dim Reply As Object
		Dim Path As String
		Dim fe As Short
		Title = "SUPERPRO USB KEYS"
		Text = "SafeNet SuperPro USB Key Installation" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "Would you like to install the USB key drivers at this time?" & Chr(10)
		Text = Text & "Note that you can always install them later from the RENSAVIA Help screen." & Chr(10)
		AESWIN = 65
		Reply = MsgBox(Text, AESWIN, Title)
		If Reply = vbOK Then
			' rensaviaPath is joined with no separator added, so it must already end in a
			' backslash for this path to point inside the install folder.
			Path = rensaviaPath & "sentinel drivers\Sentinel Protection Installer 7.6.5.exe"
			' fileexists is expected to return -1 when the file cannot be found or opened, 0 for a
			' zero-byte file and 1 for a usable file, matching the three cases below.
			fe = fileexists(Path)
			' Any other return value matches no case, so the sub ends with no message and nothing
			' launched.
			Select Case fe
				'error opening drivers.
				Case -1
					MsgBox("HydroWIN cannot find the security drivers to install (" & Path & ").  Please contact RENSAVIA.")
				Case 0
					' A zero-byte file is reported rather than launched, so the user is not handed
					' an empty executable.
					MsgBox("Unexpected file size: zero bytes [" & Path & "].  Please contact RENSAVIA.")
				Case 1
					' Backslashes are swapped for the platform separator, which changes nothing on
					' Windows, and the path is made absolute before Process.Start runs it as a
					' separate process. The End that follows stops this application at once, so
					' the installer runs alone and no code after the caller's call to Message7
					' executes.
					Process.Start(IO.Path.GetFullPath(Replace(Path, "\", IO.Path.DirectorySeparatorChar)))
					End
			End Select
		Else
			'User Clicks No
		End If
	End Sub
	
	''' <summary>
	''' Same flow as Message7, but for the FORTRAN runtime installer, which sits in a different
	''' folder under rensaviaPath.
	''' </summary>
	Sub Message8()
		Dim AESWIN As Object
		Dim Text As Object
		Dim Title As Object
		Dim Reply As Object
		Dim Path As String
		Dim fe As Short
		Title = "VISUAL FORTRAN DRIVERS"
		Text = "Compaq Visual FORTRAN Installation" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "Would you like to install the FORTRAN drivers at this time?" & Chr(10)
		' Two Chr(10) in a row leave an empty line before the administrator note.
		Text = Text & "Note that you can always install them later from the RENSAVIA Help screen." & Chr(10) & Chr(10)
		Text = Text & "Note that if you are using Windows Vista, you need to Run As Administrator: VFRUN66AI.exe." & Chr(10)
		AESWIN = 65
		Reply = MsgBox(Text, AESWIN, Title)
		If Reply = vbOK Then
			' rensaviaPath must end in a backslash here too, or the path runs into the folder
			' name.
			Path = rensaviaPath & "hydrosft\ratscx\VFRUN66AI.exe"
			fe = fileexists(Path)
			Select Case fe
				'error opening drivers.
				Case -1
					MsgBox("HydroWIN cannot find the FORTRAN drivers to install (" & Path & ").  Please contact RENSAVIA.")
				Case 0
					MsgBox("Unexpected file size: zero bytes [" & Path & "].  Please contact RENSAVIA.")
				Case 1
					' As in Message7, the installer is started and End then closes this
					' application immediately.
					Process.Start(IO.Path.GetFullPath(Replace(Path, "\", IO.Path.DirectorySeparatorChar)))
					End
			End Select
		Else
			'User Clicks No
		End If
	End Sub
	
	''' <summary>
	''' Shows an OK-only box with the default title and never assigns its result, so callers always
	''' get Nothing back. It only informs.
	''' </summary>
	Function MORAMSG() As Object
		Dim AESWIN As Object
		Dim ERR_Renamed As Object
		Dim MSGHEAD As Object
		Dim Text As Object
		Dim Title As Object
		
		Title = "MORA Matrix Instructions"
		' Doubled quotes show as literal quotes around the keys R and Q.
		Text = "Attention!  YOU Will Need to Operate the F0601 Program!" & Chr(10)
		Text = Text & "There are 2 Steps:" & Chr(10)
		Text = Text & "1. Enter ""R"" to Recalculate the LAF0601 Program on a Designated Data File." & Chr(10)
		Text = Text & "2. Press ""Q"" to Quit." & Chr(10)
		Text = Text & "Note: Screen Will Stop Flashing When the LAF0601 Program is Done."
		MsgBox(Text)
	End Function
	
	''' <summary>
	''' Consent prompt for PIPEFLOW. It returns 1 or 0 and leaves Canned as it was.
	''' </summary>
	Function PipeflowMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "PIPEFLOW"
		Text = "Pipe Flow Hydraulics" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the PIPEFLOW program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			PipeflowMSG = 1
		Else
			PipeflowMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for PLM. It writes Canned together with its result, so accepting leaves
	''' Canned at 0.
	''' </summary>
	Function PLMMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "PLM"
		Text = "PLM: Pollutant Loading Module" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "By using the PLM program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			PLMMSG = 1
			Canned = 0
		Else
			PLMMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt titled POST PROCESSOR. Like the RATSCx, WSPG, REPORTS and SCHEMATIC prompts,
	''' it sets Canned along with its 1/0 result.
	''' </summary>
	Function RatPProMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "POST PROCESSOR"
		Text = "Rational Method Analysis" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "By using the POST PROCESSOR program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			RatPProMSG = 1
			Canned = 0
		Else
			RatPProMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt for RATRVSD. Unlike RatPProMSG, Ratsc5MSG and RatWSPGMSG, it does not set
	''' Canned, so callers must use its return value.
	''' </summary>
	Function RatrvsdMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "RATRVSD"
		Text = "Rational Method Analysis" & Chr(10)
		Text = Text & "Riverside/San Diego County Methods" & Chr(10)
		Text = Text & " " & Chr(10)
		Text = Text & "By using the RATRVSD program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			RatrvsdMSG = 1
		Else
			RatrvsdMSG = 0
		End If
	End Function
	
	''' <summary>
	''' Consent prompt for RATSCx. Cancel sets Canned to 1 and returns 0.
	''' </summary>
	Function Ratsc5MSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "RATSCx"
		Text = "Rational Method Analysis" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the RATSCx program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			Ratsc5MSG = 1
			Canned = 0
		Else
			Ratsc5MSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' The WSPG prompt reuses the same heading as Ratsc5MSG and differs only in its title and
	''' program name. It writes Canned as well.
	''' </summary>
	Function RatWSPGMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "WSPG"
		Text = "Rational Method Analysis" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the WSPG program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			RatWSPGMSG = 1
			Canned = 0
		Else
			RatWSPGMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt for REPORTS that writes Canned as the inverse of its result.
	''' </summary>
	Function ReportsMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "REPORTS"
		Text = "Special Reports Options" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the REPORTS program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			ReportsMSG = 1
			Canned = 0
		Else
			ReportsMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Consent prompt for SCHEMATIC, the last of the eight prompts that set Canned.
	''' </summary>
	Function SchmMSG() As Object
		Dim AESWIN As Object
		Dim REPLY As Object
		Dim Text As Object
		
		Dim Title As Object
		
		Title = "SCHEMATIC"
		Text = "SCHEMATIC:" & Chr(10)
		Text = Text & " " & Chr(10)
		
		Text = Text & "By using the SCHEMATIC program, you are" & Chr(10)
		Text = Text & "agreeing to be bound by the terms of" & Chr(10)
		Text = Text & "the RENSAVIA Software License Agreement." & Chr(10)
		AESWIN = 65
		
		REPLY = MsgBox(Text, AESWIN, Title)
		If REPLY = vbOK Then
			SchmMSG = 1
			Canned = 0
		Else
			SchmMSG = 0
			Canned = 1
		End If
		
	End Function
	
	''' <summary>
	''' Welcome box with fixed credit and licensing text, shown with the default OK button and
	''' title.
	''' </summary>
	Public Sub CalmerelBox()
		Dim Text As String
		Text = "Welcome to HydroWIN 2013."
		' vbCrLf is used here instead of the Chr(10) used elsewhere; MsgBox breaks lines on
		' either.
		Text &= vbCrLf & "Copyright " & Chr(169) & " 1996-2013 by RENSAVIA Software."
		Text &= vbCrLf & "This program was written by Alex Sample for RENSAVIA Software."
		Text &= vbCrLf & "If you have a copy of this software, you must have a signed License Agreement with RENSAVIA."
		Text &= vbCrLf & "Please refer all inquiries to RENSAVIA at (555) 555-0100."
		MsgBox(Text)
	End Sub
	
End Module
