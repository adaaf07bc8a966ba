' Checks text boxes whose Validating handlers each fill one cell of rows 24 to 33 in three
' parallel tables: depth in bdepth, outflow in bout and volume in bvol. Depth and volume cells
' take a value from the previous row's stored value up to a fixed cap. Outflow cells take any
' value above zero up to 99999. A rejected entry beeps, shows the allowed range and sets Cancel so
' focus stays in the box. An accepted one is written into the shared array. Each floor comes from
' the row before, so rows are filled low to high.
Partial Friend Class frmflowth
    Inherits System.Windows.Forms.Form
#Region "Validating"
    ''' <summary>
    ''' Depth cell for row 24 accepts a number from bdepth(23) up to 1000, both ends inclusive. For
    ''' example, with bdepth(23) at 12.5, typing 10 is rejected and the message reads "12.5 to
    ''' 1000.". Typing 15 stores 15 in bdepth(24), which then becomes the floor that text73 checks
    ''' against.
    ''' </summary>
    Private Sub text70_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text70.Validating
        ' Starts from the incoming Cancel flag, so if it already arrives set, the entry counts as
        ' rejected and nothing is stored.
        Dim Cancel As Boolean = eventArgs.Cancel
        ' IsNumeric runs first so that CDbl below is only reached for text that converts; an empty
        ' box fails here.
        If Not IsNumeric(Text70.Text) Then
            Cancel = True
        ElseIf CDbl(Text70.Text) < bdepth(23) Or CDbl(Text70.Text) > 1000 Then
            Cancel = True
        End If


        ' On rejection the array keeps whatever value it held before this edit.
        If Cancel Then
            Beep()
            ' The floor is read again when the message is built, so the range shown matches the
            ' bound just tested.
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(23)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            ' Reached only after both checks pass; CDbl reads the text using the current culture's
            ' number format.
            bdepth(24) = CDbl(Text70.Text)
        End If
        ' Writing Cancel back to the event is what keeps focus in the box until a valid number is
        ' entered.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 24 differs from the depth and volume cells: it does not depend on any
    ''' other row, only on the fixed range.
    ''' </summary>
    Private Sub text71_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text71.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text71.Text) Then
            Cancel = True
        ElseIf CDbl(Text71.Text) <= 0 Or CDbl(Text71.Text) > 99999 Then
            Cancel = True
        End If


        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' A successful entry replaces bout(24) whatever rows 23 or 25 hold.
            bout(24) = CDbl(Text71.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 24 follows the depth pattern but reads its floor from bvol(23) and
    ''' allows up to 99999 rather than 1000.
    ''' </summary>
    Private Sub text72_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text72.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text72.Text) Then
            Cancel = True
        ElseIf CDbl(Text72.Text) < bvol(23) Or CDbl(Text72.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(23)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' The stored value becomes the floor that text75 checks against.
            bvol(24) = CDbl(Text72.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 25 reads its floor from bdepth(24), the value text70 last accepted. If
    ''' text70 was never accepted, the floor is whatever bdepth(24) already held.
    ''' </summary>
    Private Sub text73_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text73.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text73.Text) Then
            Cancel = True
        ElseIf CDbl(Text73.Text) < bdepth(24) Or CDbl(Text73.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(24)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            ' Becomes the floor for text76.
            bdepth(25) = CDbl(Text73.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 25 applies the same fixed range as text71 and writes bout(25).
    ''' </summary>
    Private Sub text74_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text74.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text74.Text) Then
            Cancel = True
        ElseIf CDbl(Text74.Text) <= 0 Or CDbl(Text74.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(25) = CDbl(Text74.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 25 reads its floor from bvol(24), the value text72 last accepted.
    ''' </summary>
    Private Sub text75_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text75.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text75.Text) Then
            Cancel = True
        ElseIf CDbl(Text75.Text) < bvol(24) Or CDbl(Text75.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(24)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' Becomes the floor for text78.
            bvol(25) = CDbl(Text75.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 26 reads its floor bdepth(25) from text73 and stores the value that
    ''' text79 later uses as its floor.
    ''' </summary>
    Private Sub text76_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text76.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text76.Text) Then
            Cancel = True
        ElseIf CDbl(Text76.Text) < bdepth(25) Or CDbl(Text76.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(25)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(26) = CDbl(Text76.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 26 writes bout(26) after the above-zero, at-most-99999 check.
    ''' </summary>
    Private Sub text77_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text77.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text77.Text) Then
            Cancel = True
        ElseIf CDbl(Text77.Text) <= 0 Or CDbl(Text77.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(26) = CDbl(Text77.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 26 reads its floor bvol(25) from text75 and feeds the floor for text81.
    ''' </summary>
    Private Sub text78_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text78.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text78.Text) Then
            Cancel = True
        ElseIf CDbl(Text78.Text) < bvol(25) Or CDbl(Text78.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(25)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(26) = CDbl(Text78.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 27 reads its floor bdepth(26) from text76 and feeds the floor for text82.
    ''' </summary>
    Private Sub text79_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text79.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text79.Text) Then
            Cancel = True
        ElseIf CDbl(Text79.Text) < bdepth(26) Or CDbl(Text79.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(26)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(27) = CDbl(Text79.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 27 writes bout(27); no other handler in this group reads that value.
    ''' </summary>
    Private Sub text80_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text80.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text80.Text) Then
            Cancel = True
        ElseIf CDbl(Text80.Text) <= 0 Or CDbl(Text80.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(27) = CDbl(Text80.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 27 reads its floor bvol(26) from text78 and feeds the floor for text84.
    ''' </summary>
    Private Sub text81_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text81.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text81.Text) Then
            Cancel = True
        ElseIf CDbl(Text81.Text) < bvol(26) Or CDbl(Text81.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(26)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(27) = CDbl(Text81.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 28 reads its floor bdepth(27) from text79 and feeds the floor for text85.
    ''' </summary>
    Private Sub text82_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text82.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text82.Text) Then
            Cancel = True
        ElseIf CDbl(Text82.Text) < bdepth(27) Or CDbl(Text82.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(27)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(28) = CDbl(Text82.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 28 writes bout(28) using the same fixed range as the other outflow
    ''' cells.
    ''' </summary>
    Private Sub text83_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text83.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text83.Text) Then
            Cancel = True
        ElseIf CDbl(Text83.Text) <= 0 Or CDbl(Text83.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(28) = CDbl(Text83.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 28 reads its floor bvol(27) from text81 and feeds the floor for text87.
    ''' </summary>
    Private Sub text84_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text84.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text84.Text) Then
            Cancel = True
        ElseIf CDbl(Text84.Text) < bvol(27) Or CDbl(Text84.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(27)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(28) = CDbl(Text84.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 29 reads its floor bdepth(28) from text82 and feeds the floor for text88.
    ''' </summary>
    Private Sub text85_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text85.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text85.Text) Then
            Cancel = True
        ElseIf CDbl(Text85.Text) < bdepth(28) Or CDbl(Text85.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(28)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(29) = CDbl(Text85.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 29 writes bout(29).
    ''' </summary>
    Private Sub text86_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text86.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text86.Text) Then
            Cancel = True
        ElseIf CDbl(Text86.Text) <= 0 Or CDbl(Text86.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(29) = CDbl(Text86.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 29 reads its floor bvol(28) from text84 and feeds the floor for text90.
    ''' </summary>
    Private Sub text87_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text87.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text87.Text) Then
            Cancel = True
        ElseIf CDbl(Text87.Text) < bvol(28) Or CDbl(Text87.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(28)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(29) = CDbl(Text87.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 30 reads its floor bdepth(29) from text85 and feeds the floor for text91.
    ''' </summary>
    Private Sub text88_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text88.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text88.Text) Then
            Cancel = True
        ElseIf CDbl(Text88.Text) < bdepth(29) Or CDbl(Text88.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(29)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(30) = CDbl(Text88.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 30 writes bout(30).
    ''' </summary>
    Private Sub text89_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text89.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text89.Text) Then
            Cancel = True
        ElseIf CDbl(Text89.Text) <= 0 Or CDbl(Text89.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(30) = CDbl(Text89.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 30 reads its floor bvol(29) from text87 and feeds the floor for text93.
    ''' </summary>
    Private Sub text90_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text90.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text90.Text) Then
            Cancel = True
        ElseIf CDbl(Text90.Text) < bvol(29) Or CDbl(Text90.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(29)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(30) = CDbl(Text90.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 31 reads its floor bdepth(30) from text88 and feeds the floor for text94.
    ''' </summary>
    Private Sub text91_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text91.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text91.Text) Then
            Cancel = True
        ElseIf CDbl(Text91.Text) < bdepth(30) Or CDbl(Text91.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(30)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(31) = CDbl(Text91.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 31 writes bout(31).
    ''' </summary>
    Private Sub text92_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text92.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text92.Text) Then
            Cancel = True
        ElseIf CDbl(Text92.Text) <= 0 Or CDbl(Text92.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(31) = CDbl(Text92.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 31 reads its floor bvol(30) from text90 and feeds the floor for text96.
    ''' </summary>
    Private Sub text93_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text93.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text93.Text) Then
            Cancel = True
        ElseIf CDbl(Text93.Text) < bvol(30) Or CDbl(Text93.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(30)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(31) = CDbl(Text93.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 32 reads its floor bdepth(31) from text91 and feeds the floor for text97.
    ''' </summary>
    Private Sub text94_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text94.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text94.Text) Then
            Cancel = True
        ElseIf CDbl(Text94.Text) < bdepth(31) Or CDbl(Text94.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(31)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(32) = CDbl(Text94.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 32 writes bout(32).
    ''' </summary>
    Private Sub text95_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text95.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text95.Text) Then
            Cancel = True
        ElseIf CDbl(Text95.Text) <= 0 Or CDbl(Text95.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(32) = CDbl(Text95.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Volume cell for row 32 reads its floor bvol(31) from text93 and writes bvol(32).
    ''' </summary>
    Private Sub text96_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text96.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text96.Text) Then
            Cancel = True
        ElseIf CDbl(Text96.Text) < bvol(31) Or CDbl(Text96.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & CStr(bvol(31)) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(32) = CDbl(Text96.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Depth cell for row 33 reads its floor bdepth(32) from text94 and writes bdepth(33), the
    ''' highest depth row in this group.
    ''' </summary>
    Private Sub text97_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text97.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text97.Text) Then
            Cancel = True
        ElseIf CDbl(Text97.Text) < bdepth(32) Or CDbl(Text97.Text) > 1000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & CStr(bdepth(32)) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(33) = CDbl(Text97.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Outflow cell for row 33 writes bout(33), the last outflow row in this group.
    ''' </summary>
    Private Sub text98_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text98.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text98.Text) Then
            Cancel = True
        ElseIf CDbl(Text98.Text) <= 0 Or CDbl(Text98.Text) > 99999 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' As with every cell here, the write happens only on a passing entry, so a rejected
            ' edit leaves the earlier bout(33) in place.
            bout(33) = CDbl(Text98.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
#End Region

End Class
