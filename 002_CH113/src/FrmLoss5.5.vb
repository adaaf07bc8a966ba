' Checks and stores the loss-table entries for rows 33 to 37 each time the user presses Enter in
' one of the text boxes. Each row has an A box, an Ap box and a Cn box, plus an Fp box. Each
' handler checks its box's text against a fixed inclusive range. If the value passes, the handler
' copies the number into the matching slot of the shared LossArea, LossAp, LossAmc or LossFp array
' and moves focus on. Focus runs A, Ap, Cn, then Fp only when Kvar is 1, then on to the next row's
' A box, so entry goes row by row. A rejected value beeps, shows a range message, and leaves both
' focus and the array slot unchanged.
Partial Friend Class FrmLoss5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the row-33 Ap box. It accepts 0 to 100 inclusive and stores the value into
    ''' LossAp(33). Keys other than Enter pass through untouched.
    ''' </summary>
    Private Sub TextLossAp33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp33.KeyPress
        ' KeyAscii holds the character code so the checks below can compare it against 13, the
        ' carriage return that Enter sends.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The flag starts as Nothing, which the later If treats as False, so it becomes True only
        ' when a check fails.
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        ' Only Enter starts validation. Leaving the box with Tab or the mouse stores nothing, so
        ' the array slot keeps its old value.
        If KeyAscii = 13 Then
            ' IsNumeric is tested first so CDbl below never sees text such as an empty box or
            ' letters, which would make the conversion throw.
            If Not IsNumeric(TextLossAp33.Text) Then
                SubScriptVar1 = True
            Else
                ' Both bounds are inclusive: "0" and "100" pass, while "-1" or "100.5" set the
                ' flag.
                If (CDbl(TextLossAp33.Text) < 0) Or (CDbl(TextLossAp33.Text) > 100) Then
                    SubScriptVar1 = True
                End If
            End If
            ' On failure nothing is stored and focus stays in this box, so the user can correct
            ' the text and press Enter again.
            If SubScriptVar1 Then
                Beep()
                ' The message repeats the same bounds as the comparison above, so any change to
                ' the range must be made in both places.
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                ' Builds "TextLossAp33", the name of this same box, and reads its text back
                ' through the form's Controls collection by that name.
                Temp1 = "TextLoss" & "Ap" & CStr(33)
                ' Example: typing 45 and pressing Enter stores 45.0 in LossAp(33), overwriting
                ' whatever the slot held before.
                LossAp(33) = CDbl(Me.Controls(Temp1).Text)
                ' Moves on to the Cn box of the same row.
                TextLossCn33.Focus()
            End If
        End If
        ' The key is written back unchanged, so Enter and every other key still reach the text
        ' box.
        eventArgs.KeyChar = Chr(KeyAscii)
        ' Only a character with code 0 is swallowed here. Nothing in this handler changes
        ' KeyAscii, so this branch runs only for a NUL key press.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-33 Cn box. It accepts 20 to 98 inclusive and stores the value into
    ''' LossAmc(33).
    ''' </summary>
    Private Sub TextLossCn33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn33.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn33.Text) Then
                SubScriptVar1 = True
            Else
                ' Example: "19.9" and "98.1" are rejected, while "20" and "98" are accepted.
                If (CDbl(TextLossCn33.Text) < 20) Or (CDbl(TextLossCn33.Text) > 98) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Cn" & CStr(33)
                ' The value lands in LossAmc rather than an array named after Cn, so code that
                ' reads this field must use LossAmc.
                LossAmc(33) = CDbl(Me.Controls(Temp1).Text)
                ' Kvar decides whether the Fp box is part of the entry path. When Kvar is 1, focus
                ' goes to Fp33; otherwise it skips straight to the row-34 A box.
                If Kvar = 1 Then
                    TextLossFp33.Focus()
                Else
                    TextLossA34.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-33 Fp box, reached through the Kvar = 1 branch of the Cn handler or by
    ''' clicking. It accepts 0.01 to 10 and stores the value into LossFp(33).
    ''' </summary>
    Private Sub TextLossFp33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp33.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp33.Text) Then
                SubScriptVar1 = True
            Else
                ' This single-line If uses inclusive bounds, so "0.01" and "10" pass while "0" and
                ' "0.009" fail.
                If (CDbl(TextLossFp33.Text) < 0.01) Or (CDbl(TextLossFp33.Text) > 10) Then SubScriptVar1 = True
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Fp" & CStr(33)
                LossFp(33) = CDbl(Me.Controls(Temp1).Text)
                ' Finishes row 33 by moving to the row-34 A box, the same target the Cn handler
                ' uses when Kvar is not 1.
                TextLossA34.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-34 A box. It accepts 0 to 10000 inclusive, stores the value into
    ''' LossArea(34), then moves to Ap34.
    ''' </summary>
    Private Sub TextLossA34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA34.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA34.Text) Then
                SubScriptVar1 = True
            Else
                ' Or does not short-circuit, so CDbl runs twice on the same text. Both calls are
                ' protected by the IsNumeric test above.
                If (CDbl(TextLossA34.Text) < 0) Or (CDbl(TextLossA34.Text) > 10000) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ' The name fragment "A" yields "TextLossA34". The Ap, Cn and Fp handlers differ
                ' from this one only in this fragment, the bounds and the target array.
                Temp1 = "TextLoss" & "A" & CStr(34)
                ' LossArea is indexed by the row number, so slot 34 always belongs to the A box of
                ' row 34.
                LossArea(34) = CDbl(Me.Controls(Temp1).Text)
                TextLossAp34.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-34 Ap box with the same 0 to 100 check as row 33, storing into LossAp(34).
    ''' </summary>
    Private Sub TextLossAp34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp34.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp34.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossAp34.Text) < 0) Or (CDbl(TextLossAp34.Text) > 100) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Ap" & CStr(34)
                ' Example: "12.5" stores 12.5 in LossAp(34), and focus then goes to Cn34.
                LossAp(34) = CDbl(Me.Controls(Temp1).Text)
                TextLossCn34.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-34 Cn box. It accepts 20 to 98 and stores the value into LossAmc(34).
    ''' </summary>
    Private Sub TextLossCn34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn34.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn34.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossCn34.Text) < 20) Or (CDbl(TextLossCn34.Text) > 98) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Cn" & CStr(34)
                LossAmc(34) = CDbl(Me.Controls(Temp1).Text)
                ' When Kvar is anything other than 1, the row ends here and Fp34 is skipped.
                ' LossFp(34) then keeps whatever value it already had.
                If Kvar = 1 Then
                    TextLossFp34.Focus()
                Else
                    TextLossA35.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-34 Fp box. It accepts 0.01 to 10, stores the value into LossFp(34), then
    ''' moves on to row 35.
    ''' </summary>
    Private Sub TextLossFp34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp34.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp34.Text) Then
                SubScriptVar1 = True
            Else
                ' "5" passes, while "11" or "0" set the flag and bring up the range message.
                If (CDbl(TextLossFp34.Text) < 0.01) Or (CDbl(TextLossFp34.Text) > 10) Then SubScriptVar1 = True
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Fp" & CStr(34)
                LossFp(34) = CDbl(Me.Controls(Temp1).Text)
                TextLossA35.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-35 A box. It accepts 0 to 10000 and stores the value into LossArea(35).
    ''' </summary>
    Private Sub TextLossA35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA35.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA35.Text) Then
                SubScriptVar1 = True
            Else
                ' Example: "10000" passes and "10000.1" fails; "-5" fails at the lower bound.
                If (CDbl(TextLossA35.Text) < 0) Or (CDbl(TextLossA35.Text) > 10000) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "A" & CStr(35)
                ' Example: "250" stores 250.0 in LossArea(35) and focus moves to Ap35.
                LossArea(35) = CDbl(Me.Controls(Temp1).Text)
                TextLossAp35.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-35 Ap box. It accepts 0 to 100, stores the value into LossAp(35), then moves
    ''' to Cn35.
    ''' </summary>
    Private Sub TextLossAp35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp35.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp35.Text) Then
                SubScriptVar1 = True
            Else
                ' A blank box never reaches this comparison, because IsNumeric rejects it first
                ' and the range message is shown instead.
                If (CDbl(TextLossAp35.Text) < 0) Or (CDbl(TextLossAp35.Text) > 100) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Ap" & CStr(35)
                LossAp(35) = CDbl(Me.Controls(Temp1).Text)
                TextLossCn35.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-35 Cn box. It accepts 20 to 98 and stores the value into LossAmc(35); where
    ''' focus goes next depends on Kvar.
    ''' </summary>
    Private Sub TextLossCn35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn35.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn35.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossCn35.Text) < 20) Or (CDbl(TextLossCn35.Text) > 98) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Cn" & CStr(35)
                LossAmc(35) = CDbl(Me.Controls(Temp1).Text)
                ' If Kvar is 1, focus goes to Fp35; any other value of Kvar sends it to A36.
                If Kvar = 1 Then
                    TextLossFp35.Focus()
                Else
                    TextLossA36.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-35 Fp box. It accepts 0.01 to 10, stores the value into LossFp(35), then
    ''' moves to A36.
    ''' </summary>
    Private Sub TextLossFp35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp35.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp35.Text) Then
                SubScriptVar1 = True
            Else
                ' Example: "0.5" passes and is stored as 0.5, while "0.001" is below the lower
                ' bound and is rejected.
                If (CDbl(TextLossFp35.Text) < 0.01) Or (CDbl(TextLossFp35.Text) > 10) Then SubScriptVar1 = True
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Fp" & CStr(35)
                LossFp(35) = CDbl(Me.Controls(Temp1).Text)
                TextLossA36.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-36 A box. It accepts 0 to 10000, stores the value into LossArea(36), then
    ''' moves to Ap36.
    ''' </summary>
    Private Sub TextLossA36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA36.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossA36.Text) < 0) Or (CDbl(TextLossA36.Text) > 10000) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "A" & CStr(36)
                ' A decimal such as "1234.5" is kept as a Double, so fractions of the entered
                ' value are stored as typed.
                LossArea(36) = CDbl(Me.Controls(Temp1).Text)
                TextLossAp36.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-36 Ap box. It accepts 0 to 100, stores the value into LossAp(36), then moves
    ''' to Cn36.
    ''' </summary>
    Private Sub TextLossAp36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp36.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossAp36.Text) < 0) Or (CDbl(TextLossAp36.Text) > 100) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Ap" & CStr(36)
                LossAp(36) = CDbl(Me.Controls(Temp1).Text)
                TextLossCn36.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-36 Cn box. It accepts 20 to 98 and stores the value into LossAmc(36).
    ''' </summary>
    Private Sub TextLossCn36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn36.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossCn36.Text) < 20) Or (CDbl(TextLossCn36.Text) > 98) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Cn" & CStr(36)
                LossAmc(36) = CDbl(Me.Controls(Temp1).Text)
                ' The same Kvar test decides, row by row, whether an Fp value is collected at all.
                If Kvar = 1 Then
                    TextLossFp36.Focus()
                Else
                    TextLossA37.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-36 Fp box. It accepts 0.01 to 10, stores the value into LossFp(36), then
    ''' moves to A37.
    ''' </summary>
    Private Sub TextLossFp36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp36.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp36.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossFp36.Text) < 0.01) Or (CDbl(TextLossFp36.Text) > 10) Then SubScriptVar1 = True
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Fp" & CStr(36)
                LossFp(36) = CDbl(Me.Controls(Temp1).Text)
                TextLossA37.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-37 A box. It accepts 0 to 10000, stores the value into LossArea(37), then
    ''' moves to Ap37.
    ''' </summary>
    Private Sub TextLossA37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA37.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA37.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossA37.Text) < 0) Or (CDbl(TextLossA37.Text) > 10000) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "A" & CStr(37)
                LossArea(37) = CDbl(Me.Controls(Temp1).Text)
                TextLossAp37.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-37 Ap box. It accepts 0 to 100, stores the value into LossAp(37), then moves
    ''' to Cn37.
    ''' </summary>
    Private Sub TextLossAp37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp37.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        Dim x1 As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp37.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossAp37.Text) < 0) Or (CDbl(TextLossAp37.Text) > 100) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Ap" & CStr(37)
                LossAp(37) = CDbl(Me.Controls(Temp1).Text)
                TextLossCn37.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-37 Cn box. It accepts 20 to 98, stores the value into LossAmc(37), then
    ''' passes focus to Fp37 or to A38 depending on Kvar.
    ''' </summary>
    Private Sub TextLossCn37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn37.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn37.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossCn37.Text) < 20) Or (CDbl(TextLossCn37.Text) > 98) Then
                    SubScriptVar1 = True
                End If
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Cn" & CStr(37)
                LossAmc(37) = CDbl(Me.Controls(Temp1).Text)
                If Kvar = 1 Then
                    TextLossFp37.Focus()
                Else
                    ' When Kvar is not 1, focus leaves row 37 for the A38 box and the chain
                    ' carries on to the next row.
                    TextLossA38.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the row-37 Fp box. It accepts 0.01 to 10 and stores the value into LossFp(37).
    ''' </summary>
    Private Sub TextLossFp37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp37.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SubScriptVar1 As Object
        Dim Temp1 As String
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp37.Text) Then
                SubScriptVar1 = True
            Else
                If (CDbl(TextLossFp37.Text) < 0.01) Or (CDbl(TextLossFp37.Text) > 10) Then SubScriptVar1 = True
            End If
            If SubScriptVar1 Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                Temp1 = "TextLoss" & "Fp" & CStr(37)
                LossFp(37) = CDbl(Me.Controls(Temp1).Text)
                ' Moving to A38 carries the same row-by-row entry chain on past row 37.
                TextLossA38.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
