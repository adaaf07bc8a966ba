' Fills a list with entry names read from the HISTZZ.IDX file under rensaviaPath, ratscxPath and
' XX, and opens one on double-click. A double-click stores the chosen text in HistList.Value,
' builds FnamePath from it, sets HistMe to 1 and calls CallHelp. Exit closes the form, sets
' IdeasMode to 3, shows frmSIMS and resets HistMe to 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmList3
    Inherits System.Windows.Forms.Form
	
	Private Const copyright As String = "Copyright (c) 1996-2013 Example Vendor Ltd.   All Rights Reserved"

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		
		Me.Close()
		IdeasMode = 3
		Call MouseWait
		Call frmSIMS.Show
		HistMe = 0
		
	End Sub
	
	Private Sub frmList3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim num As Integer
		
		Dim nline As Integer
		
		Dim fnum As Integer
        Dim i, x As Integer


        Dim strIn As String

        i = 0
        nline = 0
        strIn = ""
        num = 0
		
		'CENTER FORM
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)

        fnum = FreeFile()

        strIn = rensaviaPath & ratscxPath & XX & "HISTZZ.IDX"
        FileOpen(fnum, strIn, OpenMode.Input)

        ' The first line holds the count of entry lines that follow, so with a count of 0 the list
        ' stays empty.
        nline = LineInput(fnum)
        Dim sID As String = ""
        For x = 1 To nline
            sID = LineInput(fnum)
            If x >= 1 Then
                List1.Items.Add(sID)
            End If
        Next x

        FileClose(fnum)

    End Sub
	
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		
		' Any error raised by the assignments or by CallHelp jumps to L0 and shows the
		' not-generated message.
		On Error GoTo L0
		
		HistList.Value = List1.Text
		FnamePath = ratscxPath & HistList.Value
		HistMe = 1
		CallHelp()
		Exit Sub
L0: 
		MsgBox(("This File Has Not Been Generated Yet."))
		
	End Sub
End Class
