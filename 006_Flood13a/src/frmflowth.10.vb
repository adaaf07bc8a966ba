' Validates a run of basin entries typed into text boxes Text96 through Text117 and copies each
' accepted value into the shared arrays bvol, bdepth and bout. Each handler acts only when Enter
' is pressed. It checks that the text is numeric and in range; on failure it beeps, shows the
' allowed range and keeps focus, and on success it stores the value and moves focus to the next
' box. The boxes form depth, outflow and volume triples that share one array index, so Text97,
' Text98 and Text99 fill bdepth(33), bout(33) and bvol(33). Depth and volume may not fall below
' the value stored for the previous index, so entries must be made in order, and a later index is
' not rechecked when an earlier one changes.
Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Closes index 32 with its volume, which must be at least bvol(31), the volume one index
	''' earlier, and at most 99999. With bvol(31) at 500, typing 450 is refused and the message
	''' reads [500 to 99999.], while 500 itself passes because the test is a strict less-than.
	''' </summary>
	Private Sub text96_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text96.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        ' Cancel is reset on every keystroke so that a failure left over from another box cannot
        ' block this one; only an Enter press can set it again below.
        Cancel = False
        ' Validation runs only for Enter (code 13). Other keys are neither checked nor stored, so
        ' text typed without pressing Enter never reaches bvol.
        If KeyAscii = 13 Then
            ' IsNumeric is tested first so that CDbl below is only reached for convertible text;
            ' an empty box fails here.
            If Not IsNumeric(Text96.Text) Then
                Cancel = True
            Else
                If CDbl(Text96.Text) < bvol(31) Or CDbl(Text96.Text) > 99999 Then Cancel = True
            End If
            ' On failure, focus stays on this box and bvol(32) keeps its old value, so the user
            ' can correct the text and press Enter again.
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(31) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                ' The accepted volume becomes the lower bound that Text99 checks before storing
                ' bvol(33).
                bvol(32) = CDbl(Text96.Text)
                Text97.Focus()
            End If
        End If

        ' The key code is written back unchanged, so Enter still reaches the box after validation;
        ' Handled is set only for a zeroed code, which would suppress the key.
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Takes the depth for index 33, which must lie between bdepth(32) and 1000 inclusive. With
	''' bdepth(32) at 2.5, entries of 2.5 or 1000 pass, while 2.4 or 1000.1 are refused.
	''' </summary>
	Private Sub text97_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text97.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text97.Text) Then
                Cancel = True
            Else
                ' The floor is read from bdepth(32) at the moment Enter is pressed, so depths can
                ' only stay level or rise from one index to the next.
                If CDbl(Text97.Text) < bdepth(32) Or CDbl(Text97.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(32) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                ' The stored depth is the floor that Text100 uses for bdepth(34).
                bdepth(33) = CDbl(Text97.Text)
                Text98.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Takes the outflow for index 33. Unlike depth and volume, it is not tied to the previous
	''' index and has only a fixed range above zero.
	''' </summary>
	Private Sub text98_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text98.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text98.Text) Then
                Cancel = True
            Else
                ' The <= test refuses zero itself, so 0 is rejected and 0.01 accepted. 99999.0# is
                ' a Double literal, so 99999 passes and 99999.5 does not.
                If CDbl(Text98.Text) <= 0 Or CDbl(Text98.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                ' bout(33) is written only after both checks pass, so a refused entry never
                ' overwrites the previous outflow.
                bout(33) = CDbl(Text98.Text)
                Text99.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Completes index 33 with its volume, bounded below by bvol(32), which Text96 stores. If
	''' Text96 was never confirmed with Enter, the bound is whatever bvol(32) already held.
	''' </summary>
	Private Sub text99_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text99.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text99.Text) Then
                Cancel = True
            Else
                If CDbl(Text99.Text) < bvol(32) Or CDbl(Text99.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(32) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(33) = CDbl(Text99.Text)
                ' Focus then passes to Text100, which opens index 34 with its depth.
                Text100.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 34, checked against bdepth(33) from Text97 and capped at 1000. The message
	''' quotes the current floor, so the user sees the exact value to beat.
	''' </summary>
	Private Sub text100_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text100.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text100.Text) Then
                Cancel = True
            Else
                If CDbl(Text100.Text) < bdepth(33) Or CDbl(Text100.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(33) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(34) = CDbl(Text100.Text)
                Text101.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 34, with the same fixed range as Text98. Text such as abc fails IsNumeric
	''' and brings up the same message as an out-of-range number.
	''' </summary>
	Private Sub text101_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text101.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text101.Text) Then
                Cancel = True
            Else
                If CDbl(Text101.Text) <= 0 Or CDbl(Text101.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(34) = CDbl(Text101.Text)
                Text102.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 34, which must not be smaller than bvol(33). With bvol(33) at 1200, any
	''' entry from 1200 to 99999 is stored in bvol(34), and 1199 is refused.
	''' </summary>
	Private Sub text102_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text102.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text102.Text) Then
                Cancel = True
            Else
                If CDbl(Text102.Text) < bvol(33) Or CDbl(Text102.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(33) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(34) = CDbl(Text102.Text)
                Text103.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 35, floored by bdepth(34) from Text100. Because Cancel is shared, it is
	''' cleared at the top so the result from the previous box does not carry over.
	''' </summary>
	Private Sub text103_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text103.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text103.Text) Then
                Cancel = True
            Else
                If CDbl(Text103.Text) < bdepth(34) Or CDbl(Text103.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(34) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(35) = CDbl(Text103.Text)
                ' A stored depth always moves focus to the outflow box of the same index, here
                ' Text104.
                Text104.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 35, stored in bout(35); the previous outflow plays no part in the check.
	''' </summary>
	Private Sub text104_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text104.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text104.Text) Then
                Cancel = True
            Else
                If CDbl(Text104.Text) <= 0 Or CDbl(Text104.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(35) = CDbl(Text104.Text)
                Text105.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 35, checked against bvol(34) from Text102. Equal volumes are allowed, so a
	''' basin may keep the same volume across consecutive indices.
	''' </summary>
	Private Sub text105_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text105.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text105.Text) Then
                Cancel = True
            Else
                If CDbl(Text105.Text) < bvol(34) Or CDbl(Text105.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(34) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(35) = CDbl(Text105.Text)
                ' Focus moves to Text106, which starts index 36.
                Text106.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 36 against bdepth(35). A value above 1000, such as 1200, is refused even
	''' when it exceeds the floor.
	''' </summary>
	Private Sub text106_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text106.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text106.Text) Then
                Cancel = True
            Else
                If CDbl(Text106.Text) < bdepth(35) Or CDbl(Text106.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(35) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(36) = CDbl(Text106.Text)
                Text107.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 36; the rule is the same as for every other outflow box, more than zero
	''' and at most 99999.
	''' </summary>
	Private Sub text107_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text107.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text107.Text) Then
                Cancel = True
            Else
                If CDbl(Text107.Text) <= 0 Or CDbl(Text107.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(36) = CDbl(Text107.Text)
                Text108.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 36, floored by bvol(35). Lowering bvol(35) later does not revisit a value
	''' already stored here.
	''' </summary>
	Private Sub text108_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text108.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text108.Text) Then
                Cancel = True
            Else
                If CDbl(Text108.Text) < bvol(35) Or CDbl(Text108.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(35) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(36) = CDbl(Text108.Text)
                Text109.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 37, checked against bdepth(36) and stored in bdepth(37), which becomes the
	''' floor for Text112.
	''' </summary>
	Private Sub text109_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text109.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text109.Text) Then
                Cancel = True
            Else
                If CDbl(Text109.Text) < bdepth(36) Or CDbl(Text109.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(36) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(37) = CDbl(Text109.Text)
                Text110.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 37. A refused value leaves bout(37) unchanged and keeps focus here.
	''' </summary>
	Private Sub text110_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text110.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text110.Text) Then
                Cancel = True
            Else
                If CDbl(Text110.Text) <= 0 Or CDbl(Text110.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(37) = CDbl(Text110.Text)
                Text111.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 37 against bvol(36) and the 99999 cap. On success, Text112 opens index 38.
	''' </summary>
	Private Sub text111_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text111.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text111.Text) Then
                Cancel = True
            Else
                If CDbl(Text111.Text) < bvol(36) Or CDbl(Text111.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(36) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(37) = CDbl(Text111.Text)
                Text112.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 38, bounded below by bdepth(37) from Text109.
	''' </summary>
	Private Sub text112_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text112.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text112.Text) Then
                Cancel = True
            Else
                If CDbl(Text112.Text) < bdepth(37) Or CDbl(Text112.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(37) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(38) = CDbl(Text112.Text)
                Text113.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 38, held in bout(38) and independent of the neighbouring indices.
	''' </summary>
	Private Sub text113_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text113.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text113.Text) Then
                Cancel = True
            Else
                If CDbl(Text113.Text) <= 0 Or CDbl(Text113.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(38) = CDbl(Text113.Text)
                Text114.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 38 must reach at least bvol(37). With bvol(37) at 3000, entering 2999.9
	''' brings up the message with 3000 as the lower end.
	''' </summary>
	Private Sub text114_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text114.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text114.Text) Then
                Cancel = True
            Else
                If CDbl(Text114.Text) < bvol(37) Or CDbl(Text114.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(37) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(38) = CDbl(Text114.Text)
                Text115.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Depth for index 39, the last depth in this run, floored by bdepth(38).
	''' </summary>
	Private Sub text115_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text115.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text115.Text) Then
                Cancel = True
            Else
                If CDbl(Text115.Text) < bdepth(38) Or CDbl(Text115.Text) > 1000 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin depth in range [" & bdepth(38) & " to 1000.]", MsgBoxStyle.Exclamation)
            Else
                bdepth(39) = CDbl(Text115.Text)
                Text116.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Outflow for index 39, the last outflow in this run, with the same positive range up to
	''' 99999.
	''' </summary>
	Private Sub text116_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text116.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text116.Text) Then
                Cancel = True
            Else
                If CDbl(Text116.Text) <= 0 Or CDbl(Text116.Text) > 99999.0# Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bout(39) = CDbl(Text116.Text)
                Text117.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Volume for index 39 closes the run. It is checked against bvol(38), and on success focus
	''' passes on to Text118.
	''' </summary>
	Private Sub text117_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text117.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Text117.Text) Then
                Cancel = True
            Else
                If CDbl(Text117.Text) < bvol(38) Or CDbl(Text117.Text) > 99999 Then Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter basin volume in range [" & bvol(38) & " to 99999.]", MsgBoxStyle.Exclamation)
            Else
                bvol(39) = CDbl(Text117.Text)
                Text118.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
