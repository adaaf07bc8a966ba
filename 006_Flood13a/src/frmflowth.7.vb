' Enter-key validation for a chain of basin entries, where each index of the shared arrays bdepth,
' bout and bvol is filled by three boxes in turn: depth, outflow, then volume. A handler acts only
' when Enter is pressed. It parses its box and checks the value against a range. On failure it
' beeps and shows a message; on success it stores the value and moves focus to the next box, so
' the user walks from Text30 to Text51 in order. Depth and volume must be no smaller than the
' value stored at the previous index, so each accepted entry sets the lower bound that a later box
' reads. The shared Cancel flag carries the pass or fail result from the checks to the store step
' within one handler call.
Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to their KeyPress events. Of
    ''' these, Text31, Text34, Text40 and Text43 are depth boxes and Text50 is an outflow box in the
    ''' entry chain.
    ''' </summary>
    Public WithEvents Text50 As System.Windows.Forms.TextBox
    Public WithEvents Text43 As System.Windows.Forms.TextBox
    Public WithEvents Text40 As System.Windows.Forms.TextBox
    Public WithEvents Text34 As System.Windows.Forms.TextBox
    Public WithEvents Text31 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Closes index 10 by storing its volume. The floor is bvol(9): with bvol(9) = 500, typing 450
    ''' is rejected with the message "500 to 99999.", while 500 is accepted and focus moves to the
    ''' depth box for index 11.
    ''' </summary>
    Private Sub text30_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text30.KeyPress
        ' Asc returns an Integer, and it is narrowed into a Short here, which compiles only
        ' because Option Strict is Off. Every handler below opens the same way.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Reset on every keypress so that a rejection left over from this or another box cannot
        ' block the current entry.
        Cancel = False '12/20/2006

        ' Only Enter (character code 13) triggers validation. Any other key skips to the tail and
        ' is typed into the box normally.
        If KeyAscii = 13 Then


            ' IsNumeric is tested first and the range test sits in ElseIf, so CDbl only runs on
            ' text that IsNumeric accepted; an empty box or letters fail here instead of reaching
            ' the conversion.
            If Not IsNumeric(Text30.Text) Then
                Cancel = True
            ElseIf CDbl(Text30.Text) < bvol(9) Or CDbl(Text30.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                ' On failure nothing is stored and focus stays in this box, so the user corrects
                ' the value and presses Enter again.
                MsgBox("Please enter basin volume in range [" & bvol(9) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                ' Written only after both checks pass, so bvol(10) never holds a rejected value;
                ' it becomes the floor that Text33 checks.
                bvol(10) = CDbl(Text30.Text)
                Text31.Focus()
            End If
        End If

        ' The character is written back unchanged and the event is marked handled only when its
        ' code is 0. Enter stays 13, so Handled remains False for Enter as well as for ordinary
        ' keys.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 11, bounded below by bdepth(10) and above by 1000. For example, with
    ''' bdepth(10) = 4, entries of 3 and 1001 both fail, while any value from 4 through 1000 is
    ''' stored in bdepth(11).
    ''' </summary>
    Private Sub text31_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then

            If Not IsNumeric(Text31.Text) Then
                Cancel = True
            ElseIf CDbl(Text31.Text) < bdepth(10) Or CDbl(Text31.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(10) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(11) = CDbl(Text31.Text)
                ' Moves on to the outflow box for the same index 11.
                Text32.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 11 does not depend on earlier rows: it is checked only against fixed
    ''' limits before being stored in bout(11).
    ''' </summary>
    Private Sub text32_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text32.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text32.Text) Then
                Cancel = True
            ElseIf CDbl(Text32.Text) <= 0 Or CDbl(Text32.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(11) = CDbl(Text32.Text)
                Text33.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 11, which must be at least the bvol(10) stored by Text30. Once stored in
    ''' bvol(11), it sets the floor that Text36 reads.
    ''' </summary>
    Private Sub text33_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text33.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text33.Text) Then
                Cancel = True
            ElseIf CDbl(Text33.Text) < bvol(10) Or CDbl(Text33.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(10) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(11) = CDbl(Text33.Text)
                Text34.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 12, checked against the bdepth(11) stored by Text31. On success focus moves
    ''' to Text35 for the outflow of the same index.
    ''' </summary>
    Private Sub text34_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text34.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text34.Text) Then
                Cancel = True
            ElseIf CDbl(Text34.Text) < bdepth(11) Or CDbl(Text34.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(11) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(12) = CDbl(Text34.Text)
                Text35.Focus()
            End If
        End If


        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 12, stored in bout(12) under the same fixed positive limits as every other
    ''' outflow box.
    ''' </summary>
    Private Sub text35_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text35.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text35.Text) Then
                Cancel = True
            ElseIf CDbl(Text35.Text) <= 0 Or CDbl(Text35.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(12) = CDbl(Text35.Text)
                Text36.Focus()
            End If
        End If


        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 12, with floor bvol(11). With bvol(11) = 1200, 1199.9 fails and 1200 is
    ''' stored in bvol(12).
    ''' </summary>
    Private Sub text36_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text36.Text) Then
                Cancel = True
            ElseIf CDbl(Text36.Text) < bvol(11) Or CDbl(Text36.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                ' The message is built from the current floor, so the user sees the smallest value
                ' this box will take.
                MsgBox("Please enter basin volume in range [" & bvol(11) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(12) = CDbl(Text36.Text)
                Text37.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 13, floored at bdepth(12) from Text34 and capped at 1000. It is stored in
    ''' bdepth(13), which Text40 later uses as its floor.
    ''' </summary>
    Private Sub text37_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text37.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text37.Text) Then
                Cancel = True
            ElseIf CDbl(Text37.Text) < bdepth(12) Or CDbl(Text37.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(12) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(13) = CDbl(Text37.Text)
                Text38.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 13, stored in bout(13). Focus then moves to Text39 for the volume of the
    ''' same index.
    ''' </summary>
    Private Sub text38_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text38.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text38.Text) Then
                Cancel = True
            ElseIf CDbl(Text38.Text) <= 0 Or CDbl(Text38.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(13) = CDbl(Text38.Text)
                Text39.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 13, which must be at least the bvol(12) stored by Text36. Its result
    ''' becomes the floor for Text42.
    ''' </summary>
    Private Sub text39_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text39.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text39.Text) Then
                Cancel = True
            ElseIf CDbl(Text39.Text) < bvol(12) Or CDbl(Text39.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(12) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(13) = CDbl(Text39.Text)
                Text40.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 14 with floor bdepth(13) from Text37. If Text37 has not yet stored anything,
    ''' the floor is whatever bdepth(13) already held.
    ''' </summary>
    Private Sub text40_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text40.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text40.Text) Then
                Cancel = True
            ElseIf CDbl(Text40.Text) < bdepth(13) Or CDbl(Text40.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(13) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(14) = CDbl(Text40.Text)
                Text41.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 14, stored in bout(14) with no link to the outflow entered for other
    ''' indexes.
    ''' </summary>
    Private Sub text41_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text41.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text41.Text) Then
                Cancel = True
            ElseIf CDbl(Text41.Text) <= 0 Or CDbl(Text41.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(14) = CDbl(Text41.Text)
                Text42.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 14, floored at the bvol(13) stored by Text39 and capped at 99999.
    ''' </summary>
    Private Sub text42_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text42.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text42.Text) Then
                Cancel = True
            ElseIf CDbl(Text42.Text) < bvol(13) Or CDbl(Text42.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(13) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(14) = CDbl(Text42.Text)
                Text43.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 15, which must be at least bdepth(14) from Text40. For example, bdepth(14) =
    ''' 9.5 makes 9.4 fail and 9.5 pass.
    ''' </summary>
    Private Sub text43_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text43.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text43.Text) Then
                Cancel = True
            ElseIf CDbl(Text43.Text) < bdepth(14) Or CDbl(Text43.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(14) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(15) = CDbl(Text43.Text)
                Text44.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 15, stored in bout(15). Focus then moves to the volume box Text45.
    ''' </summary>
    Private Sub text44_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text44.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text44.Text) Then
                Cancel = True
            ElseIf CDbl(Text44.Text) <= 0 Or CDbl(Text44.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(15) = CDbl(Text44.Text)
                Text45.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 15, floored at bvol(14) from Text42 and stored in bvol(15) for Text48 to
    ''' check against.
    ''' </summary>
    Private Sub text45_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text45.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then

            If Not IsNumeric(Text45.Text) Then
                Cancel = True
            ElseIf CDbl(Text45.Text) < bvol(14) Or CDbl(Text45.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(14) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(15) = CDbl(Text45.Text)
                Text46.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 16, floored at bdepth(15) from Text43. Once stored, bdepth(16) is the floor
    ''' Text49 reads.
    ''' </summary>
    Private Sub text46_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text46.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then

            If Not IsNumeric(Text46.Text) Then
                Cancel = True
            ElseIf CDbl(Text46.Text) < bdepth(15) Or CDbl(Text46.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(15) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(16) = CDbl(Text46.Text)
                Text47.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 16, stored in bout(16) under the positive, at most 99999 rule.
    ''' </summary>
    Private Sub text47_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text47.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then

            If Not IsNumeric(Text47.Text) Then
                Cancel = True
            ElseIf CDbl(Text47.Text) <= 0 Or CDbl(Text47.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(16) = CDbl(Text47.Text)
                Text48.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Volume for index 16, which must be at least bvol(15) from Text45. It is stored in bvol(16)
    ''' for Text51 to compare against.
    ''' </summary>
    Private Sub text48_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text48.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text48.Text) Then
                Cancel = True
            ElseIf CDbl(Text48.Text) < bvol(15) Or CDbl(Text48.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(15) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(16) = CDbl(Text48.Text)
                Text49.Focus()
            End If
        End If


        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Depth for index 17, floored at bdepth(16) from Text46. This is the last depth in the chain
    ''' and passes focus to the outflow box Text50.
    ''' </summary>
    Private Sub text49_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text49.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text49.Text) Then
                Cancel = True
            ElseIf CDbl(Text49.Text) < bdepth(16) Or CDbl(Text49.Text) > 1000 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(16) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(17) = CDbl(Text49.Text)
                Text50.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Outflow for index 17, stored in bout(17) before focus moves to the final volume box Text51.
    ''' </summary>
    Private Sub text50_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text50.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then

            If Not IsNumeric(Text50.Text) Then
                Cancel = True
            ElseIf CDbl(Text50.Text) <= 0 Or CDbl(Text50.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(17) = CDbl(Text50.Text)
                Text51.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Final volume, for index 17, floored at bvol(16). When the boxes are filled in order,
    ''' bvol(10) through bvol(17) are non-decreasing, as are bdepth(11) through bdepth(17). Focus
    ''' then moves to Text52, leaving this chain of handlers.
    ''' </summary>
    Private Sub text51_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text51.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Cancel = False '12/20/2006

        If KeyAscii = 13 Then


            If Not IsNumeric(Text51.Text) Then
                Cancel = True
            ElseIf CDbl(Text51.Text) < bvol(16) Or CDbl(Text51.Text) > 99999 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(16) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(17) = CDbl(Text51.Text)
                Text52.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
