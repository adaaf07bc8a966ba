' Handles the verification button by sending every module code to DALSATRA through a fixed scratch
' file and then showing the result on the form. It first writes each entry of the shared model
' array (1 to 35) with the text of its matching box, then Kban, and closes the file before calling
' DALSATRA with 2. It then reads the same file back in the same order, so the write block and the
' read block must stay in step pair for pair. Each status read back replaces its model entry, and
' a status of 99 paints that module's box red. The sum of the statuses decides the outcome:
' success calls DALSATRA with 3 and ends the application, while failure shows a message and leaves
' the form open for another try.
Partial Friend Class RensaviaForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole check runs inside this click handler. The form is left either by ending the
    ''' application or by returning early with the red boxes showing.
    ''' </summary>
    Private Sub Verifcation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Verifcation.Click
        ' K counts the 35 modules. numberoflines holds the status sum first and later the argument
        ' to DALSATRA. Sysdatec keeps what the first DALSATRA call left in that argument.
        Dim K, numberoflines, Sysdatec As Short
        Dim handle As Integer
        Dim filename, line As String
        Dim num As Double

        ' The bar is brought in front of the text boxes so it stays visible during the file round
        ' trip; it is hidden again only on the failure path.
        ProgressBar1.Visible = True
        ProgressBar1.BringToFront()

        ' WRITE MODULE CODES TO FILE
        handle = FreeFile()
        ' The read-back below opens this same literal path, so both must be changed together.
        ' OpenMode.Output replaces whatever an earlier attempt left in the file.
        filename = "c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ"

        FileOpen(handle, filename, OpenMode.Output)
        PrintLine(handle, model(1))
        PrintLine(handle, TxtRatOC.Text)
        PrintLine(handle, model(2))
        PrintLine(handle, TxtRatSB.Text)
        PrintLine(handle, model(3))
        PrintLine(handle, TxtRatKN.Text)
        PrintLine(handle, model(4))
        PrintLine(handle, TxtRatSJ.Text)
        PrintLine(handle, model(5))
        PrintLine(handle, TxtRatCL.Text)
        PrintLine(handle, model(6))
        PrintLine(handle, TxtRatMora.Text)
        PrintLine(handle, model(7))
        PrintLine(handle, TxtRatLA.Text)
        PrintLine(handle, model(8))
        PrintLine(handle, TxtRatRV.Text)
        PrintLine(handle, model(9))
        PrintLine(handle, TxtRatSD.Text)
        PrintLine(handle, model(10))
        PrintLine(handle, TxtRATHEC1.Text)
        PrintLine(handle, model(11))
        PrintLine(handle, TxtUHOC.Text)
        PrintLine(handle, model(12))
        PrintLine(handle, UhsbTextBox.Text)
        PrintLine(handle, model(13))
        PrintLine(handle, UhknTextBox.Text)
        PrintLine(handle, model(14))
        PrintLine(handle, UhsjTextBox.Text)
        PrintLine(handle, model(15))
        PrintLine(handle, UhclTextBox.Text)
        PrintLine(handle, model(16))
        PrintLine(handle, UhrvTextBox.Text)
        PrintLine(handle, model(17))
        PrintLine(handle, UhsdTextBox.Text)
        PrintLine(handle, model(18))
        PrintLine(handle, TxtFLOC.Text)
        PrintLine(handle, model(19))
        PrintLine(handle, FlsbTextBox.Text)
        PrintLine(handle, model(20))
        PrintLine(handle, FlknTextBox.Text)
        PrintLine(handle, model(21))
        PrintLine(handle, FlsjTextBox.Text)
        PrintLine(handle, model(22))
        PrintLine(handle, TxtFLCL.Text)
        PrintLine(handle, model(23))
        PrintLine(handle, FlrvTextBox.Text)
        PrintLine(handle, model(24))
        PrintLine(handle, TxtFLSD.Text)
        PrintLine(handle, model(25))
        PrintLine(handle, TxtCH1.Text)
        PrintLine(handle, model(26))
        PrintLine(handle, TxtHELE1.Text)
        PrintLine(handle, model(27))
        PrintLine(handle, TxtHELE2.Text)
        PrintLine(handle, model(28))
        PrintLine(handle, TxtPIPE.Text)
        PrintLine(handle, model(29))
        PrintLine(handle, TxtPPRO.Text)
        PrintLine(handle, model(30))
        PrintLine(handle, TxtCOST.Text)
        PrintLine(handle, model(31))
        PrintLine(handle, CbiTextBox.Text)
        PrintLine(handle, model(32))
        PrintLine(handle, TxtPLM.Text)
        PrintLine(handle, model(33))
        PrintLine(handle, TxtMORA.Text)
        PrintLine(handle, model(34))
        PrintLine(handle, TxtWSPG.Text)
        PrintLine(handle, model(35))
        PrintLine(handle, TxtSCH.Text)
        PrintLine(handle, Kban)

        ' The file is closed before DALSATRA runs, so every line has been written when that
        ' routine works on it.
        FileClose(handle)
        ProgressBar1.Value = 20
        ' A total of 0 is taken to mean that no code was entered. Any nonzero status makes the sum
        ' nonzero and lets the check go on.
        numberoflines = 0
        For K = 1 To 35
            numberoflines = numberoflines + model(K)
        Next


        If numberoflines = 0 Then
            ' The scratch file is deleted before quitting so that no half-used input is left on
            ' disk.
            Kill(filename)
            Beep()
            MsgBox("No Code(s) Entered, Program will Terminate", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)

            ' End stops the whole application at once. Without it, execution would carry on to
            ' DALSATRA after Close returns.
            Me.Close()
            End
        End If

        ' The sum is no longer needed, so numberoflines is reused as the argument to DALSATRA.
        numberoflines = 2
        ' DALSATRA works on the file just written. The read-back below expects it to still hold 35
        ' status/code pairs and then one Kban line, 71 lines in all, with every status line
        ' parseable by CDbl.
        DALSATRA(numberoflines)
        ' Sysdatec keeps the value numberoflines holds once DALSATRA returns, because numberoflines
        ' is reused for the sum below. That saved value chooses the failure message.
        Sysdatec = numberoflines
        ' The bar moves from 20 to 90 across the DALSATRA call, which is the step between writing
        ' and reading back.
        ProgressBar1.Value = 90

        ' READ MODULE CODES FROM FILE
        handle = FreeFile()
        ' This must be the same path written above and handed to DALSATRA, because the results are
        ' taken from that file.
        filename = "c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ"
        FileOpen(handle, filename, OpenMode.Input)

        ' Each pair is read status first, then text. For this first module the text is read before
        ' the colour is set, while the later modules set the colour first; the order on the file
        ' is the same in both cases.
        line = LineInput(handle)
        ' CDbl throws if the status line is not numeric, and LineInput throws if the file ends
        ' early. Nothing in this handler catches either one, so DALSATRA must leave all 71 lines
        ' in place.
        num = CDbl(line)
        line = LineInput(handle)
        ' Only the value 99 paints the box red. Any other value sets it back to black, which
        ' clears a red mark left by an earlier try.
        If num <> 99 Then TxtRatOC.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatOC.ForeColor = System.Drawing.Color.Red
        TxtRatOC.Text = line
        ' The status read back overwrites the model entry, so the next click writes out what
        ' DALSATRA returned, not what was there before.
        model(1) = num

        ' Modules 2 through 35 repeat the same four steps: read the status, colour the box, read
        ' the text into the box, store the status in model.
        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatSB.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatSB.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatSB.Text = line
        model(2) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatKN.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatKN.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatKN.Text = line
        model(3) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatSJ.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatSJ.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatSJ.Text = line
        model(4) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatCL.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatCL.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatCL.Text = line
        model(5) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatMora.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatMora.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatMora.Text = line
        model(6) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatLA.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatLA.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatLA.Text = line
        model(7) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatRV.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatRV.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatRV.Text = line
        model(8) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRatSD.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRatSD.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRatSD.Text = line
        model(9) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtRATHEC1.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtRATHEC1.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtRATHEC1.Text = line
        model(10) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtUHOC.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtUHOC.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtUHOC.Text = line
        model(11) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhsbTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhsbTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhsbTextBox.Text = line
        model(12) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhknTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhknTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhknTextBox.Text = line
        model(13) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhsjTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhsjTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhsjTextBox.Text = line
        model(14) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhclTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhclTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhclTextBox.Text = line
        model(15) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhrvTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhrvTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhrvTextBox.Text = line
        model(16) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then UhsdTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then UhsdTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        UhsdTextBox.Text = line
        model(17) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtFLOC.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtFLOC.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtFLOC.Text = line
        model(18) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then FlsbTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then FlsbTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        FlsbTextBox.Text = line
        model(19) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then FlknTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then FlknTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        FlknTextBox.Text = line
        model(20) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then FlsjTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then FlsjTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        FlsjTextBox.Text = line
        model(21) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtFLCL.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtFLCL.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtFLCL.Text = line
        model(22) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then FlrvTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then FlrvTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        FlrvTextBox.Text = line
        model(23) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtFLSD.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtFLSD.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtFLSD.Text = line
        model(24) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtCH1.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtCH1.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtCH1.Text = line
        model(25) = num


        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtHELE1.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtHELE1.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtHELE1.Text = line
        model(26) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtHELE2.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtHELE2.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtHELE2.Text = line
        model(27) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtPIPE.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtPIPE.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtPIPE.Text = line
        model(28) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtPPRO.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtPPRO.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtPPRO.Text = line
        model(29) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtCOST.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtCOST.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtCOST.Text = line
        model(30) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then CbiTextBox.ForeColor = System.Drawing.Color.Black
        If num = 99 Then CbiTextBox.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        CbiTextBox.Text = line
        model(31) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtPLM.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtPLM.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtPLM.Text = line
        model(32) = num

        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtMORA.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtMORA.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtMORA.Text = line
        model(33) = num


        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtWSPG.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtWSPG.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtWSPG.Text = line
        model(34) = num


        line = LineInput(handle)
        num = CDbl(line)
        If num <> 99 Then TxtSCH.ForeColor = System.Drawing.Color.Black
        If num = 99 Then TxtSCH.ForeColor = System.Drawing.Color.Red
        line = LineInput(handle)
        TxtSCH.Text = line
        model(35) = num

        line = LineInput(handle)
        num = CDbl(line)
        Kban = num
        FileClose(handle)

        ' The sum is now taken over the statuses returned by DALSATRA, not the ones sent. For
        ' example, 34 statuses of 0 and one of 99 give 99, which takes the failure branch.
        numberoflines = 0
        For K = 1 To 35
            numberoflines = numberoflines + model(K)
        Next
        ' A single 99 is enough to reach the limit when the other statuses are 0. For example, 35
        ' statuses of 1 give 35, which is below 99 and counts as success.
        If numberoflines < 99 Then
            numberoflines = 3
            ' The second DALSATRA call, with 3, is made only after every code has passed, and
            ' before the success message is shown.
            DALSATRA(numberoflines)
            MsgBox("Success! All codes accepted.  Returning to main menu.", MsgBoxStyle.OkOnly)
            ' As in the empty-input case, Close is followed by End, so the application stops
            ' instead of returning to this form.
            Me.Close()
            End
        Else
            Beep()
            ProgressBar1.Value = 100
            ' 999 is the value DALSATRA left in its argument on the first call. It selects the
            ' driver-install message instead of the red-code message.
            If Sysdatec = 999 Then
                MsgBox("Please install Sentinel Driver then Try Again", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Invaild Code(s) Highlighted in RED, Please Try Again", MsgBoxStyle.Exclamation)
            End If
            ' The form stays open with the red boxes and the updated model values, so the user can
            ' correct those codes and click again.
            ProgressBar1.Visible = False
            Exit Sub
        End If

    End Sub


End Class
