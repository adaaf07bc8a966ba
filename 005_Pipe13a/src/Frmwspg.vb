' Lets the user edit a three-line banner and enter a downstream station, then passes both to the
' external pipe03 routine through the pipe.xyz file under g_path. On load it writes the base file
' name to pipe.xyz, calls pipe03 with code 2, reads back the banner file path and banner option,
' and fills the three boxes from that file when the option is 1. Enter moves focus down the chain
' to the station box and then the button. The button rewrites the banner file and pipe.xyz, hides
' the form, calls pipe03 with code 55 and opens the results in WordPad.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Friend Class Frmwspg
    Inherits System.Windows.Forms.Form
    Dim fnum As Short
    Dim fname As String
    Dim kk1, kk2 As Short

    Private Sub Frmwspg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        fnum = FreeFile()
        fname = g_path & "pipe.xyz"

        FileOpen(fnum, fname, OpenMode.Output)
        PrintLine(fnum, pipefile)
        FileClose(fnum)

        kk1 = 2
        ' After this call, the reads below expect pipe.xyz to begin with the banner file path and
        ' the banner option, not the single name written above.
        pipe03(kk1, kk2)

        fname = g_path & "pipe.xyz"
        fnum = FreeFile()
        FileOpen(fnum, fname, OpenMode.Input)
        Input(fnum, banfile)
        Input(fnum, popt)
        FileClose(fnum)

        ' With any other option the boxes keep their designer text. With 1, the banner file must
        ' hold at least three lines, or LineInput fails at end of file.
        If popt = 1 Then
            'READ 3 LINES OF BANNER DATA
            fnum = FreeFile()
            fname = banfile
            FileOpen(fnum, fname, OpenMode.Input)
            TxtLine1.Text = LineInput(fnum)
            TxtLine2.Text = LineInput(fnum)
            TxtLine3.Text = LineInput(fnum)
            FileClose(fnum)
        End If
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        '   HIDE ME
        If txtxx.Text = "" Then
            MsgBox("Incomplete Data", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End If
        fnum = FreeFile()
        fname = banfile

        FileOpen(fnum, fname, OpenMode.Output)
        PrintLine(fnum, TxtLine1.Text)
        PrintLine(fnum, TxtLine2.Text)
        PrintLine(fnum, TxtLine3.Text)
        FileClose(fnum)

        fnum = FreeFile()
        fname = g_path & "pipe.xyz"

        ' Output mode truncates the file, so pipe.xyz holds exactly these five lines for the next
        ' pipe03 call.
        FileOpen(fnum, fname, OpenMode.Output)

        PrintLine(fnum, pipefile) '  LINE1... BASE FILE NAME
        PrintLine(fnum, TxtLine1.Text) '  LINE2:  BANNER L1
        PrintLine(fnum, TxtLine2.Text) '  LINE3:  BANNER L2
        PrintLine(fnum, TxtLine3.Text) '  LINE4:  BANNER L3

        PrintLine(fnum, test) '  LAST LINE:  DOWNSTREAM STATION NUMBER
        FileClose(fnum)

        Me.Hide()
        ' The form is hidden before the code-55 call, and the results file is opened only after
        ' that call returns.
        kk1 = 55
        pipe03(kk1, kk2)
        fname = g_path & "1234.tmp"
        WordPadResults()
    End Sub
    Private Sub TxtLine1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            TxtLine2.Focus()
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TxtLine2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            TxtLine3.Focus()
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TxtLine3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtLine3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            txtxx.Focus()
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtxx_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxx.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' With Option Strict Off the text is converted to a number for the comparisons, so "10000"
        ' passes, "10000.5" and "-1" fail, and "250.5" is stored in test as 250.5.
        If Not IsNumeric(txtxx.Text) Then
            Cancel = True
        ElseIf (txtxx.Text < 0) Or (txtxx.Text > 10000) Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter downstream station between [0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            test = txtxx.Text
        End If

        ' Setting Cancel keeps focus in the box until a valid station is entered.
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtxx_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxx.KeyPress
        Dim Cancel As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter repeats the Validating check, so a valid value is stored and focus jumps to the
        ' button. Other keys pass through unchanged.
        If KeyAscii = 13 Then
            If Not IsNumeric(txtxx.Text) Then
                Cancel = True
            ElseIf (txtxx.Text < 0) Or (txtxx.Text > 10000) Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter downstream station between [0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                test = txtxx.Text
                Command1.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    
End Class
