' Lets the user pick one of three hydraulics programs from List1 and prepares AESCOM.DAT for it. A
' double-click sets the shared HydraulicsProgram to 1, 2 or 3 and then calls MakeAESCOM. For the
' first two choices it then launches an executable from rensaviaPath & ratscxPath and closes. The
' third choice only writes the file and warns the user, leaving the form open. cmdExit starts
' disabled, and nothing shown here enables it.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmList2
	Inherits System.Windows.Forms.Form
	Private Const copyright As String = "Copyright (c) 1996-2013 Riverbend Software, Inc.   All Rights Reserved"
	
	''' <summary>
	''' Overwrites AESCOM.DAT with XX and IdeasMode, plus ten more lines only when IdeasMode is 0.
	''' Callers set HydraulicsProgram first.
	''' </summary>
	Private Sub MakeAESCOM()
		Dim X
		
		' Output mode truncates any existing AESCOM.DAT. The path is plain string concatenation,
		' with no separator inserted between the parts.
		FileOpen(62, rensaviaPath & ratscxPath & "AESCOM.DAT", OpenMode.Output)
		'UPGRADE_WARNING: Couldn't resolve default property of object XX. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		PrintLine(62, XX) 'Iterate or Normal
		PrintLine(62, IdeasMode) 'Do (1) or Don't (0) Create IDEAS file
        If IdeasMode = 0 Then
            PrintLine(62, "0.0")
            ' Values 1, 2 and 3 become "1.0", "2.0" and "3.0"; any other value falls back to
            ' "0.0". For example, HydraulicsProgram = 2 makes the fourth line "2.0".
            If HydraulicsProgram = 1 Then
                PrintLine(62, "1.0")
            ElseIf HydraulicsProgram = 2 Then
                PrintLine(62, "2.0")
            ElseIf HydraulicsProgram = 3 Then
                PrintLine(62, "3.0")
            Else
                PrintLine(62, "0.0")
            End If
            ' Eight zero-valued placeholder lines complete the block.
            For X = 1 To 8
                PrintLine(62, "00000.00000")
            Next X
        End If
		FileClose(62)
	End Sub
	
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
	
	Private Sub Command1_Click()
		Me.Close()
	End Sub
	
	Private Sub frmList2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Left = CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2))
        Top = CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2))
        List1.Items.Add("Woodcrest WSPG")
        List1.Items.Add("STORM-Plus")
        List1.Items.Add("RENSAVIA Pipeflow")
        cmdExit.Enabled = False
    End Sub

    Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
        Dim A
        ' Indexes are tested in order 0, 1, 2, so only the first selected item acts. With nothing
        ' selected no branch runs, and no file is written.
        If List1.GetSelected(0) = True Then
            HydraulicsProgram = 1

            MakeAESCOM()
            ' AESCOM.DAT is already closed when Shell starts the program. Shell returns without
            ' waiting, so this form closes while the program is still running.
            A = Shell(rensaviaPath & ratscxPath & "rwspg13.exe", AppWinStyle.NormalFocus)
            Me.Close()
        ElseIf List1.GetSelected(1) = True Then
            HydraulicsProgram = 2

            MakeAESCOM()
            A = Shell(rensaviaPath & ratscxPath & "rwspg113.exe", AppWinStyle.NormalFocus)
            Me.Close()
        ElseIf List1.GetSelected(2) = True Then
            HydraulicsProgram = 3
            MakeAESCOM()
            ' No program is launched and the form stays open, so the user can choose again.
            MsgBox("Warning: This Option Only Creates a Hydraulics Program File.  It Does NOT Connect to the Next Logic Button.", MsgBoxStyle.Information)
        End If
	End Sub
End Class
