' Checks rows 19 to 32 of a user table of interval numbers and flow rates as each text box loses
' focus, and copies each accepted value into the shared arrays useri and userf at that row's
' index. Each interval box must hold a number strictly greater than the interval stored for the
' row before it and no more than 440, so accepted intervals rise row by row. Each flow box must
' hold a number from 0 to 99999. A rejected entry beeps, shows a message and sets Cancel so focus
' stays in the box, and the array slot keeps its earlier value.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' The lower bound is whatever useri(18) holds at the moment this box loses focus.
    ''' </summary>
    Private Sub Txtint19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint19.Validating
        ' Starts from the incoming Cancel flag, so a cancel already requested for this event is
        ' kept and also brings up the message below.
        Dim Cancel As Boolean = eventArgs.Cancel
        ' nn is a shared member, not a local. Every interval handler overwrites it, so afterwards
        ' it holds useri(18) on success or useri(18)+1 after a rejection.
        nn = useri(18)
        ' IsNumeric is tested first so the ElseIf comparisons, which under Option Strict Off
        ' convert the Text string to Double, only run on convertible text. With useri(18)=12, "12"
        ' fails (12 <= 12), "13" through "440" pass, and "441" fails.
        If Not IsNumeric(txtint19.Text) Then
            Cancel = True
        ElseIf txtint19.Text <= nn Or txtint19.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            ' Adding one only changes the lower bound shown in the message. With useri(18)=12 the
            ' message reads [13 to 440].
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' Only an accepted value reaches the array. After a rejection useri(19) keeps its
            ' earlier value, and that value is the lower bound txtint20 reads.
            useri(19) = CDbl(txtint19.Text)
        End If
        ' Writing the flag back to the event arguments is what keeps focus in the box. Setting the
        ' local alone would have no effect on the event.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 19. Unlike the interval boxes it depends on no other row, only on the
    ''' fixed range 0 to 99999.
    ''' </summary>
    Private Sub txtf19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf19.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        ' The ElseIf range is inclusive at both ends: "0" and "99999" pass, "-1" and "99999.5"
        ' fail. Non-numeric text, such as an empty box, is rejected before any conversion.
        If Not IsNumeric(txtf19.Text) Then
            Cancel = True
        ElseIf txtf19.Text < 0 Or txtf19.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' CDbl stores the text as a Double in userf(19), the same row index as txtint19.
            userf(19) = CDbl(txtf19.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same check as row 19 moved down one row: the bound comes from useri(19) and the result goes
    ''' into useri(20).
    ''' </summary>
    Private Sub Txtint20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint20.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(19)
        ' Each bound is the previous row's stored value, so a chain of accepted intervals rises
        ' strictly, e.g. 5, 9, 20. Only the row above this box is consulted, never the row below.
        If Not IsNumeric(txtint20.Text) Then
            Cancel = True
        ElseIf txtint20.Text <= nn Or txtint20.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(20) = CDbl(txtint20.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 20, checked on its own and written to userf(20).
    ''' </summary>
    Private Sub txtf20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf20.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf20.Text) Then
            Cancel = True
        ElseIf txtf20.Text < 0 Or txtf20.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(20) = CDbl(txtf20.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 21 interval. Its bound useri(20) changes whenever txtint20 accepts a new value, but this
    ''' box is checked again only when it loses focus again.
    ''' </summary>
    Private Sub Txtint21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint21.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(20)
        ' The Or in the ElseIf evaluates both sides. That is harmless here because both
        ' conversions run only after IsNumeric has passed.
        If Not IsNumeric(txtint21.Text) Then
            Cancel = True
        ElseIf txtint21.Text <= nn Or txtint21.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' Fractions are accepted too. With useri(20)=10, "10.5" passes and is stored as 10.5.
            useri(21) = CDbl(txtint21.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 21, stored in userf(21) on success.
    ''' </summary>
    Private Sub txtf21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf21.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf21.Text) Then
            Cancel = True
        ElseIf txtf21.Text < 0 Or txtf21.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(21) = CDbl(txtf21.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 22 interval, bounded below by useri(21) and above by the fixed 440.
    ''' </summary>
    Private Sub Txtint22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint22.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(21)
        If Not IsNumeric(txtint22.Text) Then
            Cancel = True
        ElseIf txtint22.Text <= nn Or txtint22.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            ' The bound is joined into the message text, so it follows the stored row-21 value.
            ' With useri(21)=100 the message reads [101 to 440].
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(22) = CDbl(txtint22.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 22.
    ''' </summary>
    Private Sub txtf22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf22.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf22.Text) Then
            Cancel = True
        ElseIf txtf22.Text < 0 Or txtf22.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            ' The beep and message only warn the user. Focus is held by the Cancel flag written
            ' back at the end.
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(22) = CDbl(txtf22.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 23 interval. If useri(22) is already 440, no entry can pass, because no number is both
    ''' above 440 and at most 440.
    ''' </summary>
    Private Sub Txtint23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint23.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(22)
        If Not IsNumeric(txtint23.Text) Then
            Cancel = True
        ElseIf txtint23.Text <= nn Or txtint23.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            ' In that case the message reads [441 to 440].
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(23) = CDbl(txtint23.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 23, stored in userf(23).
    ''' </summary>
    Private Sub txtf23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf23.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf23.Text) Then
            Cancel = True
        ElseIf txtf23.Text < 0 Or txtf23.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(23) = CDbl(txtf23.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 24 interval, reading its bound from useri(23).
    ''' </summary>
    Private Sub Txtint24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint24.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(23)
        If Not IsNumeric(txtint24.Text) Then
            Cancel = True
        ElseIf txtint24.Text <= nn Or txtint24.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' The accepted value becomes the lower bound for txtint25.
            useri(24) = CDbl(txtint24.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 24. A rejected entry leaves userf(24) unchanged.
    ''' </summary>
    Private Sub txtf24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf24.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf24.Text) Then
            Cancel = True
        ElseIf txtf24.Text < 0 Or txtf24.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(24) = CDbl(txtf24.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 25 interval, bounded by useri(24).
    ''' </summary>
    Private Sub Txtint25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint25.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(24)
        If Not IsNumeric(txtint25.Text) Then
            Cancel = True
        ElseIf txtint25.Text <= nn Or txtint25.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            ' The message bound is nn after the increment, i.e. useri(24)+1.
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(25) = CDbl(txtint25.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 25, written to userf(25).
    ''' </summary>
    Private Sub txtf25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf25.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf25.Text) Then
            Cancel = True
        ElseIf txtf25.Text < 0 Or txtf25.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(25) = CDbl(txtf25.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 26 interval. The lower bound comes from useri(25) and the upper bound is 440.
    ''' </summary>
    Private Sub Txtint26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint26.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(25)
        If Not IsNumeric(txtint26.Text) Then
            Cancel = True
        ElseIf txtint26.Text <= nn Or txtint26.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' useri(26) is read as the bound by txtint27.
            useri(26) = CDbl(txtint26.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 26.
    ''' </summary>
    Private Sub txtf26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf26.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf26.Text) Then
            Cancel = True
        ElseIf txtf26.Text < 0 Or txtf26.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(26) = CDbl(txtf26.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 27 interval, bounded by useri(26).
    ''' </summary>
    Private Sub Txtint27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint27.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(26)
        If Not IsNumeric(txtint27.Text) Then
            Cancel = True
        ElseIf txtint27.Text <= nn Or txtint27.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' The stored value becomes the lower bound for row 28.
            useri(27) = CDbl(txtint27.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 27, stored in userf(27).
    ''' </summary>
    Private Sub txtf27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf27.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf27.Text) Then
            Cancel = True
        ElseIf txtf27.Text < 0 Or txtf27.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(27) = CDbl(txtf27.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 28 interval, bounded by useri(27).
    ''' </summary>
    Private Sub Txtint28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(27)
        If Not IsNumeric(txtint28.Text) Then
            Cancel = True
        ElseIf txtint28.Text <= nn Or txtint28.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            ' After a rejection nn stays at useri(27)+1 until the next interval handler overwrites
            ' it.
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(28) = CDbl(txtint28.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 28.
    ''' </summary>
    Private Sub txtf28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf28.Text) Then
            Cancel = True
        ElseIf txtf28.Text < 0 Or txtf28.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(28) = CDbl(txtf28.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 29 interval, bounded by useri(28).
    ''' </summary>
    Private Sub Txtint29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(28)
        If Not IsNumeric(txtint29.Text) Then
            Cancel = True
        ElseIf txtint29.Text <= nn Or txtint29.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' The accepted value is stored as a Double in useri(29) and read by txtint30 as its
            ' bound.
            useri(29) = CDbl(txtint29.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 29, written to userf(29).
    ''' </summary>
    Private Sub txtf29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf29.Text) Then
            Cancel = True
        ElseIf txtf29.Text < 0 Or txtf29.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(29) = CDbl(txtf29.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 30 interval, bounded by useri(29).
    ''' </summary>
    Private Sub Txtint30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(29)
        If Not IsNumeric(txtint30.Text) Then
            Cancel = True
        ElseIf txtint30.Text <= nn Or txtint30.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' useri(30) becomes the lower bound for txtint31.
            useri(30) = CDbl(txtint30.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 30.
    ''' </summary>
    Private Sub txtf30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf30.Text) Then
            Cancel = True
        ElseIf txtf30.Text < 0 Or txtf30.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(30) = CDbl(txtf30.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 31 interval, bounded by useri(30).
    ''' </summary>
    Private Sub Txtint31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint31.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(30)
        If Not IsNumeric(txtint31.Text) Then
            Cancel = True
        ElseIf txtint31.Text <= nn Or txtint31.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' Stores the row-31 interval that txtint32 compares against.
            useri(31) = CDbl(txtint31.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 31, written to userf(31).
    ''' </summary>
    Private Sub txtf31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf31.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf31.Text) Then
            Cancel = True
        ElseIf txtf31.Text < 0 Or txtf31.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(31) = CDbl(txtf31.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 32 interval, the last in the chain, bounded by useri(31) and by 440.
    ''' </summary>
    Private Sub Txtint32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint32.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        nn = useri(31)
        If Not IsNumeric(txtint32.Text) Then
            Cancel = True
        ElseIf txtint32.Text <= nn Or txtint32.Text > 440 Then
            Cancel = True
        End If
        If Cancel Then
            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' No handler here reads useri(32) as a bound.
            useri(32) = CDbl(txtint32.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Flow rate for row 32, stored in userf(32) on success.
    ''' </summary>
    Private Sub txtf32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf32.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(txtf32.Text) Then
            Cancel = True
        ElseIf txtf32.Text < 0 Or txtf32.Text > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            ' Same fixed message as the other flow boxes, because the range does not depend on the
            ' row.
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(32) = CDbl(txtf32.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
End Class
