' Captures up to twenty non-negative numbers typed into text boxes and stores each one in a fixed
' slot of the shared uarea array, from uarea(1) to uarea(20). Two kinds of handler do this work.
' The Validating handlers run when a box loses focus, and they block leaving the box until its
' text is acceptable. The KeyPress handlers react to Enter: they check the same rule, store the
' value, and move focus to the next box in a fixed chain running Text33, Text36, and on to
' Text111. Moving focus this way makes WinForms run the Validating handler of the box being left,
' where that box has one.
Option Strict Off
Option Explicit On
Partial Friend Class frmdatable
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
    ''' <summary>
    ''' When Text51 loses focus, its text is checked and either stored in uarea(7) or rejected with
    ''' a beep and a message. Setting eventArgs.Cancel to True keeps focus in the box, so the user
    ''' cannot tab away until the text is numeric and zero or more.
    ''' </summary>
    Private Sub text51_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text51.Validating
        ' The flag starts from the incoming value instead of False. If eventArgs.Cancel already
        ' arrives True, the message is shown and uarea(7) is not updated, even for valid text.
        Dim Cancel As Boolean = eventArgs.Cancel
        ' IsNumeric runs first so that CDbl is never called on text it cannot convert. An empty
        ' box or "abc" fails here, while "12.5" passes on to the sign test.
        If Not IsNumeric(Text51.Text) Then
            Cancel = True
        ElseIf CDbl(Text51.Text) < 0 Then
            ' Only strictly negative values are rejected, so "0" is accepted and stored as 0. "-3"
            ' passes IsNumeric but fails here because -3 < 0.
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            ' Only accepted text reaches the array. On rejection, uarea(7) keeps whatever value it
            ' held before.
            uarea(7) = CDbl(Text51.Text)
        End If
        ' The result is written back to the event so the framework sees the decision and holds
        ' focus in the box when it is True.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule as Text51, storing into uarea(8). Text54 is next after Text51 in the Enter chain,
    ''' so pressing Enter in Text51 leads here when Text51 loses focus.
    ''' </summary>
    Private Sub text54_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text54.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text54.Text) Then
            Cancel = True
        ElseIf CDbl(Text54.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(8) = CDbl(Text54.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(9). It runs, for example, when Enter in Text57 moves focus on
    ''' to Text60.
    ''' </summary>
    Private Sub text57_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text57.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text57.Text) Then
            Cancel = True
        ElseIf CDbl(Text57.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(9) = CDbl(Text57.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(10). After Text60 the slot numbers keep rising by one, while
    ''' the control numbers jump to Text93.
    ''' </summary>
    Private Sub text60_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text60.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text60.Text) Then
            Cancel = True
        ElseIf CDbl(Text60.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(10) = CDbl(Text60.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(11). Text93 follows Text60 in the Enter chain even though
    ''' their control numbers are not adjacent.
    ''' </summary>
    Private Sub text93_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text93.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text93.Text) Then
            Cancel = True
        ElseIf CDbl(Text93.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(11) = CDbl(Text93.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(12).
    ''' </summary>
    Private Sub text96_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text96.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text96.Text) Then
            Cancel = True
        ElseIf CDbl(Text96.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(12) = CDbl(Text96.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(13).
    ''' </summary>
    Private Sub text99_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text99.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text99.Text) Then
            Cancel = True
        ElseIf CDbl(Text99.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(13) = CDbl(Text99.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(14).
    ''' </summary>
    Private Sub text102_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text102.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text102.Text) Then
            Cancel = True
        ElseIf CDbl(Text102.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(14) = CDbl(Text102.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(15).
    ''' </summary>
    Private Sub text105_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text105.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text105.Text) Then
            Cancel = True
        ElseIf CDbl(Text105.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(15) = CDbl(Text105.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(16). Text108 is the last box in this file whose KeyPress
    ''' handler moves focus, in its case to Text111.
    ''' </summary>
    Private Sub text108_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text108.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text108.Text) Then
            Cancel = True
        ElseIf CDbl(Text108.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(16) = CDbl(Text108.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(17). Within this file, this handler is the only code that
    ''' writes uarea(17), so the value is stored when Text111 loses focus.
    ''' </summary>
    Private Sub text111_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text111.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text111.Text) Then
            Cancel = True
        ElseIf CDbl(Text111.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(17) = CDbl(Text111.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(18). In this file, uarea(18) is written only here.
    ''' </summary>
    Private Sub text114_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text114.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text114.Text) Then
            Cancel = True
        ElseIf CDbl(Text114.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(18) = CDbl(Text114.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(19). In this file, uarea(19) is written only here.
    ''' </summary>
    Private Sub text117_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text117.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text117.Text) Then
            Cancel = True
        ElseIf CDbl(Text117.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(19) = CDbl(Text117.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule, storing into uarea(20), the highest slot written in this file. In this file,
    ''' uarea(20) is written only here.
    ''' </summary>
    Private Sub text120_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text120.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text120.Text) Then
            Cancel = True
        ElseIf CDbl(Text120.Text) < 0 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
        Else
            uarea(20) = CDbl(Text120.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Pressing Enter in Text33 validates and stores the entry in uarea(1), then moves focus to
    ''' Text36. No Validating handler for Text33 appears in this file, so within it this is the only
    ''' path that stores uarea(1).
    ''' </summary>
    Private Sub text33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text33.KeyPress
        ' The typed character is turned into its character code so it can be compared with 13, the
        ' Enter key.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Cancel is not declared in this method. It is a variable outside the handler that all the
        ' KeyPress handlers share, so it is reset on every keystroke to stop an earlier rejection
        ' from carrying over.
        Cancel = False
        ' Keys other than Enter skip validation entirely and are passed through unchanged.
        ' Ordinary typing therefore never triggers the message.
        If KeyAscii = 13 Then
            ' The check is the same as in the Validating handlers: text that is not numeric or is
            ' below zero is rejected. For example, "" or "-1" is rejected and "4" is accepted.
            If Not IsNumeric(Text33.Text) Then
                Cancel = True
            ElseIf CDbl(Text33.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                ' On rejection no Focus call is made, so the caret stays in Text33 for correction.
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(1) = CDbl(Text33.Text)
                ' Focus moves only after a successful store. This lets Enter walk the user through
                ' the boxes in slot order.
                Text36.Focus()
            End If
        End If
        ' KeyAscii is not modified anywhere in this handler, so the same character is written
        ' back.
        eventArgs.KeyChar = Chr(KeyAscii)
        ' The key is suppressed only when its code is 0. Because nothing here sets KeyAscii to 0,
        ' Handled stays False and the Enter keystroke still reaches the control.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text36 stores uarea(2) and advances to Text39. Its rules are the same as Text33's,
    ''' including the reset of the shared Cancel flag.
    ''' </summary>
    Private Sub text36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text36.Text) Then
                Cancel = True
            ElseIf CDbl(Text36.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(2) = CDbl(Text36.Text)
                Text39.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text39 stores uarea(3) and advances to Text42.
    ''' </summary>
    Private Sub text39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text39.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text39.Text) Then
                Cancel = True
            ElseIf CDbl(Text39.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(3) = CDbl(Text39.Text)
                Text42.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text42 stores uarea(4) and advances to Text45.
    ''' </summary>
    Private Sub text42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text42.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text42.Text) Then
                Cancel = True
            ElseIf CDbl(Text42.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(4) = CDbl(Text42.Text)
                Text45.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text45 stores uarea(5) and advances to Text48.
    ''' </summary>
    Private Sub text45_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text45.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text45.Text) Then
                Cancel = True
            ElseIf CDbl(Text45.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(5) = CDbl(Text45.Text)
                Text48.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text48 stores uarea(6) and advances to Text51.
    ''' </summary>
    Private Sub text48_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text48.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text48.Text) Then
                Cancel = True
            ElseIf CDbl(Text48.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(6) = CDbl(Text48.Text)
                ' Text51 is the first box in the chain that has a Validating handler in this file.
                ' From here on, leaving a box by Enter stores its value twice: once in KeyPress
                ' and once when the focus change runs Validating.
                Text51.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text51 stores uarea(7) and advances to Text54. The focus change then runs
    ''' text51_Validating, which checks the text again and writes the same slot.
    ''' </summary>
    Private Sub text51_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text51.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text51.Text) Then
                Cancel = True
            ElseIf CDbl(Text51.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(7) = CDbl(Text51.Text)
                ' Moving focus away from Text51 raises its Validating event. If that check rejects
                ' the text, focus stays in Text51 despite this call.
                Text54.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text54 stores uarea(8) and advances to Text57. It matches the slot that
    ''' text54_Validating writes.
    ''' </summary>
    Private Sub text54_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text54.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text54.Text) Then
                Cancel = True
            ElseIf CDbl(Text54.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(8) = CDbl(Text54.Text)
                Text57.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text57 stores uarea(9) and advances to Text60.
    ''' </summary>
    Private Sub text57_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text57.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text57.Text) Then
                Cancel = True
            ElseIf CDbl(Text57.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(9) = CDbl(Text57.Text)
                Text60.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text60 stores uarea(10), then jumps to Text93 rather than to a box numbered 63.
    ''' </summary>
    Private Sub text60_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text60.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text60.Text) Then
                Cancel = True
            ElseIf CDbl(Text60.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(10) = CDbl(Text60.Text)
                ' The chain jumps from Text60 to Text93, following slot order rather than control
                ' numbering.
                Text93.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text93 stores uarea(11) and advances to Text96.
    ''' </summary>
    Private Sub text93_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text93.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text93.Text) Then
                Cancel = True
            ElseIf CDbl(Text93.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(11) = CDbl(Text93.Text)
                Text96.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text96 stores uarea(12) and advances to Text99.
    ''' </summary>
    Private Sub text96_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text96.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text96.Text) Then
                Cancel = True
            ElseIf CDbl(Text96.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(12) = CDbl(Text96.Text)
                Text99.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text99 stores uarea(13) and advances to Text102.
    ''' </summary>
    Private Sub text99_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text99.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text99.Text) Then
                Cancel = True
            ElseIf CDbl(Text99.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(13) = CDbl(Text99.Text)
                Text102.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text102 stores uarea(14) and advances to Text105.
    ''' </summary>
    Private Sub text102_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text102.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text102.Text) Then
                Cancel = True
            ElseIf CDbl(Text102.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(14) = CDbl(Text102.Text)
                Text105.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text105 stores uarea(15) and advances to Text108.
    ''' </summary>
    Private Sub text105_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text105.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text105.Text) Then
                Cancel = True
            ElseIf CDbl(Text105.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(15) = CDbl(Text105.Text)
                Text108.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in Text108 stores uarea(16) and advances to Text111. Text111's own value is then
    ''' stored by text111_Validating when it loses focus.
    ''' </summary>
    Private Sub text108_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text108.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text108.Text) Then
                Cancel = True
            ElseIf CDbl(Text108.Text) < 0 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
            Else
                uarea(16) = CDbl(Text108.Text)
                ' This is the last focus move in the chain within this file. Leaving Text108 here
                ' also runs text108_Validating, which rewrites uarea(16).
                Text111.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
