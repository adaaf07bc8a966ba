' Shows a text file, whose path is rensaviaPath joined with FnamePath, in a paged fixed-width text
' box and can print the whole file. The page index it selects the 17-line block that ReadABit
' shows. The navigation buttons change it and call ReadABit again, which reopens the file and
' reads it from the start each time. The flags HistMe, BaseMe, ScenMe and DiffMe pick the window
' title on load, and OK and Print clear them.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmTEXT
	Inherits System.Windows.Forms.Form
	
	Const copyright As String = "Copyright (c) 1996-2013 Northwind Modeling Co.   All Rights Reserved"
	
	Sub ReadABit()
		Dim rec, reca, recb, i As Object
		Dim fname, fline As String
		Dim delim As String
        Dim InputLine() As String


        ' Up and Begin are disabled on the first page because there is nothing before it.
        If it = 0 Then
            cmdUP.Enabled = False
            cmdBOF.Enabled = False
        Else
            cmdUP.Enabled = True
            cmdBOF.Enabled = True
        End If


        reca = it * 17 + 1
        recb = it * 17 + 17

        fname = ""
        fline = ""
        delim = vbCrLf
 		fname = rensaviaPath & FnamePath
        ' Sized to recb so that indexes reca through recb fit; the lower slots stay unused.
        ReDim InputLine(recb)
 		FileOpen(1, fname, OpenMode.Input)
 		For i = 0 To it
 			For rec = reca To recb
                    ' Running out of lines disables Down and End and jumps to the display step. A
                    ' short last page then shows only the lines that exist, and a page past the
                    ' end shows empty text.
                    If EOF(1) Then
                        cmdDOWN.Enabled = False
                        cmdEOF.Enabled = False
                        GoTo ShowText
                    Else
                        cmdDOWN.Enabled = True
                        cmdEOF.Enabled = True
                        InputLine(rec) = LineInput(1)
                        ' Each kept line is preceded by a CrLf, so the text starts with an empty
                        ' line.
                        If i = it Then fline = fline & delim & InputLine(rec)
                    End If
 			Next rec
 		Next i
ShowText:
        txtFILE.Font = VB6.FontChangeName(txtFILE.Font, "Courier New")

        txtFILE.Text = fline
        ' Reached on both the normal path and the GoTo path, so the file is closed either way.
        FileClose(1)

	End Sub
	
	Private Sub cmdBOF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBOF.Click
		' Steps back five pages but not below the first: it = 8 gives 3, and it = 3 gives 0.
		If it > 5 Then
			it = it - 5
		Else
			it = 0
		End If
		ReadABit()
	End Sub
	
	Private Sub cmdDOWN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDOWN.Click
		it = it + 1
		ReadABit()
	End Sub
	
	Private Sub cmdEOF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEOF.Click
		' No upper limit applies here; if the new page lies past the end, ReadABit shows empty
		' text and disables Down and End.
		it = it + 5
		ReadABit()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' Resets the page and every mode flag, so the next load starts on the first page with the
		' default title.
		it = 0
		BaseMe = 0
		ScenMe = 0
		DiffMe = 0
		If HistMe = 1 Then
			'Leave (informational)
		End If
		HistMe = 0
	End Sub
	
	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        Dim LPTR As New Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
        Dim OutputLine As String
        Dim TextFilePath As String
        Dim ff As Short
        TextFilePath = rensaviaPath & FnamePath
		ff = FreeFile
		FileOpen(ff, TextFilePath, OpenMode.Input)
		Do While Not EOF(ff)
			OutputLine = LineInput(ff)
			' CurrentX is set again before each line so every printed line starts 750 twips from
			' the left.
			LPTR.CurrentX = 750
			LPTR.Print(OutputLine)
		Loop 
		' EndDoc finishes the print job after the last line.
		LPTR.EndDoc()
        FileClose(ff)
        HistMe = 0
        BaseMe = 0
        DiffMe = 0
        ScenMe = 0
	End Sub
	
	Private Sub cmdUP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUP.Click
		it = it - 1
		ReadABit()
	End Sub
	
	Private Sub frmTEXT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Fills the text box before the title and layout are set.
		ReadABit()
        ' Later tests override earlier ones, so when several flags are 1, DiffMe wins, then
        ' ScenMe, BaseMe, HistMe.
        Me.Text = "NWM Information File"
		If HistMe = 1 Then Me.Text = "Data Base Historian"
		If BaseMe = 1 Then Me.Text = "Baseline"
		If ScenMe = 1 Then Me.Text = "Scenario Test"
		If DiffMe = 1 Then Me.Text = "Differences"
		'UPGRADE_WARNING: Screen property Screen.Twips.Height has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		'UPGRADE_WARNING: Screen property Screen.Twips.Width has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        'UPGRADE_WARNING: Screen property Screen.Twips.Height has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
		
        ' The text box fills the client width and all but the bottom 975 twips, where the picture
        ' boxes sit.
        txtFILE.SetBounds(0, 0, VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width)), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 975))
        Dim EmptySpace As Object 'UPGRADE_WARNING: Couldn't resolve default property of object EmptySpace. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		' EmptySpace is the client height in twips, and the picture-box Y formula reduces to
		' EmptySpace minus 847.5. For a height of 5000 this gives 487.5 + 3665 = 4152.5.
		EmptySpace = VB6.PixelsToTwipsY(Me.ClientRectangle.Height)
        Dim tbWidth As Object 'UPGRADE_WARNING: Couldn't resolve default property of object tbWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		' tbWidth is the client width in twips; the two picture boxes go at one eighth and seven
		' eighths of the width left beside picTextForm.
		tbWidth = VB6.PixelsToTwipsX(Me.ClientRectangle.Width)
		'UPGRADE_WARNING: Couldn't resolve default property of object VB6.PixelsToTwipsX(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object tbWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		picTextForm.SetBounds(VB6.TwipsToPixelsX((tbWidth - VB6.PixelsToTwipsX(picTextForm.Width)) / 8), VB6.TwipsToPixelsY((EmptySpace - (EmptySpace - 975)) / 2 + ((EmptySpace - 975) - 360)), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
		'UPGRADE_WARNING: Couldn't resolve default property of object VB6.PixelsToTwipsX(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object tbWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		picTextForm2.SetBounds(VB6.TwipsToPixelsX(7 * (tbWidth - VB6.PixelsToTwipsX(picTextForm.Width)) / 8), VB6.TwipsToPixelsY((EmptySpace - (EmptySpace - 975)) / 2 + ((EmptySpace - 975) - 360)), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
	End Sub
	
	''' <summary>
	''' Empty and has no Handles clause.
	''' </summary>
	Private Sub VScroll1_Change()
		
	End Sub
End Class
