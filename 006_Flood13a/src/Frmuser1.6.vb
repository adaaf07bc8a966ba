' Checks and stores the interval-number and flow-rate pairs typed into the form's rows of text
' boxes. Each accepted interval goes into useri and each accepted flow into userf at index 50 plus
' the row number, so row 1 fills slot 51 and row 50 fills slot 100. An interval must be a number
' above the interval already stored for the row before and no more than 440, which keeps the
' stored intervals rising row by row; a flow must lie between 0 and 99999. Rows 48 to 50 are
' checked when focus leaves the box through Validating, while rows 1 to 9 are checked only on
' Enter, which then moves focus along interval, flow, next interval.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Imports System.Drawing.Bitmap

Partial Friend Class frmuser1
    Inherits System.Windows.Forms.Form

#Region " variable declaration"
#End Region

#Region "Windows Form Designer generated code"
#End Region

    ''' <summary>
    ''' Runs when focus leaves the row-48 interval box. The lower bound is whatever useri(97), the
    ''' slot row 47 writes, holds at that moment, so the check depends on the rows above already
    ''' being filled.
    ''' </summary>
    Private Sub Txtint48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint48.Validating
        ' Starts from the incoming Cancel flag, so if it is already set the text is rejected and
        ' not stored even when it lies in range.
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(97)
        ' IsNumeric is tested first so CDbl below only sees text it can convert; empty text fails
        ' here.
        If Not IsNumeric(txtint48.Text) Then
            Cancel = True
        Else
            ' The previous interval itself is refused. With useri(97) = 200, the value 200 is
            ' rejected, and anything above 200 up to 440 passes, including 200.5.
            If CDbl(txtint48.Text) <= nn Or CDbl(txtint48.Text) > 440 Then Cancel = True
        End If
        If Cancel = True Then
            ' The message shows the bound plus one, so the example above reads [201 to 440]. nn is
            ' shared and keeps this increased value after the handler returns, until the next
            ' handler overwrites it.
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            ' Only accepted input reaches the array, and this slot becomes the lower bound for the
            ' row-49 interval check.
            useri(98) = CDbl(txtint48.Text)
        End If
        ' Handing the flag back to the event keeps focus in the box until a valid number is
        ' entered.
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The row-48 flow accepts 0 and 99999 themselves; a negative or larger value is refused and
    ''' userf(98) keeps its old value.
    ''' </summary>
    Private Sub txtf48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf48.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf48.Text) Then
            Cancel = True
        Else
            If CDbl(txtf48.Text) < 0 Or CDbl(txtf48.Text) > 99999 Then Cancel = True
        End If
        If Cancel = True Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            ' Stored at the same index as the row's interval, which keeps each interval and flow
            ' pair aligned across the two arrays.
            userf(98) = CDbl(txtf48.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same pattern one row down: the bound is read from useri(98), which the row-48 check filled,
    ''' and the result goes into useri(99).
    ''' </summary>
    Private Sub Txtint49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint49.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(98)
        If Not IsNumeric(txtint49.Text) Then
            Cancel = True

        Else
            If CDbl(txtint49.Text) <= nn Or CDbl(txtint49.Text) > 440 Then Cancel = True
        End If

        If Cancel = True Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            ' useri(99) becomes the bound for the row-50 interval.
            useri(99) = CDbl(txtint49.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The flow for row 49 uses the same 0 to 99999 range and writes userf(99).
    ''' </summary>
    Private Sub txtf49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf49.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf49.Text) Then
            Cancel = True

        Else
            If CDbl(txtf49.Text) < 0 Or CDbl(txtf49.Text) > 99999 Then Cancel = True
        End If
        If Cancel = True Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            userf(99) = CDbl(txtf49.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Last of the Validating rows: its bound is useri(99) and it fills slot 100, the highest slot
    ''' these handlers write.
    ''' </summary>
    Private Sub Txtint50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint50.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(99)
        If Not IsNumeric(txtint50.Text) Then
            Cancel = True

        Else
            If CDbl(txtint50.Text) <= nn Or CDbl(txtint50.Text) > 440 Then Cancel = True
        End If

        If Cancel = True Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            useri(100) = CDbl(txtint50.Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' The flow for row 50 writes userf(100), pairing with useri(100).
    ''' </summary>
    Private Sub txtf50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf50.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf50.Text) Then
            Cancel = True
        Else
            If CDbl(txtf50.Text) < 0 Or CDbl(txtf50.Text) > 99999 Then Cancel = True
        End If
        If Cancel = True Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
        Else
            userf(100) = CDbl(txtf50.Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Rows 1 to 9 are checked on keystrokes rather than on leaving the box. Only Enter (character
    ''' 13) triggers validation, so tabbing or clicking away stores nothing for the row.
    ''' </summary>
    Private Sub Txtint1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint1.KeyPress
        ' Asc gives the character code. It is never changed in this handler, so the key passes
        ' through as typed.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Cancel has no Dim here, so this resets a variable declared outside the method, not a
        ' local. The reset matters because the handlers below only ever set it to True.
        Cancel = False
        If KeyAscii = 13 Then
            ' Row 1's lower bound comes from useri(50), the slot just below the first one this row
            ' writes.
            nn = useri(50)
            If Not IsNumeric(txtint1.Text) Then
                Cancel = True
            Else
                ' Example: with useri(50) = 0, any number above 0 up to 440 is accepted, and 0 or
                ' 441 is refused.
                If CDbl(txtint1.Text) <= nn Or CDbl(txtint1.Text) > 440 Then Cancel = True
            End If
            ' On failure, useri(51) and the focus stay where they were, so the user can correct
            ' the box and press Enter again.
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(51) = CDbl(txtint1.Text)
                ' On success, focus moves to the flow box of the same row, so repeated Enter walks
                ' interval, flow, next interval.
                txtf1.Focus()
            End If
        End If
        ' The key is written back unchanged, and Handled is set only for a NUL character, so Enter
        ' and ordinary typing reach the box as usual.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' The row-1 flow is checked only on Enter against 0 to 99999, stored in userf(51), and focus
    ''' then jumps to the row-2 interval.
    ''' </summary>
    Private Sub txtf1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf1.Text) Then
                Cancel = True
            Else
                If CDbl(txtf1.Text) < 0 Or CDbl(txtf1.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(51) = CDbl(txtf1.Text)
                ' The row-2 interval box that gets focus checks against useri(51), the value
                ' txtint1 stored.
                txtint2.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 2 repeats row 1 one slot higher: the bound is useri(51), the result goes into useri(52),
    ''' and focus then moves to txtf2.
    ''' </summary>
    Private Sub Txtint2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(51)
            If Not IsNumeric(txtint2.Text) Then
                Cancel = True
            Else
                If CDbl(txtint2.Text) <= nn Or CDbl(txtint2.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                ' The bound shown is useri(51) plus one; with useri(51) = 40 the message reads [41
                ' to 440].
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(52) = CDbl(txtint2.Text)
                txtf2.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 2's flow goes into userf(52), then focus moves to the row-3 interval.
    ''' </summary>
    Private Sub txtf2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf2.Text) Then
                Cancel = True
            Else
                If CDbl(txtf2.Text) < 0 Or CDbl(txtf2.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(52) = CDbl(txtf2.Text)
                txtint3.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 3: the bound is useri(52), the result goes into useri(53), and focus then moves to
    ''' txtf3.
    ''' </summary>
    Private Sub Txtint3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(52)
            If Not IsNumeric(txtint3.Text) Then
                Cancel = True
            Else
                If CDbl(txtint3.Text) <= nn Or CDbl(txtint3.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(53) = CDbl(txtint3.Text)
                txtf3.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 3's flow goes into userf(53), then focus moves to txtint4.
    ''' </summary>
    Private Sub txtf3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf3.Text) Then
                Cancel = True
            Else
                If CDbl(txtf3.Text) < 0 Or CDbl(txtf3.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(53) = CDbl(txtf3.Text)
                txtint4.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 4: the bound is useri(53), the result goes into useri(54), and focus then moves to
    ''' txtf4.
    ''' </summary>
    Private Sub Txtint4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(53)
            If Not IsNumeric(txtint4.Text) Then
                Cancel = True
            Else

                ' With useri(53) = 150, typing 150 shows [151 to 440], while anything above 150 up
                ' to 440 is stored.
                If CDbl(txtint4.Text) <= nn Or CDbl(txtint4.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(54) = CDbl(txtint4.Text)
                txtf4.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 4's flow goes into userf(54), then focus moves to txtint5.
    ''' </summary>
    Private Sub txtf4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf4.Text) Then
                Cancel = True
            Else
                If CDbl(txtf4.Text) < 0 Or CDbl(txtf4.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(54) = CDbl(txtf4.Text)
                txtint5.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 5: the bound is useri(54), the result goes into useri(55), and focus then moves to
    ''' txtf5.
    ''' </summary>
    Private Sub Txtint5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(54)
            If Not IsNumeric(txtint5.Text) Then
                Cancel = True
            Else
                If CDbl(txtint5.Text) <= nn Or CDbl(txtint5.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(55) = CDbl(txtint5.Text)
                txtf5.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 5's flow goes into userf(55), then focus moves to txtint6.
    ''' </summary>
    Private Sub txtf5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf5.Text) Then
                Cancel = True
            Else
                If CDbl(txtf5.Text) < 0 Or CDbl(txtf5.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(55) = CDbl(txtf5.Text)
                txtint6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 6: the bound is useri(55), the result goes into useri(56), and focus then moves to
    ''' txtf6.
    ''' </summary>
    Private Sub Txtint6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(55)
            If Not IsNumeric(txtint6.Text) Then
                Cancel = True
            Else
                If CDbl(txtint6.Text) <= nn Or CDbl(txtint6.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(56) = CDbl(txtint6.Text)
                txtf6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 6's flow goes into userf(56), then focus moves to txtint7.
    ''' </summary>
    Private Sub txtf6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf6.Text) Then
                Cancel = True
            Else
                If CDbl(txtf6.Text) < 0 Or CDbl(txtf6.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(56) = CDbl(txtf6.Text)
                txtint7.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 7: the bound is useri(56), the result goes into useri(57), and focus then moves to
    ''' txtf7.
    ''' </summary>
    Private Sub Txtint7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(56)
            If Not IsNumeric(txtint7.Text) Then
                Cancel = True
            Else
                ' Because each row is checked only against the row directly above, editing an
                ' earlier interval later is not rechecked against the rows below it.
                If CDbl(txtint7.Text) <= nn Or CDbl(txtint7.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(57) = CDbl(txtint7.Text)
                txtf7.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 7's flow goes into userf(57), then focus moves to txtint8.
    ''' </summary>
    Private Sub txtf7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf7.Text) Then
                Cancel = True
            Else
                If CDbl(txtf7.Text) < 0 Or CDbl(txtf7.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(57) = CDbl(txtf7.Text)
                txtint8.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 8: the bound is useri(57), the result goes into useri(58), and focus then moves to
    ''' txtf8.
    ''' </summary>
    Private Sub Txtint8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(57)
            If Not IsNumeric(txtint8.Text) Then
                Cancel = True
            Else
                If CDbl(txtint8.Text) <= nn Or CDbl(txtint8.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(58) = CDbl(txtint8.Text)
                txtf8.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 8's flow goes into userf(58), then focus moves to txtint9.
    ''' </summary>
    Private Sub txtf8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf8.Text) Then
                Cancel = True
            Else
                If CDbl(txtf8.Text) < 0 Or CDbl(txtf8.Text) > 99999 Then Cancel = True
            End If
            If Cancel = True Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                userf(58) = CDbl(txtf8.Text)
                txtint9.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Row 9: the bound is useri(58), the result goes into useri(59), and focus then moves to
    ''' txtf9.
    ''' </summary>
    Private Sub Txtint9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint9.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(58)
            If Not IsNumeric(txtint9.Text) Then
                Cancel = True
            Else
                If CDbl(txtint9.Text) <= nn Or CDbl(txtint9.Text) > 440 Then Cancel = True
            End If
            If Cancel = True Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" + CStr(nn) + " to 440]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            Else
                useri(59) = CDbl(txtint9.Text)
                ' As in the rows above, focus moves on only after the interval has been accepted
                ' and stored.
                txtf9.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
