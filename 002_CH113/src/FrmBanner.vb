' Collects a three-line problem description and appends it, followed by text taken from a
' temporary file, to a report file. The lines are also kept in g_strBanner, so the next load of
' the form shows them again. Enter moves focus down the fields and then to the button. Clicking
' the button hands control to one of two forms.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class FrmBanner
	Inherits System.Windows.Forms.Form
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		
		Dim Gotit As Short
		' Reads the whole of 1234.tmp as one string, then deletes it. The file must exist on every
		' click.
		Gotit = FreeFile
		Dim DataFl1 As String
		DataFl1 = path & "\1234.tmp"
		FileOpen(Gotit, DataFl1, OpenMode.Input)
		Dim Line_Renamed As String = ""
		Line_Renamed = InputString(Gotit, LOF(Gotit))
		FileClose(Gotit)
		Kill(DataFl1)
		
		
		FrmOutput.Close()
		
		Dim envjr As String = path & "\ch1.tmp"
		
		Dim Gotit4 As Short
		Gotit4 = FreeFile
		' Append mode keeps the earlier content of ch1.tmp. The typed lines come first, then the
		' text read from 1234.tmp.
		FileOpen(Gotit4, envjr, OpenMode.Append)
		PrintLine(Gotit4, "  Problem Descriptions:")
		PrintLine(Gotit4, "   " & TxtLine1.Text)
		PrintLine(Gotit4, "   " & TxtLine2.Text)
		PrintLine(Gotit4, "   " & TxtLine3.Text)
        PrintLine(Gotit4, Line_Renamed)
		FileClose(Gotit4)
		
		' store banner description
		g_strBanner(1) = TxtLine1.Text
		g_strBanner(2) = TxtLine2.Text
		g_strBanner(3) = TxtLine3.Text
		
		Me.Hide()
		' `And` evaluates both tests. frmKrout opens only when Kvar is at least 3 and Fl2 is 99;
		' otherwise frmCH1 opens.
		If Kvar >= 3 And Fl2 = 99 Then
			frmKrout.Show()
		Else
			frmCH1.Show()
		End If
	End Sub
	
    Private Sub FrmBanner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		With Me
			.Height = VB6.TwipsToPixelsY(10875)
			.Width = VB6.TwipsToPixelsX(15030)
            ' Centres the form: screen size minus form size, halved, worked in twips. At 15 twips
            ' per pixel the form is 1002 pixels wide, so on a 1920-pixel screen Left is 459.
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		End With
		TxtLine1.Text = g_strBanner(1)
		TxtLine2.Text = g_strBanner(2)
		TxtLine3.Text = g_strBanner(3)
	End Sub
	
	
    Private Sub TxtLine1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine1.KeyPress
        ' Enter (13) moves focus to the next field; other keys pass through unchanged.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 13 'Enter key
                TxtLine2.Focus()
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
    Private Sub TxtLine2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 13 'Enter key
                TxtLine3.Focus()
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
    Private Sub TxtLine3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 13 'Enter key
                Command1.Focus()
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
