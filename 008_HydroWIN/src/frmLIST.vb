' Shows the files in rensaviaPath and opens help for whichever one the user picks. On load the
' form centres itself on the primary screen and points File1 at rensaviaPath. A double-click
' stores the chosen name in the shared FnamePath, calls CallHelp and closes the form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmLIST
	Inherits System.Windows.Forms.Form
	Private Const copyright As String = "Copyright (c) 1996-2013 Riverbend Software, Inc.   All Rights Reserved"
	
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		' The form closes first, and then frmMORA is shown so the user returns to it.
		Me.Close()
        frmMORA.Show()
	End Sub
	
	Private Sub Command1_Click()
		Me.Close()
	End Sub
	
	Private Sub File1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.DoubleClick
		' FileName is the bare name, relative to File1.Path (rensaviaPath).
		FnamePath = File1.FileName
		' FnamePath is assigned before CallHelp is invoked, so the selection is already stored
		' when that call runs.
		CallHelp()
		'UPGRADE_WARNING: Unload was upgraded to System.Windows.Forms.Form.Close and has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="E9E157F0-EF0C-4016-A0FB-A740EEED2ECA"'
		Me.Close()
	End Sub
	
	Private Sub frmLIST_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The twips round trip nets out to (screen width − form width) / 2 pixels. For example, a
		' 1024-pixel screen and a 400-pixel form give Left = 312.
		Left = CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2))
		Top = CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2))
		
		File1.Path = rensaviaPath
		
		
	End Sub
End Class
