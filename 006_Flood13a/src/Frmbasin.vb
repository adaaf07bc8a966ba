Option Strict Off
Option Explicit On
Friend Class Frmbasin
	Inherits System.Windows.Forms.Form
	Dim fname As Object
	Dim fnum As Short
	Dim Textline As Object
	
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
	
	''' <summary>
	''' Opening each file for Output creates it if absent or empties it, so the Kill that follows
	''' has a file to delete; both fld03.xyz and 1234.tmp are removed from g_path before the
	''' application ends.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		fnum = FreeFile
		fname = g_path & "fld03.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		Me.Close()
		End
	End Sub
	
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		Dim Int_Renamed As Short
		Dim Funcnum, Status As Object
		' Only xnew is range-checked here; xold depends on the txtzn1 handlers having stored an
		' in-range value. For example, 0.004 or 1.0 is rejected, while 0.5 passes.
		If xnew < 0.005 Or xnew > 0.9999 Then
			Beep()
			MsgBox("Please enter basin factor in range [.005 to .9999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
		Else
			' fld03.zzz receives three lines, in order: the literal 1, xold, then xnew. The file
			' is closed before FLD03 runs.
			fname = g_path & "fld03.zzz"
			fnum = FreeFile
			FileOpen(fnum, fname, OpenMode.Output)
			Int_Renamed = 1
			PrintLine(fnum, Int_Renamed)
			PrintLine(fnum, xold)
			PrintLine(fnum, xnew)
			FileClose(fnum)
			Me.Close()
			' FLD03 is called with function number 33. Wordpad is then started on 1234.tmp in
			' g_path, using wordpath as the folder prefix.
			Funcnum = 33
			FLD03(Funcnum, Status)
			Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
		End If
	End Sub

	Private Sub txtzn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn1.Validating
		' Cancel starts from the incoming flag. CDbl runs only after IsNumeric passes, so text
		' such as "abc" cancels without a conversion error. Cancelling keeps focus in the box
		' until the value is in range.
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtzn1.Text) Then
			Cancel = True
		Else
			If CDbl(txtzn1.Text) < 0.005 Or CDbl(txtzn1.Text) > 0.9999 Then
				Cancel = True
			End If
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter basin factor in range [.005 to .9999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
		Else
			xold = CDbl(txtzn1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' This mirrors txtzn1_Validating but stores the accepted value in xnew instead of xold.
	''' </summary>
	Private Sub txtzn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtzn2.Text) Then
			Cancel = True
		Else
			If CDbl(txtzn2.Text) < 0.005 Or CDbl(txtzn2.Text) > 0.9999 Then
				Cancel = True
			End If
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter basin factor in range [.005 to .9999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
		Else
			xnew = CDbl(txtzn2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
    ''' <summary>
    ''' Enter (13) repeats the same range check. On success it stores xold and moves focus to
    ''' txtzn2, which raises txtzn1's Validating again.
    ''' </summary>
    Private Sub txtzn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn1.KeyPress
        Dim Entered_Bad_Value As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii

            Case 13
                If Not IsNumeric(txtzn1.Text) Then
                    Entered_Bad_Value = True
                Else
                    If CDbl(txtzn1.Text) < 0.005 Or CDbl(txtzn1.Text) > 0.9999 Then
                        Entered_Bad_Value = True
                    End If
                End If


                If Entered_Bad_Value Then
                    Beep()
                    MsgBox("Please enter basin factor in range [.005 to .9999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
                Else

                    xold = CDbl(txtzn1.Text)
                    txtzn2.Focus()
                End If
        End Select
        ' KeyChar is written back unchanged. Handled is set only when KeyAscii is 0, which nothing
        ' here assigns, so typed keys reach the box normally.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Enter here stores xnew and moves focus to cmmContinue. Together with the txtzn1 handler,
    ''' this lets Enter walk from the first box to the second and then to Continue.
    ''' </summary>
    Private Sub txtzn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress
        Dim Entered_Bad_Value As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii

            Case 13
                If Not IsNumeric(txtzn2.Text) Then
                    Entered_Bad_Value = True
                Else
                    If CDbl(txtzn2.Text) < 0.005 Or CDbl(txtzn2.Text) > 0.9999 Then
                        Entered_Bad_Value = True
                    End If
                End If

                If Entered_Bad_Value Then
                    Beep()
                    MsgBox("Please enter basin factor in range [.005 to .9999]", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
                Else
                    xnew = CDbl(txtzn2.Text)
                    cmmContinue.Focus()
                End If
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
End Class
