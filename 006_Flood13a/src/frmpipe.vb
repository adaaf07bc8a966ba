''' <summary>
''' Collects the inputs for one pipe reach: stream number, upstream and downstream elevations, pipe
''' length, diameter, friction factor, and beginning and ending times. Each text box is checked
''' twice, once on Enter in its KeyPress handler and once in its Validating handler, and an accepted
''' value is copied into a shared variable (xna, e1, e2, xlp, diam, xnp, time1, time2). On Enter,
''' focus moves through the boxes in that same order and ends on Command1. Order matters because the
''' downstream elevation is bounded by the current e1 and the ending time by the current time1.
''' Command1 re-checks the fields against each other, writes them to a file under g_path, calls
''' FLD03, and then shows the next form according to ProcessValue.
''' </summary>
Friend Class frmpipe
    Inherits System.Windows.Forms.Form
    'FLOODf13.FRM FOR FLD13.EXE
    '--------------------------------------------------------------
    '08/04/94--Time steps for FLDWAV output:
    '          minimum and maximum feasible values are determined
    '          for each upstream boundary point:
    '          allowable values are shown in brackets
    '             .  .008<=xnp<=.999
    '             . .3m<=diam<=30m
    '             .  -200<=e2<e1<=10000
    '             .  1<=xlp<=1000
    '             .  time1>=0
    '             .  duration=<36 days
    '--------------------------------------------------------------
    '--------------------------------------------------------------
    'This module contains the Form_Load, Show, Validate, and Click
    'events for the Routing Reach Data   Form.

    '08/04/95--This module contains the Form_Load, Show, Validate, and Click
    '          events for the Routing Reach Data  Form.
    '--------------------------------------------------------------

    Dim temp1, temp2 As Double 'allowable ranges are stored in these variables
    ''' <summary>
    ''' kk1 is set in Command1 to 36 or 10, and then passed with kk2 to FLD03.
    ''' </summary>
    Dim kk1, kk2 As Short '09/02/96--was integer
    ''' <summary>
    ''' Holds the failure flag for the KeyPress handlers; each of them resets it to False first. The
    ''' Validating handlers use a local flag instead.
    ''' </summary>
    Dim Cancel As Boolean
    ''' <summary>
    ''' Returns to the main form. The Load handler renames this button "Cancel" whenever
    ''' ProcessValue is not 3.
    ''' </summary>
    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
        'XXXXXXXX.ClickX="Close Routing Reach Data  Form and return to Form MAIN"
        Me.Hide()
        ' kko is shared state and is cleared before leaving.
        kko = 0
        Me.Close()
        frmFlood.Show()

    End Sub
    ''' <summary>
    ''' Writes the reach data and hands off to FLD03. The per-field handlers only run for boxes that
    ''' were edited or visited, so these checks cover values that never passed through them.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        'Command1.ClickX="Write Routing Reach Data  into NORMALD file."
        Dim fn As String
        Dim kfile, keyrec As Short
        Dim zn3 As Double
        ' Also catches an e1 lowered after e2 was accepted, because txte2 compares only against
        ' the e1 current at that moment. For example, e2 = 40 accepted with e1 = 50, then e1
        ' changed to 30, is rejected here.
        If e1 <= e2 Then
            Beep()
            MsgBox("Please enter elevations", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If xlp < 1 Then
            Beep()
            MsgBox("Please enter pipe length", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only the lower diameter bound is re-checked: 1.0 when UnitsValue is 2, which the Load
        ' labels show as feet, and 0.3 otherwise (m). The upper bounds are enforced only by the
        ' field handlers.
        If UnitsValue = 2 Then temp1 = 1.0# Else temp1 = 0.3
        If diam < temp1 Then
            Beep()
            MsgBox("Please enter pipe diameter", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If xnp < 0.008 Then
            Beep()
            MsgBox("Please enter pipe friction factor", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The ending-time handlers accept time2 equal to time1, but this check rejects it, so the
        ' interval must be strictly positive.
        If time1 >= time2 Then
            Beep()
            MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The output file name depends on ProcessValue: fld03.zzz for 3 and fld03.xyz otherwise.
        ' Both files are in g_path.
        If ProcessValue = 3 Then fn = g_path & "fld03.zzz" Else fn = g_path & "fld03.xyz"
        ' finit is written as the second header line only in the non-3 branch below.
        finit = -222222.0#
        kfile = FreeFile()
        ' OpenMode.Output creates the file or truncates an existing one, so any earlier contents
        ' are replaced.
        FileOpen(kfile, fn, OpenMode.Output)
        ' The two header lines differ by mode: kedit and ksum when ProcessValue is 3, fldfile and
        ' finit otherwise.
        If ProcessValue = 3 Then
            PrintLine(kfile, kedit)
            PrintLine(kfile, ksum)
        Else
            PrintLine(kfile, fldfile)
            PrintLine(kfile, finit)
        End If
        ' When kauth is 0, the pipe length written is forced to 31.4 whatever was entered. The
        ' text box is not updated to match.
        kauth = kautho(kkuh) 'keyread authorization code
        If kauth = 0 Then xlp = 31.4
        ' zn3 is always written as 4.0. It sits between the shared zn1 and zn2 and the reach
        ' values.
        zn3 = 4.0#
        ' Each PrintLine puts one value on its own line, giving 13 lines in all with the header.
        ' Changing the order or count changes the file layout.
        PrintLine(kfile, zn1)
        PrintLine(kfile, zn2)
        PrintLine(kfile, zn3)
        PrintLine(kfile, xna)
        PrintLine(kfile, xlp)
        PrintLine(kfile, xnp)
        PrintLine(kfile, e1)
        PrintLine(kfile, e2)
        PrintLine(kfile, diam)
        PrintLine(kfile, time1)
        PrintLine(kfile, time2)
        ' The file is closed before FLD03 is called, so everything written is flushed to disk
        ' first.
        FileClose(kfile)
        Me.Close()
        ' kk1 tells FLD03 which of the two modes it is called from: 36 for ProcessValue 3 and 10
        ' otherwise.
        If ProcessValue = 3 Then kk1 = 36 Else kk1 = 10
        FLD03(kk1, kk2)
        ' The next form follows the same mode split: frmeditorw when ProcessValue is 3, FrmOutput
        ' otherwise.
        If ProcessValue = 3 Then frmeditorw.Show() Else FrmOutput.Show()
    End Sub
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        'Command2.ClickX="Terminate program."
        Me.Close()
        End 'gracefully unloads and terminates current project
    End Sub
    ''' <summary>
    ''' Sets unit-dependent labels and, in mode 3, refills the boxes from the shared values.
    ''' </summary>
    Private Sub frmpipe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'This event occurs Form_Load()   'starts automatically at start of form
        'First, change from english units to metric units, if necessary

        kauth = kautho(kkuh)
        ' LabelDemo is shown only when kauth is 0, the same condition that forces xlp to 31.4 in
        ' Command1.
        If kauth = 0 Then LabelDemo.Visible = True
        ' The range text shown here matches the diameter bounds used in txtdiam and Command1: 1 to
        ' 100 when UnitsValue is 2, and 0.3 to 30 otherwise.
        If UnitsValue = 2 Then
            Label7.Text = "Pipe Diameter (feet)"
            Label6.Text = ":ALLOWABLE VALUES ARE [1] TO [100]"
        Else
            Label7.Text = "Pipe Diameter (m)"
            Label6.Text = ":ALLOWABLE VALUES ARE [0.3] TO [30]"
        End If
        If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"

        ' Only mode 3 prefills the boxes, by implicit conversion of the shared numbers to text. In
        ' other modes the boxes keep their designer contents until edited.
        If ProcessValue = 3 Then
            txtxna.Text = xna
            txte1.Text = e1 : txte2.Text = e2
            txtxlp.Text = xlp
            txtdiam.Text = diam
            txtxnp.Text = xnp
            Txttime1.Text = time1
            Txttime2.Text = time2
        End If
    End Sub
    ''' <summary>
    ''' Accepts a stream number from 1 to 5. The handler starts from the incoming Cancel, so a
    ''' failure already flagged stays flagged.
    ''' </summary>
    Private Sub txtxna_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        Dim i As Short
        If Not IsNumeric(txtxna.Text) Then
            i = -99
            cancl = True
        ElseIf CDbl(txtxna.Text) < 1 Or CDbl(txtxna.Text) > 5 Then
            i = -99
            cancl = True
        Else
            ' Fix truncates to pick the istream slot, while xna keeps the full value. For example,
            ' 2.7 checks istream(2) but stores xna = 2.7.
            i = Fix(CDbl(txtxna.Text))
            ' Outside mode 3 an empty stream is refused. In mode 3 any stream from 1 to 5 is
            ' accepted.
            If istream(i) = 0 And ProcessValue <> 3 Then cancl = True
        End If
        If cancl Then
            Beep()
            ' -99 marks text that is not a stream number, which selects the range message instead of the
            ' empty-stream message.
            If i = -99 Then
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Stream Number [" & CStr(i) & "] is Empty!", MsgBoxStyle.Exclamation)
            End If
        Else
            xna = CDbl(txtxna.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' Accepts an upstream elevation from -100 to 10000 inclusive.
    ''' </summary>
    Private Sub txte1_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txte1.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        If Not IsNumeric(txte1.Text) Then
            cancl = True
        ElseIf CDbl(txte1.Text) < -100 Or CDbl(txte1.Text) > 10000 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            MsgBox("Please enter upstream elevation in range [-100. to 10000.]", MsgBoxStyle.Exclamation)
        Else
            e1 = CDbl(txte1.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' The downstream elevation must be at least -200 and strictly below the e1 accepted so far.
    ''' With e1 = 50, the value 50 fails and 49.9 passes.
    ''' </summary>
    Private Sub txte2_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txte2.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        If Not IsNumeric(txte2.Text) Then
            cancl = True
        ElseIf CDbl(txte2.Text) < -200 Or CDbl(txte2.Text) >= e1 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            ' The message shows the current e1 as the upper end. That end is exclusive, even
            ' though the brackets suggest otherwise.
            MsgBox("Please enter downstream elevation in range [ -200 to " & CStr(e1) & " ]", MsgBoxStyle.Exclamation)
        Else
            e2 = CDbl(txte2.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' Accepts a pipe length from 1 to 1000 inclusive, the same range the KeyPress handler uses.
    ''' </summary>
    Private Sub txtxlp_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxlp.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtxlp.Text) Then
            cancl = True
        ElseIf CDbl(txtxlp.Text) < 1 Or CDbl(txtxlp.Text) > 1000 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            MsgBox("Please enter pipe length in range [ 1. to 1000. ]", MsgBoxStyle.Exclamation)
        Else
            xlp = CDbl(txtxlp.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' The bounds go into the class fields temp1 and temp2 and are recomputed on every call,
    ''' because Command1 and other handlers overwrite temp1.
    ''' </summary>
    Private Sub txtdiam_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdiam.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        If UnitsValue = 2 Then
            temp1 = 1.0# : temp2 = 100.0#
        Else
            temp1 = 0.3# : temp2 = 30.0#
        End If
        If Not IsNumeric(txtdiam.Text) Then
            cancl = True
        ElseIf CDbl(txtdiam.Text) < temp1 Or CDbl(txtdiam.Text) > temp2 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            ' The bounds are joined into the message as text, so the user sees the same numbers
            ' that were tested.
            MsgBox("Please enter pipe diameter in range [ " & temp1 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else
            diam = CDbl(txtdiam.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' Accepts a friction factor from 0.008 to 0.999 inclusive. Command1 re-checks only the lower
    ''' end.
    ''' </summary>
    Private Sub txtxnp_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxnp.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtxnp.Text) Then
            cancl = True
        ElseIf CDbl(txtxnp.Text) < 0.008 Or CDbl(txtxnp.Text) > 0.999 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            MsgBox("Please enter pipe friction factor in range [.008 to .999]", MsgBoxStyle.Exclamation)
        Else
            xnp = CDbl(txtxnp.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' The upper bound grows with iday. For example, iday = 2 gives 36 * 2 - 1 = 71, so 0 to 71 is
    ''' allowed.
    ''' </summary>
    Private Sub txttime1_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txttime1.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        temp1 = 36.0# * iday - 1.0#
        If Not IsNumeric(Txttime1.Text) Then
            cancl = True
        ElseIf CDbl(Txttime1.Text) < 0 Or CDbl(Txttime1.Text) > temp1 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            MsgBox("Please enter beginning time in range [0. to " & CStr(temp1) & "]", MsgBoxStyle.Exclamation)
        Else
            time1 = CDbl(Txttime1.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' The ending time runs from the current time1, inclusive, up to a fixed 180. With time1 = 12,
    ''' any value from 12 to 180 passes here.
    ''' </summary>
    Private Sub txttime2_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txttime2.Validating
        Dim cancl As Boolean = eventArgs.Cancel
        temp1 = 180.0#        'CHANGE 050996
        If Not IsNumeric(Txttime2.Text) Then
            cancl = True
        ElseIf CDbl(Txttime2.Text) < time1 Or CDbl(Txttime2.Text) > temp1 Then
            cancl = True
        End If
        If cancl Then
            Beep()
            MsgBox("Please enter ending time in range [" & CStr(time1) & " to " & CStr(temp1) & "]", MsgBoxStyle.Exclamation)
        Else
            time2 = CDbl(Txttime2.Text)
        End If
        eventArgs.Cancel = cancl
    End Sub
    ''' <summary>
    ''' On Enter (code 13), this repeats txtxna_Validating and then moves focus to txte1. Other keys
    ''' pass straight through.
    ''' </summary>
    Private Sub txtxna_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxna.KeyPress
        'This event procedure is executed if return key is pressed
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim i As Short  'reused book*
        Cancel = False
        If KeyAscii = 13 Then 'Carriage return/enter/cr pressed
            If Not IsNumeric(txtxna.Text) Then
                i = -99
                Cancel = True
            ElseIf CDbl(txtxna.Text) < 1 Or CDbl(txtxna.Text) > 5 Then
                i = -99
                Cancel = True
            Else
                ' The same truncation as in Validating: istream is indexed by Fix of the value,
                ' while xna stores it untruncated.
                i = Fix(CDbl(txtxna.Text))
                If istream(i) = 0 And ProcessValue <> 3 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                If i = -99 Then
                    MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("Stream Number [" & CStr(i) & "] is Empty!", MsgBoxStyle.Exclamation)
                End If
            Else
                xna = CDbl(txtxna.Text)
                txte1.Focus()
            End If
        End If
        ' The key is written back unchanged, and only a KeyAscii of 0 would mark it handled.
        ' Nothing in these handlers sets it to 0, so typed characters reach the box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' On Enter, this checks the upstream elevation like txte1_Validating and moves focus to txte2.
    ''' </summary>
    Private Sub txte1_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txte1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txte1.Text) Then
                Cancel = True
            ElseIf CDbl(txte1.Text) < -100 Or CDbl(txte1.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter upstream elevation in range [-100. to 10000.]", MsgBoxStyle.Exclamation)
            Else
                e1 = CDbl(txte1.Text)
                txte2.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' On Enter, this checks the downstream elevation against the current e1, then moves focus to
    ''' txtxlp.
    ''' </summary>
    Private Sub txte2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txte2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txte2.Text) Then
                Cancel = True
            ElseIf CDbl(txte2.Text) < -200 Or CDbl(txte2.Text) >= e1 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter downstream elevation in range [ -200 to " & CStr(e1) & " ]", MsgBoxStyle.Exclamation)
            Else
                e2 = CDbl(txte2.Text)
                txtxlp.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' On Enter, this checks the pipe length against 1 to 1000 and moves focus to txtdiam.
    ''' </summary>
    Private Sub txtxlp_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxlp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtxlp.Text) Then
                Cancel = True
            ElseIf CDbl(txtxlp.Text) < 1 Or CDbl(txtxlp.Text) > 1000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter pipe length in range [ 1. to 1000. ]", MsgBoxStyle.Exclamation)
            Else
                xlp = CDbl(txtxlp.Text)
                txtdiam.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' The diameter bounds are set on every keystroke, not only on Enter, which overwrites temp1
    ''' and temp2 each time a key is typed.
    ''' </summary>
    Private Sub txtdiam_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdiam.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If UnitsValue = 2 Then
            temp1 = 1.0# : temp2 = 100.0#
        Else
            temp1 = 0.3# : temp2 = 30.0#
        End If
        If KeyAscii = 13 Then
            If Not IsNumeric(txtdiam.Text) Then
                Cancel = True
            ElseIf CDbl(txtdiam.Text) < temp1 Or CDbl(txtdiam.Text) > temp2 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter pipe diameter in range [ " & temp1 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else
                diam = CDbl(txtdiam.Text)
                txtxnp.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' On Enter, this checks the friction factor and moves focus to Txttime1.
    ''' </summary>
    Private Sub txtxnp_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxnp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtxnp.Text) Then
                Cancel = True
            ElseIf CDbl(txtxnp.Text) < 0.008 Or CDbl(txtxnp.Text) > 0.999 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter pipe friction factor in range [.008 to .999]", MsgBoxStyle.Exclamation)
            Else
                xnp = CDbl(txtxnp.Text)
                Txttime1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' The time1 upper bound is 36 * iday - 1, the same as in the Validating handler, and is
    ''' computed only on Enter.
    ''' </summary>
    Private Sub txttime1_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txttime1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            temp1 = 36.0# * iday - 1.0#
            If Not IsNumeric(Txttime1.Text) Then
                Cancel = True
            ElseIf CDbl(Txttime1.Text) < 0 Or CDbl(Txttime1.Text) > temp1 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter beginning time in range [0. to " & CStr(temp1) & "]", MsgBoxStyle.Exclamation)
            Else
                time1 = CDbl(Txttime1.Text)
                Txttime2.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' This is the last box in the Enter chain. On success it stores time2 and moves focus to
    ''' Command1; nothing is written to a file until Command1 is clicked.
    ''' </summary>
    Private Sub txttime2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txttime2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then 'change 050996
            temp1 = 180.0#
            If Not IsNumeric(Txttime2.Text) Then
                Cancel = True
            ElseIf CDbl(Txttime2.Text) < time1 Or CDbl(Txttime2.Text) > temp1 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter ending time in range [" & CStr(time1) & " to " & CStr(temp1) & "]", MsgBoxStyle.Exclamation)
            Else
                time2 = CDbl(Txttime2.Text)
                '3-29-96 do not write to keyrec until after ok click!!
                Command1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
