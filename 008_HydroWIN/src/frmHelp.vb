' Provides a help window whose buttons start support installers, run driver checks, open
' documentation files and launch a web helper. Most installer handlers build a path from
' rensaviaPath and pass it to fileexists, whose status code picks the outcome: -1 reports a
' missing file, 0 a zero-byte file, and 1 starts the file. The document buttons go through
' LaunchDoc, which, like the readme button, sets the shared FnamePath before calling CallHelp.
' Loading the form centers the window and fixes its narrow width, and cmdDocs toggles between that
' width and a wider one.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmHelp
	
	Const copyright As String = "Copyright (c) 2005-2013 Northwind Hydrotools, Inc.   All Rights Reserved"
	
	Private Sub cmdRENSAVIAInstall_Click()

        MsgBox("Please exit HydroWIN, insert the RENSAVIA CD, and follow the onscreen installation wizard.")
	End Sub
	
	Private Sub cmdRENSAVIAWeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRENSAVIAWeb.Click
		Dim r As Object
		
		' Shell starts the helper executable with the page as its argument, minimized but focused.
		' Because Wait is False, it returns at once without waiting for the helper to exit.
		r = Shell(rensaviaPath & ratscxPath & "iweb.exe www.hydrodesk.example/NoFlash/faq.html", AppWinStyle.MinimizedFocus, False)
		
	End Sub
	
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	
	Private Sub cmdMedic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMedic.Click
		Dim keyDrivers As String
		Dim fsize As Short
		
		keyDrivers = ""
		
		' The path is relative to rensaviaPath and uses backslashes; the launch step below
		' converts it before starting it.
		keyDrivers = rensaviaPath & "sentinel drivers\SentinelMedic.exe"
		fsize = -1
		fsize = fileexists(keyDrivers)
		
		' Only -1, 0 and 1 are handled; any other value matches no Case, so the click does
		' nothing.
		Select Case fsize
			
			Case -1
				
				MsgBox("HydroWIN cannot find the Sentinel Medic setup software (" & keyDrivers & ").  Please contact RENSAVIA.")
				
			Case 0
				
				MsgBox("Unexpected file size: zero bytes [" & keyDrivers & "].  Please contact RENSAVIA.")
				
			Case 1
				
				' Backslashes become the platform separator, then GetFullPath turns a relative
				' rensaviaPath into an absolute path against the current directory before
				' Process.Start runs the file.
				System.Diagnostics.Process.Start(IO.Path.GetFullPath(Replace(keyDrivers, "\", IO.Path.DirectorySeparatorChar)))
				
		End Select
		
	End Sub
	
	Private Sub cmdMedic2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMedic2.Click
		Dim keyDrivers As String
		Dim fsize As Short
		
		keyDrivers = ""
		
		' This is an absolute path, not based on rensaviaPath, so it is found only where the
		' Install button's setup puts it.
		keyDrivers = "C:\Program Files\Rainbow Technologies\Sentinel Medic\SentMed.exe"
		fsize = -1
		' The status codes are read exactly as in cmdMedic_Click; only the missing-file message
		' differs, pointing to the Install button.
		fsize = fileexists(keyDrivers)
		
		Select Case fsize
			
			Case -1
				
				MsgBox("HydroWIN cannot find the Sentinel Medic software (" & keyDrivers & ").  Please try the Install button, or contact RENSAVIA.")
				
			Case 0
				
				MsgBox("Unexpected file size: zero bytes [" & keyDrivers & "].  Please contact RENSAVIA.")
				
			Case 1
				
				System.Diagnostics.Process.Start(IO.Path.GetFullPath(Replace(keyDrivers, "\", IO.Path.DirectorySeparatorChar)))
				
		End Select
		
	End Sub
	
	Private Sub cmdRainbowInstall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRainbowInstall.Click
		Dim keyDrivers As String
		Dim fsize As Short
		
		keyDrivers = ""
		
		' Same check-then-start pattern as the other installer buttons, with a different
		' executable under the same drivers folder.
		keyDrivers = rensaviaPath & "sentinel drivers\rainbowssd539.exe"
		fsize = -1
		fsize = fileexists(keyDrivers)
		
		Select Case fsize
			
			Case -1
				
				MsgBox("HydroWIN cannot find the security drivers to install (" & keyDrivers & ").  Please contact RENSAVIA.")
				
			Case 0
				
				MsgBox("Unexpected file size: zero bytes [" & keyDrivers & "].  Please contact RENSAVIA.")
				
			Case 1
				
				System.Diagnostics.Process.Start(IO.Path.GetFullPath(Replace(keyDrivers, "\", IO.Path.DirectorySeparatorChar)))
				
		End Select
		
	End Sub
	
	Private Sub cmdRainbowTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRainbowTest.Click
		Dim lptDrivers As String
		
		' CheckLPTKeyDrivers returns a report string that is shown as is; nothing here parses or
		' acts on it.
		lptDrivers = CheckLPTKeyDrivers
		MsgBox(lptDrivers)
		
	End Sub
	
	Private Sub cmdReadme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadme.Click
		
		' FnamePath is set before CallHelp and holds a bare name with no rensaviaPath prefix, the
		' same convention LaunchDoc follows.
		FnamePath = "readme.txt"
        CallHelp()
		
	End Sub
	
	Private Sub cmdSuperProInstall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSuperProInstall.Click
		Dim keyDrivers As String
		Dim fsize As Short
		
		keyDrivers = ""
		
		keyDrivers = rensaviaPath & "sentinel drivers\Sentinel Protection Installer 7.6.5.exe"
		fsize = -1
		fsize = fileexists(keyDrivers)
		
		Select Case fsize
			
			Case -1
				
				MsgBox("HydroWIN cannot find the security drivers to install (" & keyDrivers & ").  Please contact RENSAVIA.")
				
			Case 0
				
				MsgBox("Unexpected file size: zero bytes [" & keyDrivers & "].  Please contact RENSAVIA.")
				
			Case 1
				
				System.Diagnostics.Process.Start(IO.Path.GetFullPath(Replace(keyDrivers, "\", IO.Path.DirectorySeparatorChar)))
				
		End Select
		
	End Sub
	
	Private Sub cmdSuperProTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSuperProTest.Click
		Dim keyDrivers As String
		
		keyDrivers = ""
		
		' As with the LPT test, the returned text goes straight to the message box.
		keyDrivers = CheckUSBKeyDrivers
		MsgBox(keyDrivers)
		
	End Sub
	
	Private Sub cmdVFInstall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVFInstall.Click
		Dim vfDrivers As String
		Dim logVar As Short
		
		vfDrivers = ""
		
		' Unlike the driver installers, this path puts ratscxPath after rensaviaPath, the same
		' prefix the web helper uses.
		vfDrivers = rensaviaPath & ratscxPath & "VFRUN66AI.exe"
		logVar = -1
		logVar = fileexists(vfDrivers)
		
		' logVar takes the role fsize has in the other handlers, with the same three status codes.
		Select Case logVar
			
			Case -1
				
				MsgBox("HydroWIN cannot find the Visual FORTRAN drivers to install (" & vfDrivers & ").  Please contact RENSAVIA.")
				
			Case 0
				
				MsgBox("Unexpected file size: zero bytes [" & vfDrivers & "].  Please contact RENSAVIA.")
				
			Case 1
				
				System.Diagnostics.Process.Start(IO.Path.GetFullPath(Replace(vfDrivers, "\", IO.Path.DirectorySeparatorChar)))
				
		End Select
		
	End Sub
	
	Private Sub cmdVFTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVFTest.Click
		Dim vfDrivers As String
		
		vfDrivers = CheckVFDrivers
		MsgBox(vfDrivers)
		
	End Sub
	
	Private Sub frmHelp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Me.Text = "RENSAVIA2013 Help"
        ' The window is centered by converting screen and form widths to twips, halving each and
        ' subtracting, then converting back to pixels. For example, a 1920-pixel screen and a
        ' 700-pixel form give 960 - 350 = 610. BoundsSpecified.Location means only X and Y apply,
        ' so the 0, 0 size is ignored.
        SetBounds(CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.PixelsToTwipsX(Me.Width) / 2))), CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.PixelsToTwipsY(Me.Height) / 2))), 0, 0, BoundsSpecified.Location)
		' The width is narrowed after centering, so the offset comes from the designer width and
		' the narrow window sits left of true center.
		Me.Width = 495
		
	End Sub
	
	Private Sub cmdDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDocs.Click
		
        ' Only a width of exactly 700 counts as open. Any other width, such as 495 or a size the
        ' user dragged to, widens the form to 700.
        If Me.Width = 700 Then
            Me.Width = 495
            cmdDocs.Text = "Open >>"
        Else
            Me.Width = 700
            cmdDocs.Text = "<< Close"
        End If

	End Sub
	
	Private Sub Label1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label1.Click
		Dim r As Object
		
		r = Shell(rensaviaPath & ratscxPath & "iweb.exe www.bookpress.example/RENSAVIA/indexnoflash.html", AppWinStyle.MinimizedFocus)
		
	End Sub
	
	Private Sub LaunchDoc(ByVal fname As String)
		Dim fsize As Integer
		Dim fullpath As String
		
		fullpath = rensaviaPath & fname
		' fname is relative, for example doc\RENSAVIA_Flood_Control.pdf, and is checked under
		' rensaviaPath.
		fsize = fileexists(fullpath)
		
		' Only status 1 opens the document; -1, 0 and any other code all lead to the same
		' not-found message.
		If fsize = 1 Then
			' FnamePath gets the relative name, as cmdReadme_Click passes readme.txt, while the
			' existence check above prefixes rensaviaPath.
			FnamePath = fname
            CallHelp()
		Else
			MsgBox("Sorry, RENSAVIA Help cannot find its target, " & fname & ".  You may need to download the documentation files from the RENSAVIA website.")
		End If
		
	End Sub
	
	Private Sub btnFlood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlood.Click
		Dim fname As String
		
		' Each document button passes a backslash-separated path relative to rensaviaPath and lets
		' LaunchDoc do the check and open.
		fname = "doc\RENSAVIA_Flood_Control.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnArid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArid.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Hydrologic_Modeling_for_the_Arid_Southwest_United_States.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnDebris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebris.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Estimating_Debris_Volumes_For_Flood_Control.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnCHforCE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCHforCE.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Computational_Hydraulics_for_Civil_Engineers.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnIrregular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIrregular.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Computational_Hydraulics_in_Irregular_Channels.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnEnviroWR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviroWR.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Computer_Methods_In_Environmental_And_Water_Resources_Engineering.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnUrbWatershed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUrbWatershed.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Computer_Methods_in_Urban_Watershed_Hydraulics.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnUrbWH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUrbWH.Click
		Dim fname As String
		
		fname = "doc\RENSAVIA_Computer_Methods_In_Water_Resources.pdf"
		
		LaunchDoc(fname)
		
	End Sub
	
	Private Sub btnSIMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIMS.Click
		Dim fname As String
		
		' This manual sits under hydrosft\ratscx, not doc, but still resolves against rensaviaPath
		' in LaunchDoc.
		fname = "hydrosft\ratscx\sims.pdf"
		
		LaunchDoc(fname)
		
	End Sub
End Class
