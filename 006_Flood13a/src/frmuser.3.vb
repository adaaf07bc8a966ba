' Collects a value for xna, a value for xarea and up to 50 pairs of interval number and flow rate,
' then writes them as the input file for FLD03 and moves on to the next form. Each text box's
' Validating handler range-checks its text and copies it into the shared globals (xna, xarea,
' useri, userf) only when it passes, so Command1 works from the last accepted values, not the raw
' box text. Interval boxes must rise: box k is checked against useri(k-1), which Load fixes at 1
' for the first slot. When ProcessValue is 3, Load refills the boxes from those same globals, and
' Command1 chooses a different file name, header and follow-up form.
Partial Class frmuser
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Sets the shared kko back to 0 and returns to FrmFlood; Load relabels this button "Cancel"
    ''' when ProcessValue isn't 3, but the handler does the same thing in both cases.
    ''' </summary>
    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
        Me.Hide()
        kko = 0
        Me.Close()
        FrmFlood.Show()
    End Sub

    ''' <summary>
    ''' Counts the filled pairs into xmm, checks the count, writes the input file, runs FLD03 with
    ''' kk1 and kk2, then shows the next form; all the data comes from globals that the Validating
    ''' handlers have already filled.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim filename As String
        Dim fnum As Short
        Dim jjj As Short
        Dim k As Short
        Dim x1 As Double

        kvar = 10
        ' Starts at 1 for the first pair, since useri(1) is always set to 1 on Load and is never
        ' counted by the loop below.
        xmm = 1.0#

        ' Counts every positive interval in slots 2 to 100, gaps included; for example, boxes 2 to
        ' 6 filled gives xmm = 6.
        For jjj = 2 To 100
            If useri(jjj) > 0 Then xmm = xmm + 1
        Next jjj

        ' The form is still visible at this point, so the user can add more pairs and press the
        ' button again.
        If xmm < 5 Then
            MsgBox("Please enter at least [5] pairs of data sets", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.Hide()

        ' With 50 or more pairs, no file is written here; control passes to frmuser1 and the
        ' globals stay as they are.
        If xmm >= 50 Then
            Me.Hide()
            frmuser1.Show()
            Exit Sub
        End If

        ' writing model input data in file, subroutine flood03
        If ProcessValue = 3 Then
            ' The file name depends on ProcessValue; g_path is prefixed directly, so it has to end
            ' with a path separator.
            filename = g_path & "fld03.zzz"
        Else
            filename = g_path & "fld03.xyz"
        End If

        ' Written only by the non-3 branch below, right after fldfile.
        finit = -222222

        ' FreeFile supplies an unused file number, so this file doesn't clash with others open in
        ' the program.
        fnum = FreeFile()
        FileOpen(fnum, filename, OpenMode.Output)

        ' The first two lines of the file differ by mode; the lines after them (zn1, zn2, kvar,
        ' xmm, the pairs, the times and x1) are written in the same order in both modes.
        If ProcessValue = 3 Then
            PrintLine(fnum, kedit)
            PrintLine(fnum, ksum)
        Else
            PrintLine(fnum, fldfile)
            PrintLine(fnum, finit)
        End If
        PrintLine(fnum, zn1)
        PrintLine(fnum, zn2)
        PrintLine(fnum, kvar)
        PrintLine(fnum, xmm)

        ' All 100 slots are written whatever xmm is, so unused slots go out with whatever values
        ' they hold.
        For jjj = 1 To 100
            PrintLine(fnum, useri(jjj))
            PrintLine(fnum, userf(jjj))
        Next jjj

        ' time1 is always 0, and time2 comes from the last positive interval below.
        time1 = 0.0#

        ' Uses the highest-numbered positive interval as the last one, even if earlier boxes
        ' were left empty. Example: last positive entry useri(6) = 120 gives time2 = 12.
        k = 1
        For jjj = 2 To 100
            If useri(jjj) > 0 Then k = jjj
        Next jjj
        time2 = useri(k) * 0.1
        PrintLine(fnum, time1)
        PrintLine(fnum, time2)

        ' Puts both values into one number: whole part xna, fraction xarea/10000; for example xna
        ' = 2 and xarea = 500 give 2.05.
        x1 = xna + xarea / 10000.0#

        PrintLine(fnum, x1)

        ' Closing the file here means all of it is on disk before FLD03 runs.
        FileClose(fnum)

        Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one

        ' kk1 is chosen by mode and passed to FLD03 along with kk2, which this form leaves
        ' unchanged.
        If ProcessValue = 3 Then
            kk1 = 36
        Else
            kk1 = 10
        End If

        FLD03(kk1, kk2)

        ' The mode also decides which form is shown after FLD03 returns.
        If ProcessValue = 3 Then
            frmeditorw.Show()
        Else
            FrmOutput.Show()
        End If


    End Sub

    ''' <summary>
    ''' Closes the form, then End stops the whole application instead of returning to another form.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Shows LabelDemo when kautho(kkuh) is 0, relabels BacktoMainSt outside mode 3 and, in mode 3,
    ''' copies the stored values back into the boxes.
    ''' </summary>
    Private Sub frmuser_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim j As Short
        Dim k As Short

        kauth = kautho(kkuh)

        If kauth = 0 Then
            LabelDemo.Visible = True
        End If

        If ProcessValue <> 3 Then

            BacktoMainSt.Text = "Cancel"

        End If

        ' Slot 1 is always interval 1 and has no interval box of its own; Txtint2 uses it as the
        ' lower bound, so interval 2 has to be above 1.
        useri(1) = 1.0#

        ' Only mode 3 refills the boxes; in other modes they start with their designer contents
        ' while the globals keep their old values.
        If ProcessValue = 3 Then

            txtxna.Text = xna
            txtxarea.Text = xarea
            txtint1.Text = useri(1)
            txtf1.Text = userf(1)

            ' CShort rounds xmm, and the cap at 50 matches the 50 box pairs on this form; for
            ' example, xmm = 7 fills boxes 2 to 7.
            j = CShort(xmm)

            If j > 50 Then
                j = 50
            End If

            ' Each pass runs just the one If block whose number equals k, which puts slot k into
            ' the box pair with the same number.
            For k = 2 To j
                If k = 2 Then
                    txtint2.Text = useri(k)
                    txtf2.Text = userf(k)
                End If

                If k = 3 Then
                    txtint3.Text = useri(k)
                    txtf3.Text = userf(k)
                End If

                If k = 4 Then
                    txtint4.Text = useri(k)
                    txtf4.Text = userf(k)
                End If

                If k = 5 Then
                    txtint5.Text = useri(k)
                    txtf5.Text = userf(k)
                End If

                If k = 6 Then
                    txtint6.Text = useri(k)
                    txtf6.Text = userf(k)
                End If

                If k = 7 Then
                    txtint7.Text = useri(k)
                    txtf7.Text = userf(k)
                End If

                If k = 8 Then
                    txtint8.Text = useri(k)
                    txtf8.Text = userf(k)
                End If

                If k = 9 Then
                    txtint9.Text = useri(k)
                    txtf9.Text = userf(k)
                End If

                If k = 10 Then
                    txtint10.Text = useri(k)
                    txtf10.Text = userf(k)
                End If

                If k = 11 Then
                    txtint11.Text = useri(k)
                    txtf11.Text = userf(k)
                End If

                If k = 12 Then
                    txtint12.Text = useri(k)
                    txtf12.Text = userf(k)
                End If

                If k = 13 Then
                    txtint13.Text = useri(k)
                    txtf13.Text = userf(k)
                End If

                If k = 14 Then
                    txtint14.Text = useri(k)
                    Txtf14.Text = userf(k)
                End If

                If k = 15 Then
                    txtint15.Text = useri(k)
                    txtf15.Text = userf(k)
                End If

                If k = 16 Then
                    txtint16.Text = useri(k)
                    txtf16.Text = userf(k)
                End If

                If k = 17 Then
                    txtint17.Text = useri(k)
                    txtf17.Text = userf(k)
                End If

                If k = 18 Then
                    txtint18.Text = useri(k)
                    txtf18.Text = userf(k)
                End If

                If k = 19 Then
                    txtint19.Text = useri(k)
                    txtf19.Text = userf(k)
                End If

                If k = 20 Then
                    txtint20.Text = useri(k)
                    txtf20.Text = userf(k)
                End If


                If k = 21 Then
                    txtint21.Text = useri(k)
                    txtf21.Text = userf(k)
                End If


                If k = 22 Then
                    txtint22.Text = useri(k)
                    txtf22.Text = userf(k)
                End If


                If k = 23 Then
                    txtint23.Text = useri(k)
                    txtf23.Text = userf(k)
                End If


                If k = 24 Then
                    txtint24.Text = useri(k)
                    txtf24.Text = userf(k)
                End If


                If k = 25 Then
                    txtint25.Text = useri(k)
                    txtf25.Text = userf(k)
                End If


                If k = 26 Then
                    txtint26.Text = useri(k)
                    txtf26.Text = userf(k)
                End If


                If k = 27 Then
                    txtint27.Text = useri(k)
                    txtf27.Text = userf(k)
                End If


                If k = 28 Then
                    txtint28.Text = useri(k)
                    txtf28.Text = userf(k)
                End If


                If k = 29 Then
                    txtint29.Text = useri(k)
                    txtf29.Text = userf(k)
                End If


                If k = 30 Then
                    txtint30.Text = useri(k)
                    txtf30.Text = userf(k)
                End If


                If k = 31 Then
                    txtint31.Text = useri(k)
                    txtf31.Text = userf(k)
                End If


                If k = 32 Then
                    txtint32.Text = useri(k)
                    txtf32.Text = userf(k)
                End If


                If k = 33 Then
                    txtint33.Text = useri(k)
                    txtf33.Text = userf(k)
                End If


                If k = 34 Then
                    txtint34.Text = useri(k)
                    txtf34.Text = userf(k)
                End If


                If k = 35 Then
                    txtint35.Text = useri(k)
                    txtf35.Text = userf(k)
                End If


                If k = 36 Then
                    txtint36.Text = useri(k)
                    txtf36.Text = userf(k)
                End If


                If k = 37 Then
                    txtint37.Text = useri(k)
                    txtf37.Text = userf(k)
                End If

                If k = 38 Then
                    txtint38.Text = useri(k)
                    txtf38.Text = userf(k)
                End If


                If k = 39 Then
                    txtint39.Text = useri(k)
                    txtf39.Text = userf(k)
                End If


                If k = 40 Then
                    txtint40.Text = useri(k)
                    txtf40.Text = userf(k)
                End If


                If k = 41 Then
                    txtint41.Text = useri(k)
                    txtf41.Text = userf(k)
                End If


                If k = 42 Then
                    txtint42.Text = useri(k)
                    txtf42.Text = userf(k)
                End If


                If k = 43 Then
                    txtint43.Text = useri(k)
                    txtf43.Text = userf(k)
                End If


                If k = 44 Then
                    txtint44.Text = useri(k)
                    txtf44.Text = userf(k)
                End If


                If k = 45 Then
                    txtint45.Text = useri(k)
                    txtf45.Text = userf(k)
                End If


                If k = 46 Then
                    txtint46.Text = useri(k)
                    txtf46.Text = userf(k)
                End If


                If k = 47 Then
                    txtint47.Text = useri(k)
                    txtf47.Text = userf(k)
                End If


                If k = 48 Then
                    txtint48.Text = useri(k)
                    txtf48.Text = userf(k)
                End If


                If k = 49 Then
                    txtint49.Text = useri(k)
                    txtf49.Text = userf(k)
                End If


                If k = 50 Then
                    txtint50.Text = useri(k)
                    txtf50.Text = userf(k)
                End If

            Next k

        End If

    End Sub

    ''' <summary>
    ''' Setting eventArgs.Cancel keeps the focus in the box until the text parses as a number from 1
    ''' to 5; for example, "5.5" is rejected and "3" sets xna to 3.
    ''' </summary>
    Private Sub txtxna_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' IsNumeric is checked first, so CDbl never sees text that isn't a number.
        If Not IsNumeric(txtxna.Text) Then
            Cancel = True
        Else
            If CDbl(txtxna.Text) < 1.0# Or CDbl(txtxna.Text) > 5.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
        Else

            xna = CDbl(txtxna.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same pattern as txtxna, with a range of 0.1 to 99999; a valid entry goes into xarea, which
    ''' Command1 divides by 10000 for x1.
    ''' </summary>
    Private Sub txtxarea_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxarea.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtxarea.Text) Then
            Cancel = True
        Else
            If CDbl(txtxarea.Text) < 0.1 Or CDbl(txtxarea.Text) > 99999.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [0.1 to 99999.]", MsgBoxStyle.Exclamation)
        Else

            xarea = CDbl(txtxarea.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Accepts flow rates from 0 to 99999 and stores the first one in userf(1); each later flow box
    ''' follows the same rule for its own slot.
    ''' </summary>
    Private Sub txtf1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf1.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf1.Text) Then
            Cancel = True
        Else
            If CDbl(txtf1.Text) < 0.0# Or CDbl(txtf1.Text) > 99999.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else

            userf(1) = CDbl(txtf1.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Each interval must be above the previous slot's stored value and at most 440; the message
    ''' shows nn + 1 as the lowest allowed value, for example "[2 to 440]" here, since useri(1) is
    ''' 1.
    ''' </summary>
    Private Sub Txtint2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' The bound is read from the array, not from the previous box, so it is the last accepted
        ' value; CShort rounds it, so a previous 10.4 gives a bound of 10 and a new 10.2 passes.
        nn = CShort(useri(1))
        If Not IsNumeric(txtint2.Text) Then
            Cancel = True
        Else
            If CDbl(txtint2.Text) <= nn Or CDbl(txtint2.Text) > 440 Then
                Cancel = True
            End If
        End If

        If Cancel Then

            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else

            ' Command1 counts only positive slots, so the value stored here counts toward xmm.
            useri(2) = CDbl(txtint2.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same 0 to 99999 check as txtf1, stored in userf(2) to pair with useri(2).
    ''' </summary>
    Private Sub txtf2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf2.Text) Then
            Cancel = True
        Else
            If CDbl(txtf2.Text) < 0.0# Or CDbl(txtf2.Text) > 99999.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else

            userf(2) = CDbl(txtf2.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Bounded by useri(2); for example, if box 2 holds 10, entering 10 here gives "[11 to 440]"
    ''' and 11 is accepted.
    ''' </summary>
    Private Sub Txtint3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = CShort(useri(2))
        If Not IsNumeric(txtint3.Text) Then
            Cancel = True
        Else
            If CDbl(txtint3.Text) <= nn Or CDbl(txtint3.Text) > 440 Then
                Cancel = True
            End If
        End If

        If Cancel Then

            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else

            useri(3) = CDbl(txtint3.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Flow rate paired with useri(3), with the same 0 to 99999 rule.
    ''' </summary>
    Private Sub txtf3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf3.Text) Then
            Cancel = True
        Else
            If CDbl(txtf3.Text) < 0.0# Or CDbl(txtf3.Text) > 99999.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else

            userf(3) = CDbl(txtf3.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Bounded by useri(3); if box 3 was never accepted, the bound is whatever slot 3 still holds,
    ''' not the text shown in box 3.
    ''' </summary>
    Private Sub Txtint4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = CShort(useri(3))
        If Not IsNumeric(txtint4.Text) Then
            Cancel = True
        Else
            If CDbl(txtint4.Text) <= nn Or CDbl(txtint4.Text) > 440 Then
                Cancel = True
            End If
        End If

        If Cancel Then

            nn = nn + 1
            Beep()
            MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else

            useri(4) = CDbl(txtint4.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Flow rate paired with useri(4), with the same 0 to 99999 rule.
    ''' </summary>
    Private Sub txtf4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf4.Text) Then
            Cancel = True
        Else
            If CDbl(txtf4.Text) < 0.0# Or CDbl(txtf4.Text) > 99999.0# Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else

            userf(4) = CDbl(txtf4.Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

#End Region
End Class
