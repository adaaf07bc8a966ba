' Collects a downstream node number, an upstream node number and an upstream flowline elevation
' into shared variables (zn1, zn2, elev), then sends the user to the form for the chosen pipe flow
' process. Each entry box is checked twice with the same limits: when Enter is pressed, and again
' in its Validating event. Accepting a downstream number rewrites the upstream box through SetZN2.
' Options 2 and 8 (unless kko is 31) write the current values to pipe.xyz under g_path, call
' pipe03 and show FrmOutput. Command1 empties and deletes two work files before ending the
' program.
#Region "Upgrade Support "
Option Strict Off
Option Explicit On
#End Region
Partial Friend Class FrmPro
	Inherits System.Windows.Forms.Form
	
	Dim fname As Object
	
	''' <summary>
	''' File number from FreeFile, fetched again before each open so it never refers to a handle
	''' that was already closed.
	''' </summary>
	Dim fnum As Short
	
	Dim Textline As Object
	
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
	
	Private Sub cmmbacktomain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbacktomain.Click
        Me.Hide()
		' Clearing zn2 makes Continue refuse to proceed if this form is shown again, until an
		' upstream number is accepted anew.
		zn2 = CDbl(0)
		Me.Close()
		FrmPipe.Show()
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		fnum = FreeFile()
		fname = g_path & "pipe.xyz"
		' Opening in Output mode creates the file if it is missing and truncates it if it exists,
		' so the Kill that follows always has a file to delete and does not fail on a missing one.
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fnum = FreeFile()
        fname = g_path & "1234.tmp"
        FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		Me.Close()
		End
	End Sub
	
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		Dim klas As Object
		Dim jumit As Object
		
		' Each check runs in turn, so if more than one option were checked the last matching one
		' would set Kvar.
		Kvar = 0
		If opt1.Checked = True Then Kvar = 1
		If opt2.Checked = True Then Kvar = 2
		If opt3.Checked = True Then Kvar = 3
		If opt4.Checked = True Then Kvar = 4
		If opt5.Checked = True Then Kvar = 5
		If opt6.Checked = True Then Kvar = 6
		If opt7.Checked = True Then Kvar = 7
		If opt8.Checked = True Then Kvar = 8
		If opt9.Checked = True Then Kvar = 9
		
		' zn2 stays 0 until the upstream box is accepted, and SetZN2 puts it back to 0 when a new
		' downstream number reaches or passes it.
		If zn2 <= CDbl(0) Then
			Beep()
			MsgBox("Warning: Upstream Node Number is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' A small rise only warns: with ele = 100, elev = 98.5 the gap is 1.5, so the message
		' shows and processing goes on. With elev = 97 the gap is 3 and Continue stops. When kko
		' is 31 the check is skipped.
		If elev < ele And kko <> 31 Then
			Beep()
			MsgBox("Warning: Upstream Flowline Elevation is LESS than Downstream Flowline Elevation " & ele, MsgBoxStyle.Exclamation)
			If ele - elev > 2 Then
				Exit Sub
			End If
		End If
		
		If Kvar = 0 Then
			Beep()
			MsgBox("Please Select a Pipe Flow Process", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Kvar holds one value, so only one of the following branches matches. Each one hides and
		' closes this form before showing the next.
		If Kvar = 1 Then
            Me.Hide()
			Me.Close()
			Frmfrloss.Show()
			
		End If
		
		If Kvar = 2 Or Kvar = 8 Then
			
			' When kko is 31, options 2 and 8 go to Frmmhncb and skip the file write and the
			' pipe03 call.
			If kko = 31 Then
                Me.Hide()
				Me.Close()
				Frmmhncb.Show()
				Exit Sub
			End If
			
			Me.Hide()
			Me.Close()
			
			' The thirteen lines are written in a fixed order, and Kvar appears twice, in third
			' and sixth place. This order is the file's layout, so reordering it changes what each
			' line holds.
			fnum = FreeFile()
			fname = g_path & "pipe.xyz"
			FileOpen(fnum, fname, OpenMode.Output)
			PrintLine(fnum, pipefile)
			PrintLine(fnum, UnitsValue)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, zn1)
			PrintLine(fnum, zn2)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, elev)
			PrintLine(fnum, q)
			PrintLine(fnum, diam)
			PrintLine(fnum, hgl)
			PrintLine(fnum, egl)
			PrintLine(fnum, test)
			PrintLine(fnum, jopt)
			FileClose(fnum)
			
			klas = 10
			' pipe03 is called only after FileClose, so pipe.xyz is complete and flushed when it
			' runs.
			pipe03(klas, jumit)
			
			FrmOutput.Show()
		End If
		
		If Kvar = 3 Then
            Me.Hide()
			Me.Close()
			Frmbend.Show()
		End If
		
		If Kvar = 4 Then
            Me.Hide()
			Me.Close()
			Frmenlarg.Show()
		End If
		
		If Kvar = 5 Then
            Me.Hide()
			Me.Close()
			Frmjunct.Show()
		End If
		
		If Kvar = 6 Then
            Me.Hide()
			Me.Close()
			Frmangle.Show()
		End If
		
		If Kvar = 7 Then
            Me.Hide()
			Me.Close()
			Frmreduct.Show()
		End If
		
		If Kvar = 9 Then
            Me.Hide()
			Me.Close()
			Frmtrans.Show()
		End If
		
	End Sub
	
	Private Sub FrmPro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The downstream box starts from zn11, but is left blank when kko is 31.
		txtzn1.Text = CStr(zn11)
		If kko = 31 Then txtzn1.Text = ""
		
		Label6.Text = ":ALLOWABLE VALUES ARE [" & g_elevation & "] TO [9999.99]"
		
	End Sub

    Private Sub txtzn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn1.Validating
        ' The local Cancel is copied back into eventArgs at the end. When it is True, WinForms
        ' keeps focus in the box until a valid value is typed.
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtzn1.Text) Then
            Cancel = True
        ElseIf CDbl(txtzn1.Text) < CDbl(0) Or CDbl(txtzn1.Text) > CDbl(9999.99) Then
            Cancel = True
        End If

        If Cancel = True Then
            Beep()
            MsgBox("Please enter downstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            ' Reads the same control as txtzn1, looked up by name through the form's Controls
            ' collection.
            zn1 = CDbl(CObj(Me.Controls("txtzn1")).Text)
            SetZN2()
        End If
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub txtzn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtzn2.Text) Then
            Cancel = True
        ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > CDbl(9999.99) Then
            Cancel = True
        ElseIf CDbl(txtzn2.Text) <= zn1 Then
            Cancel = True
        End If

        If Cancel = True Then
            Beep()
            MsgBox("Please enter upstream node number between [" & zn1 & " to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            zn2 = CDbl(CObj(Me.Controls("txtzn2")).Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub txtelev_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtelev.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtelev.Text) Then
            Cancel = True
        ElseIf CDbl(txtelev.Text) < CDbl(-9999.99) Or CDbl(txtelev.Text) > CDbl(9999.99) Then
            Cancel = True
        End If

        If Cancel = True Then
            Beep()
            MsgBox("Please enter upstream flowline elevation between [-9999.99 to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            elev = CDbl(CObj(Me.Controls("txtelev")).Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub txtzn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn1.KeyPress
        ' Only Enter (13) triggers the check here. Other keys fall through with KeyChar unchanged.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            Dim Cancel As Boolean

            If Not IsNumeric(txtzn1.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn1.Text) < CDbl(0) Or CDbl(txtzn1.Text) > CDbl(9999.99) Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter downstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                zn1 = CDbl(CObj(Me.Controls("txtzn1")).Text)
                SetZN2()
                ' Moving focus also raises txtzn1's Validating, which repeats the same check and
                ' calls SetZN2 again with the same result.
                txtzn2.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The upstream box is overwritten with zn1 + 1 each time a downstream node is accepted; for
    ''' zn1 = 12 it shows 13 and the label reads (12). zn2 itself changes only when that box is
    ''' validated, or is cleared to 0 when it no longer lies above zn1.
    ''' </summary>
    Private Sub SetZN2()
        ' Round brackets mark zn1 itself as excluded, matching the strict greater-than test on the
        ' upstream box.
        Label4.Text = ":ALLOWABLE VALUES ARE (" & CStr(zn1) & ") TO [9999.99]"
        txtzn2.Text = CStr(zn1 + 1)
        If zn2 <= zn1 Then zn2 = CDbl(0)

    End Sub

    Private Sub txtzn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Uses the same rules as txtzn2_Validating. On success, focus moves on to the elevation
        ' box.
        If KeyAscii = 13 Then
            Dim Cancel As Boolean

            If Not IsNumeric(txtzn2.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > CDbl(9999.99) Then
                Cancel = True
            ElseIf CDbl(txtzn2.Text) <= zn1 Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter upstream node number between [" & zn1 & " to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                zn2 = CDbl(CObj(Me.Controls("txtzn2")).Text)
                txtelev.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtelev_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtelev.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            Dim Cancel As Boolean

            ' Elevation accepts negatives down to -9999.99, inclusive at both ends.
            If Not IsNumeric(txtelev.Text) Then
                Cancel = True
            ElseIf CDbl(txtelev.Text) < CDbl(-9999.99) Or CDbl(txtelev.Text) > CDbl(9999.99) Then
                Cancel = True
            End If

            If Cancel = True Then
                Beep()
                MsgBox("Please enter upstream flowline elevation between [-9999.99 to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                elev = CDbl(CObj(Me.Controls("txtelev")).Text)
                ' A valid elevation sends focus to opt1, so the user picks a process next.
                opt1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If


    End Sub

    Private Sub txtzn2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtzn2.TextChanged

    End Sub

    Private Sub txtelev_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtelev.TextChanged

    End Sub

    Private Sub txtzn1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtzn1.TextChanged

    End Sub
End Class
