Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
    Inherits System.Windows.Forms.Form


	''' <summary>
	''' The interval boxes form a chain. Box k must be above the value in useri(k + 49) and stores
	''' into useri(k + 50). So txtint20 is checked against useri(69) and writes useri(70). Entries
	''' must rise strictly from box to box, and 440 is the ceiling.
	''' </summary>
	Private Sub Txtint20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint20.Validating
		' Starting from the incoming Cancel keeps a cancel already requested for this event
		' instead of clearing it.
		Dim Cancel As Boolean = eventArgs.Cancel
        ' The bound is read from useri(69) each time this box loses focus. It is the value last
        ' stored in that slot, not whatever may be typed in another box at that moment.
        nn = useri(69)
        ' Empty or non-numeric text is rejected here first, so CDbl below only sees text it can
        ' convert. The range test is done in Double, so a fractional entry such as 12.5 passes a
        ' bound of 12.
        If Not IsNumeric(txtint20.Text) Then
            Cancel = True
        ElseIf CDbl(txtint20.Text) <= nn Or CDbl(txtint20.Text) > 440 Then
            ' This branch catches values at or below the previous interval and values above 440.
            ' Or evaluates both comparisons, which does no harm because the text is already known
            ' to be numeric.
            Cancel = True
        End If
        ' Cancel is True here for two reasons: the text is not numeric, or the number fell outside
        ' the range. Both cases get the same range message.
        If Cancel Then
            ' The test rejects a value equal to nn, so nn + 1 is the smallest whole number
            ' accepted. It is raised only for the message. For example, useri(69) = 12 shows
            ' "Please enter interval number in range [13 to 440]".
            nn = nn + 1
            ' The beep and the modal message run before Cancel is handed back. The focus is held
            ' in the box only after the user closes the message.
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' Only an accepted entry is written. After a rejection the slot keeps its earlier
            ' value, and the next box still compares against that value.
            useri(70) = txtint20.Text
        End If
		' Returning Cancel = True makes Windows Forms keep the focus in this box until a valid
		' value is entered.
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' Each flow box shares the index of its interval box, so txtf20 writes userf(70) to pair with
	''' useri(70). Both bounds are inclusive, so 0 and 99999 are accepted.
	''' </summary>
	Private Sub txtf20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf20.Validating
		' Flow boxes read no earlier slot. Unlike the interval boxes, their check does not depend
		' on the order in which the boxes are validated.
		Dim Cancel As Boolean = eventArgs.Cancel
        ' Empty or non-numeric text is rejected first, so CDbl below only sees text it can
        ' convert.
        If Not IsNumeric(txtf20.Text) Then
            Cancel = True
        ElseIf CDbl(txtf20.Text) < 0 Or CDbl(txtf20.Text) > 99999 Then
            ' For example, -0.5 fails the lower test and 99999.5 fails the upper test. Both 0 and
            ' 99999 fall through to the Else branch and are stored.
            Cancel = True
        End If
        If Cancel Then
            Beep()
            ' The bounds in this message are fixed text. The interval message, by contrast, is
            ' built from the slot read at the start of its handler.
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' This is written only when the entry is valid. A rejected entry leaves the previous
            ' userf(70) untouched.
            userf(70) = (txtf20.Text)
        End If
		' Setting Cancel keeps the focus in this box while the flow is out of range.
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' The same chain rule applies here. The bound is the value last accepted for txtint20 in
	''' useri(70), and a valid entry goes to useri(71).
	''' </summary>
	Private Sub Txtint21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint21.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' Only the slot directly below is checked. Changing an earlier box afterwards does not
        ' recheck the boxes after it.
        nn = useri(70)
        If Not IsNumeric(txtint21.Text) Then
            Cancel = True
        ElseIf CDbl(txtint21.Text) <= nn Or CDbl(txtint21.Text) > 440 Then
            ' For example, with useri(70) = 20 an entry of 20 lands here. Entries of 21 or 20.5 go
            ' on to be stored in useri(71).
            Cancel = True
        End If
        If Cancel Then
            ' The message bound is recomputed from useri(70) on every rejection. It therefore
            ' follows the latest value stored for the box before this one.
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' Storing here raises the bound that Txtint22_Validating reads from useri(71) the next
            ' time txtint22 is validated.
            useri(71) = txtint21.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(71). Any number from 0 through 99999 inclusive is
	''' accepted into userf(71).
	''' </summary>
	Private Sub txtf21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf21.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' Non-numeric text, including an empty box, sets Cancel here and skips the range
        ' comparison through the ElseIf.
        If Not IsNumeric(txtf21.Text) Then
            Cancel = True
        ElseIf CDbl(txtf21.Text) < 0 Or CDbl(txtf21.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' The text is assigned directly. With Option Strict Off, any conversion to the array's
            ' element type happens implicitly at this assignment.
            userf(71) = (txtf21.Text)
        End If
		' Handing Cancel back to the event keeps the focus in txtf21 while its flow is rejected.
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain is checked against useri(71) and stores into useri(72).
	''' </summary>
	Private Sub Txtint22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint22.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' For example, with useri(71) = 30 the entries 30 and 29.9 are rejected, 30.5 and 440 are
        ' accepted, and 441 is rejected.
        nn = useri(71)
        If Not IsNumeric(txtint22.Text) Then
            Cancel = True
        ElseIf CDbl(txtint22.Text) <= nn Or CDbl(txtint22.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            ' With useri(71) = 30 the message reads [31 to 440]. The test itself would still
            ' accept a fractional entry such as 30.5.
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' This line is reached only when the entry is strictly above useri(71) and no more
            ' than 440.
            useri(72) = txtint22.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(72). It uses the same fixed range of 0 to 99999 as
	''' the other flow boxes.
	''' </summary>
	Private Sub txtf22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf22.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf22.Text) Then
            Cancel = True
        ElseIf CDbl(txtf22.Text) < 0 Or CDbl(txtf22.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' A rejected entry leaves userf(72) with whatever it held before.
            userf(72) = (txtf22.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(72) and stores into useri(73).
	''' </summary>
	Private Sub Txtint23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint23.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' The bound comes from the slot, not from txtint22.Text. An entry that was rejected in
        ' txtint22 therefore has no effect on this bound.
        nn = useri(72)
        If Not IsNumeric(txtint23.Text) Then
            Cancel = True
        ElseIf CDbl(txtint23.Text) <= nn Or CDbl(txtint23.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' A value stored here becomes the lower bound that Txtint24_Validating reads from
            ' useri(73).
            useri(73) = txtint23.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(73). Both ends of 0 to 99999 are accepted.
	''' </summary>
	Private Sub txtf23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf23.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf23.Text) Then
            Cancel = True
        ElseIf CDbl(txtf23.Text) < 0 Or CDbl(txtf23.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' This line is written only when the text is numeric and lies within 0 to 99999.
            userf(73) = (txtf23.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(73) and stores into useri(74).
	''' </summary>
	Private Sub Txtint24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint24.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' If useri(73) already holds 440, every entry fails here. No number can be above 440 and
        ' also no more than 440, and the message then shows [441 to 440].
        nn = useri(73)
        If Not IsNumeric(txtint24.Text) Then
            Cancel = True
        ElseIf CDbl(txtint24.Text) <= nn Or CDbl(txtint24.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' A value accepted here is the bound that txtint25 compares against.
            useri(74) = txtint24.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(74). Its range check does not depend on any other
	''' slot.
	''' </summary>
	Private Sub txtf24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf24.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf24.Text) Then
            Cancel = True
        ElseIf CDbl(txtf24.Text) < 0 Or CDbl(txtf24.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(74) = (txtf24.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(74) and stores into useri(75).
	''' </summary>
	Private Sub Txtint25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint25.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' For example, with useri(74) = 100 the entry 100 is rejected with the message [101 to
        ' 440], and 150 is stored into useri(75).
        nn = useri(74)
        If Not IsNumeric(txtint25.Text) Then
            Cancel = True
        ElseIf CDbl(txtint25.Text) <= nn Or CDbl(txtint25.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(75) = txtint25.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(75). A negative value such as -1 gets the same
	''' message as non-numeric text.
	''' </summary>
	Private Sub txtf25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf25.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf25.Text) Then
            Cancel = True
        ElseIf CDbl(txtf25.Text) < 0 Or CDbl(txtf25.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(75) = (txtf25.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' This link of the chain reads useri(75) and stores into useri(76).
	''' </summary>
	Private Sub Txtint26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint26.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(75)
        If Not IsNumeric(txtint26.Text) Then
            Cancel = True
        ElseIf CDbl(txtint26.Text) <= nn Or CDbl(txtint26.Text) > 440 Then
            Cancel = True
        End If
        ' The bound shown is one above useri(75), whichever of the two tests caused the rejection.
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(76) = txtint26.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(76). It stores into userf(76) only on success.
	''' </summary>
	Private Sub txtf26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf26.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf26.Text) Then
            Cancel = True
        ElseIf CDbl(txtf26.Text) < 0 Or CDbl(txtf26.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(76) = (txtf26.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(76) and stores into useri(77).
	''' </summary>
	Private Sub Txtint27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint27.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(76)
        If Not IsNumeric(txtint27.Text) Then
            Cancel = True
        ElseIf CDbl(txtint27.Text) <= nn Or CDbl(txtint27.Text) > 440 Then
            Cancel = True
        End If
        ' A non-numeric entry and an out-of-range number both arrive here and get the same
        ' interval message.
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(77) = txtint27.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(77).
	''' </summary>
	Private Sub txtf27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf27.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf27.Text) Then
            Cancel = True
        ElseIf CDbl(txtf27.Text) < 0 Or CDbl(txtf27.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(77) = (txtf27.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(77) and stores into useri(78).
	''' </summary>
	Private Sub Txtint28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint28.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(77)
        If Not IsNumeric(txtint28.Text) Then
            Cancel = True
        ElseIf CDbl(txtint28.Text) <= nn Or CDbl(txtint28.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' After this store, useri(78) is the bound for txtint29.
            useri(78) = txtint28.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(78). Both ends of 0 to 99999 are accepted.
	''' </summary>
	Private Sub txtf28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf28.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf28.Text) Then
            Cancel = True
        ElseIf CDbl(txtf28.Text) < 0 Or CDbl(txtf28.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(78) = (txtf28.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(78) and stores into useri(79).
	''' </summary>
	Private Sub Txtint29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint29.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(78)
        If Not IsNumeric(txtint29.Text) Then
            Cancel = True
        ElseIf CDbl(txtint29.Text) <= nn Or CDbl(txtint29.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(79) = txtint29.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(79).
	''' </summary>
	Private Sub txtf29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf29.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf29.Text) Then
            Cancel = True
        ElseIf CDbl(txtf29.Text) < 0 Or CDbl(txtf29.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(79) = (txtf29.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(79) and stores into useri(80).
	''' </summary>
	Private Sub Txtint30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint30.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(79)
        If Not IsNumeric(txtint30.Text) Then
            Cancel = True
        ElseIf CDbl(txtint30.Text) <= nn Or CDbl(txtint30.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(80) = txtint30.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(80). Its behaviour matches the other flow handlers.
	''' </summary>
	Private Sub txtf30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf30.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf30.Text) Then
            Cancel = True
        ElseIf CDbl(txtf30.Text) < 0 Or CDbl(txtf30.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(80) = (txtf30.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(80) and stores into useri(81).
	''' </summary>
	Private Sub Txtint31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint31.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(80)
        If Not IsNumeric(txtint31.Text) Then
            Cancel = True
        ElseIf CDbl(txtint31.Text) <= nn Or CDbl(txtint31.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(81) = txtint31.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(81).
	''' </summary>
	Private Sub txtf31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf31.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf31.Text) Then
            Cancel = True
        ElseIf CDbl(txtf31.Text) < 0 Or CDbl(txtf31.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(81) = (txtf31.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This link of the chain reads useri(81) and stores into useri(82).
	''' </summary>
	Private Sub Txtint32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' For example, useri(81) = 439 leaves 440 as the only whole number that passes, and the
        ' message then reads [440 to 440].
        nn = useri(81)
        If Not IsNumeric(txtint32.Text) Then
            Cancel = True
        ElseIf CDbl(txtint32.Text) <= nn Or CDbl(txtint32.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(82) = txtint32.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the flow row paired with useri(82).
	''' </summary>
	Private Sub txtf32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf32.Text) Then
            Cancel = True
        ElseIf CDbl(txtf32.Text) < 0 Or CDbl(txtf32.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(82) = (txtf32.Text)
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the last box in the chain. It reads useri(82) and fills useri(83), the highest
	''' interval slot this form writes.
	''' </summary>
	Private Sub Txtint33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        ' The bound here is the value most recently stored in useri(82) by Txtint32_Validating.
        nn = useri(82)
        If Not IsNumeric(txtint33.Text) Then
            Cancel = True
        ElseIf CDbl(txtint33.Text) <= nn Or CDbl(txtint33.Text) > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' None of the handlers shown here reads useri(83), so the value stored here bounds no
            ' further box.
            useri(83) = txtint33.Text
        End If
		eventArgs.Cancel = Cancel
	End Sub


	''' <summary>
	''' This is the last flow box. It writes userf(83), which pairs with useri(83).
	''' </summary>
	Private Sub txtf33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf33.Validating
		' This box uses the same fixed range and the same message as every other flow box.
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf33.Text) Then
            Cancel = True
        ElseIf CDbl(txtf33.Text) < 0 Or CDbl(txtf33.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(83) = (txtf33.Text)
        End If
		' A rejected flow in this last box still holds the focus until it is corrected.
		eventArgs.Cancel = Cancel
	End Sub


End Class
