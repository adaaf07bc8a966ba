' Lets the user edit three banner lines kept in the file named by banfile. The lines are prefilled
' from that file when popt is 1. Clicking the button writes them back and hides the form, then
' either runs pipe03 and WordPadResults when xmod is 1 or shows Frmgvf. Pressing Enter moves focus
' through the three boxes to the button.
Option Strict Off
Option Explicit On
Friend Class FrmBanner
	Inherits System.Windows.Forms.Form
	
    Dim fnum As Short
    Dim fname As String
    Dim kk1 As Short
    Dim kk2 As Short
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        fnum = FreeFile() 'Get unused file number
        fname = banfile 'New file name
        ' Output mode truncates the file, so the three lines replace its earlier contents in the
        ' order that the load handler reads them back.
        FileOpen(fnum, fname, OpenMode.Output)
        PrintLine(fnum, TxtLine1.Text)
        PrintLine(fnum, TxtLine2.Text)
        PrintLine(fnum, TxtLine3.Text)
        FileClose(fnum)
        Me.Hide()
        If xmod = 1 Then
            kk1 = 22
            pipe03(kk1, kk2)
            fname = g_path & "1234.tmp"
            WordPadResults()
        Else
            Frmgvf.Show() 'Load Results
        End If
    End Sub
    Private Sub FrmBanner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim st As String
        If popt = 1 Then
            fnum = FreeFile() 'Get unused file number
            fname = banfile 'New file name
            ' Each LineInput reads one line, so the file must hold at least three lines, one per
            ' text box.
            FileOpen(fnum, fname, OpenMode.Input)
            st = LineInput(fnum)
            TxtLine1.Text = st
            st = LineInput(fnum)
            TxtLine2.Text = st
            st = LineInput(fnum)
            TxtLine3.Text = st
            FileClose(fnum)
        End If
    End Sub
    Private Sub TxtLine1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then TxtLine2.Focus()
        ' The key code is written back unchanged, so Enter still reaches the box after focus
        ' moves; only a zero code is swallowed.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub TxtLine2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then TxtLine3.Focus()
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub TxtLine3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then Command1.Focus()
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
