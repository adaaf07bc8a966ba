' Collects an upstream and a downstream node number, lets the user pick one stream routing
' process, then closes itself and shows the form for that process. On load it shows or hides the
' routing option buttons according to ProcessValue, kkuh and whether any istream entry is
' non-zero. The node boxes write the shared zn1 and zn2 only after a range check, run either on
' Enter or when the box loses focus. Continue needs a positive zn2 and a chosen option. Going back
' to main zeroes istream and deletes the scratch files in g_path, while Command1 deletes the same
' files and ends the program.
Option Strict Off
Option Explicit On

Friend Class FrmPro
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Path of the file being deleted in Command1_Click, built by concatenating g_path with a fixed
	''' name.
	''' </summary>
	Dim fname As Object
	''' <summary>
	''' File number in Command1_Click, also reused in FrmPro_Load to hold the total of the five
	''' istream entries.
	''' </summary>
	Dim fnum As Short
	Dim Textline As Object
	
    ''' <summary>
    ''' Closes the form, then End stops the whole application at once.
    ''' </summary>
    Private Sub cmdExit_Click()
        Me.Close()
        End
    End Sub
	
    ''' <summary>
    ''' Returns to FrmFlood after zeroing all five istream entries and removing each scratch file.
    ''' Because FrmPro_Load tests the istream total, the next load of this form shows the reduced
    ''' option set for "no stream held".
    ''' </summary>
    Private Sub cmmbacktomain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbacktomain.Click
        Dim fstring As String
        Dim k As Integer = 0
        fstring = ""

        '-----MAXIMUM NUMBER OF STREAMS ALLOWABLE IS 5

        istream(1) = 0
        istream(2) = 0
        istream(3) = 0
        istream(4) = 0
        istream(5) = 0

        '-----OVERWRITE AND ERASE ALL MEMORY ARRAYS

        k = FreeFile()
        fstring = (g_path & "fld03.xyz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "1234.tmp")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0301.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0302.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0303.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0304.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0305.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        k = FreeFile()
        fstring = (g_path & "fld0310.zzz")
        FileOpen(k, fstring, OpenMode.Output)
        FileClose(k)
        Kill(fstring)

        ' The condition is constant, so the last four files are always deleted along with the
        ' others.
        If True Then
            k = FreeFile()
            fstring = (g_path & "fld0320.zzz")
            FileOpen(k, fstring, OpenMode.Output)
            FileClose(k)
            Kill(fstring)

            k = FreeFile()
            fstring = (g_path & "fld0330.zzz")
            FileOpen(k, fstring, OpenMode.Output)
            FileClose(k)
            Kill(fstring)

            k = FreeFile()
            fstring = (g_path & "fld0340.zzz")
            FileOpen(k, fstring, OpenMode.Output)
            FileClose(k)
            Kill(fstring)

            k = FreeFile()
            fstring = (g_path & "fld0350.zzz")
            FileOpen(k, fstring, OpenMode.Output)
            FileClose(k)
            Kill(fstring)
        End If

        Me.Hide()
        Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
        FrmFlood.Show()
    End Sub
	
    ''' <summary>
    ''' Deletes the same scratch files as going back to main, using the form fields fnum and fname,
    ''' but leaves istream untouched.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        '-----OVERWRITE AND ERASE ALL MEMORY ARRAYS

        fnum = FreeFile()
        fname = (g_path & "fld03.xyz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "1234.tmp")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0301.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0302.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0303.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0304.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0305.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        fnum = FreeFile()
        fname = (g_path & "fld0310.zzz")
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill((fname))

        If True Then
            fnum = FreeFile()
            fname = (g_path & "fld0320.zzz")
            FileOpen(fnum, fname, OpenMode.Output)
            FileClose(fnum)
            Kill((fname))

            fnum = FreeFile()
            fname = (g_path & "fld0330.zzz")
            FileOpen(fnum, fname, OpenMode.Output)
            FileClose(fnum)
            Kill((fname))

            fnum = FreeFile()
            fname = (g_path & "fld0340.zzz")
            FileOpen(fnum, fname, OpenMode.Output)
            FileClose(fnum)
            Kill((fname))

            fnum = FreeFile()
            fname = (g_path & "fld0350.zzz")
            FileOpen(fnum, fname, OpenMode.Output)
            FileClose(fnum)
            Kill((fname))
        End If

        ' End terminates the program right after Close, so nothing else runs once the files are
        ' gone.
        Me.Close()
        End

    End Sub
	

    '-----MODULE TO CHOOSE ONE OF THE ROUTING PROCESSES.

	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		
		' kvar starts at 0 so that "nothing chosen" can be detected. Each checked option then
		' overwrites it, and since the tests run in order a later one would win, for example opt11
		' over Opt103.
		kvar = 0
		
		If opt1.Checked Then kvar = 1
		If opt2.Checked Then kvar = 2
		If opt3.Checked Then kvar = 3
		If opt4.Checked Then kvar = 4
		If opt5.Checked Then kvar = 5
		If opt6.Checked Then kvar = 6
		If opt7.Checked Then kvar = 7
		If opt8.Checked Then kvar = 8
		If opt9.Checked Then kvar = 9
		If opt10.Checked Then kvar = 10
		If Opt102.Checked Then kvar = 102
		If Opt103.Checked Then kvar = 103
		If opt11.Checked Then kvar = 11

		' zn2 is only written when the downstream box passes its check, which refuses 0, so a
		' value still at or below 0 means no downstream node has been accepted. This test runs
		' before the option test, so with both missing only this warning appears; zn1 is not
		' checked here.
		If zn2 <= 0 Then
			Beep()
            MsgBox("Warning: Downstream Node Number is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		If kvar = 0 Then
			Beep()
            MsgBox("Please Select a Stream Routing Process", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Each branch hides and closes this form before showing the chosen one. Only one branch
		' can match because kvar holds a single value.
		If kvar = 1 Then
			Me.Hide()
			Me.Close()
            ' For option 1, isub = 2 together with kkuh = 14 leads to Frmsauh with xoc preset to
            ' 1.0; any other combination goes to FrmUH1.
            If isub = 2 And kkuh = 14 Then
                xoc = 1.0#
                Frmsauh.Show()
            Else
                FrmUH1.Show()
            End If
		End If
		If kvar = 2 Then
			Me.Hide()
			Me.Close()
			frmflowby.Show()
		End If
		If kvar = 3 Then
			Me.Hide()
			Me.Close()
			frmflowth.Show()
		End If
		If kvar = 4 Then
			Me.Hide()
			Me.Close()
			frmpipe.Show()
		End If
		If kvar = 5 Then
			Me.Hide()
			Me.Close()
			frmchannel.Show()
		End If
		If kvar = 6 Then
			Me.Hide()
			Me.Close()
			frmzero.Show()
		End If
		If kvar = 7 Then
			Me.Hide()
			Me.Close()
			frmadd.Show()
		End If
		If kvar = 8 Then
			Me.Hide()
			Me.Close()
			frmdivert.Show()
		End If
		If kvar = 9 Then
			Me.Hide()
			Me.Close()
			frmmove.Show()
		End If
		If kvar = 10 Then
			Me.Hide()
			Me.Close()
			frmuser.Show()
		End If
		If kvar = 102 Then
			Me.Hide()
			Me.Close()
			frmreadnadd.Show()
		End If
		If kvar = 103 Then
			Me.Hide()
			Me.Close()
			frmwrite.Show()
		End If
		If kvar = 11 Then
			Me.Hide()
			Me.Close()
			frmview.Show()
		End If
	End Sub
	
    Private Sub FrmPro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '-----CHECKS SCREEN OPTION AND SHOWS ONLY THE ROUTING PROCESSES THAT APPLY

        If ProcessValue = 3 Then
            txtzn1.Text = ""
            opt2.Visible = True
            opt3.Visible = True
            opt4.Visible = True
            opt5.Visible = True
            opt6.Visible = True
            opt7.Visible = True
            opt8.Visible = True
            opt9.Visible = True
            opt10.Visible = True
            Opt102.Visible = True
            Opt103.Visible = True
            opt11.Visible = True

            If kkuh <= 10 Then
                opt2.Visible = False
                opt3.Visible = False
                opt4.Visible = False
                opt5.Visible = False
                opt6.Visible = True
                opt7.Visible = False
                opt8.Visible = False
                opt9.Visible = False
                opt11.Visible = True

                Label5.Visible = False
                opt10.Visible = False
                Opt102.Visible = False
                Opt103.Visible = False
            End If

        Else
            ' In every other case the upstream box is pre-filled with zn11 when that value is
            ' positive, otherwise left empty.
            If zn11 > 0 Then
                txtzn1.Text = zn11
            Else
                txtzn1.Text = ""
            End If
            ' A total of 0 means no stream is held, as happens right after going back to main.
            fnum = istream(1) + istream(2) + istream(3) + istream(4) + istream(5)
            ' With no stream, opt2 to opt9 and opt11 are hidden. opt10 and Opt102 appear only when
            ' kkuh is above 10, and Opt103 stays hidden. Exit Sub keeps the rules below from
            ' showing them again.
            If fnum = 0 Then
                opt2.Visible = False
                opt3.Visible = False
                opt4.Visible = False
                opt5.Visible = False
                opt6.Visible = False
                opt7.Visible = False
                opt8.Visible = False
                opt9.Visible = False
                If kkuh > 10 Then
                    Label5.Visible = True
                    opt10.Visible = True
                    Opt102.Visible = True
                    Opt103.Visible = False
                End If
                If kkuh <= 10 Then
                    Label5.Visible = False
                    opt10.Visible = False
                    Opt102.Visible = False
                    Opt103.Visible = False
                End If
                opt11.Visible = False
                Exit Sub
            End If

            ' With a stream held, a kkuh above 10 shows every option; otherwise only opt6 and
            ' opt11 join opt1.
            If kkuh > 10 Then
                opt2.Visible = True
                opt3.Visible = True
                opt4.Visible = True
                opt5.Visible = True
                opt6.Visible = True
                opt7.Visible = True
                opt8.Visible = True
                opt9.Visible = True
                Label5.Visible = True
                opt10.Visible = True
                opt11.Visible = True
                Opt102.Visible = True
                Opt103.Visible = True
            Else
                opt2.Visible = False
                opt3.Visible = False
                opt4.Visible = False
                opt5.Visible = False
                opt6.Visible = True
                opt7.Visible = False
                opt8.Visible = False
                opt9.Visible = False
                Label5.Visible = False
                opt10.Visible = False
                Opt102.Visible = False
                Opt103.Visible = False
                opt11.Visible = True
            End If
        End If
    End Sub
	
    ''' <summary>
    ''' Text that is not numeric or lies outside 0 to 9999.99 sets Cancel, for example "-1" or
    ''' "abc". Writing it back to eventArgs keeps focus in the box until a good value is typed. Only
    ''' accepted values reach zn1, so a rejected entry leaves the previous zn1 in place.
    ''' </summary>
    Private Sub txtzn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn1.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        '-----INPUTS UPSTREAM BASIN NODE (INLET) INTO PROGRAM

        If Not IsNumeric(txtzn1.Text) Then
            Cancel = True
        ElseIf CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter upstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            ' Reads the same box through the Controls collection, so the value stored matches the
            ' text just checked.
            zn1 = CDbl(Me.Controls("txtzn1").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
    Private Sub txtzn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        '-----INPUTS DOWNSTREAM BASIN NODE (EXIT) INTO PROGRAM

        If Not IsNumeric(txtzn2.Text) Then
            Cancel = True
        ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > 9999.99 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter downstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            zn2 = CDbl(Me.Controls("txtzn2").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
    ''' <summary>
    ''' On Enter it applies the same range check as the Validating handler, and on success stores
    ''' zn1 and moves focus to txtzn2. Other keys pass through untouched.
    ''' </summary>
    Private Sub txtzn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn1.KeyPress
        Dim ksc As Short
        Dim Cancel As Boolean
        ksc = Asc(eventArgs.KeyChar)
        Cancel = False
        If ksc = System.Windows.Forms.Keys.Enter Then	 '13 relates to the "Enter" key

            '-----INPUTS UPSTREAM BASIN NODE (INLET) INTO PROGRAM

            If Not IsNumeric(txtzn1.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter upstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                zn1 = CDbl(txtzn1.Text)
                txtzn2.Focus()
            End If
        End If
        ' The key is written back unchanged and only a zero code is marked handled, so Enter and
        ' ordinary characters still reach the box.
        eventArgs.KeyChar = Chr(ksc)
        If ksc = 0 Then eventArgs.Handled = True

    End Sub
	
    ''' <summary>
    ''' Mirrors the upstream handler with the stricter positive-only range, and on success moves
    ''' focus to opt1, the first routing option.
    ''' </summary>
    Private Sub txtzn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress
        Dim ksc As Short
        Dim Cancel As Boolean
        ksc = Asc(eventArgs.KeyChar)
        Cancel = False
        If ksc = System.Windows.Forms.Keys.Enter Then	 '13 relates to the "Enter" key

            '-----INPUTS DOWNSTREAM BASIN NODE (EXIT) INTO PROGRAM

            If Not IsNumeric(txtzn2.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > 9999.99 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter downstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                zn2 = CDbl(txtzn2.Text)
                opt1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(ksc)
        If ksc = 0 Then eventArgs.Handled = True

    End Sub
End Class
