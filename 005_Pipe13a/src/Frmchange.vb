' Lets the user change the downstream and upstream node numbers and the upstream flowline
' elevation, then moves on to a form picked by Kvar. On load it calls pipe03 and reads pipe.zzz
' from g_path in an order that depends on Kvar. It then deletes the file and fills three text
' boxes from zn1, zn2 and elev. Each box is checked both when it loses focus and when Enter is
' pressed, and an accepted value goes straight into the shared variable. Continue closes this form
' and shows the next one, while Command1 deletes temporary files and ends the program.
Option Strict Off
Option Explicit On
Friend Class Frmchange
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Command1_Click and the load handler share the path and file number, and each assigns them
	''' again before opening a file.
	''' </summary>
	Dim fname As Object
	Dim fnum As Short
    Dim Textline As Object
	
	
	'Modified 07-08-03  Screen dimensions added to form settings

	Private Sub cmdExit_Click()
		
		Me.Close()
		End
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Opening for output creates the file if it is missing, so the Kill that follows succeeds
		' whether or not the file existed.
		fnum = FreeFile
		fname = g_path & "pipe.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill((fname))
		
		'-----remove temp file created when program was launched
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill((fname))
		
		' End stops the whole program as soon as this form has closed.
		Me.Close()
        End
		
	End Sub
	
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click

        'Modified 12/05/2000
        'Error if import data has values exceeding limits of the change screens
        'Error handle by Exit Program

		If Kvar = 1 Then
			' For Kvar 1 this branch shows Frmfrloss. The Else below also runs but matches none of
			' 3 to 9, so only one form opens.
			Me.Hide()
			Me.Close()
			Frmfrloss.Show()
		End If
		
		' Kvar 2 and 8 share Frmmhncb. A Kvar outside 1 to 9 matches no branch, so no form is
		' shown and this one stays open.
		If Kvar = 2 Or Kvar = 8 Then
			Me.Close()
			Frmmhncb.Show()
		Else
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
		End If
		
	End Sub
	
	Private Sub Frmchange_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Ktyp As Object
		Dim Kno As Object
		Dim hl As Double
		
		' The call must come before the FileOpen below, because the values read there depend on
		' what it produces.
		Ktyp = 37
		Kno = ksum
		pipe03(Ktyp, Kno)
		
		fname = g_path & "pipe.zzz"
		fnum = FreeFile
		FileOpen(fnum, fname, OpenMode.Input)
		'-----Needs to follow the structure of JoinOutputData (pipe04.BAS) and
		'subroutine (pipe03.bas) writing the data.
		
		'-----Read the contents back in the same order.
		
		'***Read common data
		Input(fnum, zn1)
		Input(fnum, zn2)
		' Kvar is read along with the common fields because it selects which block of values
		' follows. Reading one value out of order shifts every value after it.
		Input(fnum, Kvar)
		Input(fnum, elev)
		
        If Kvar = 1 Then
            Input(fnum, q)
            Input(fnum, diam)
            Input(fnum, xl)
            Input(fnum, xn) 'xn roughness
        End If

        If Kvar = 2 Or Kvar = 8 Then
            Input(fnum, q)
            Input(fnum, diam)
        End If

        If Kvar = 3 Then
            Input(fnum, q)
            Input(fnum, diam)
            Input(fnum, delta)
            Input(fnum, xl)
            Input(fnum, xn)
        End If

        If Kvar = 4 Then
            Input(fnum, q)
            Input(fnum, diam)
            Input(fnum, diam1)
        End If

        If Kvar = 5 Then
            Input(fnum, q1)
            Input(fnum, q)
            Input(fnum, q3)
            Input(fnum, q4)
            Input(fnum, q5)
            Input(fnum, diam1)
            Input(fnum, diam)
            Input(fnum, d3)
            Input(fnum, d4)
            Input(fnum, delta)
            Input(fnum, delta3)
            Input(fnum, delta4)
            Input(fnum, xl)
            Input(fnum, xn1)
            Input(fnum, xn2)
            ' Two values are read into the local hl and dropped. Both reads must stay so that fl3
            ' and fl4 line up with their positions in the file.
            Input(fnum, hl)
            Input(fnum, hl)
            Input(fnum, fl3)
            Input(fnum, fl4)
        End If

        If Kvar = 6 Then
            Input(fnum, q)
            Input(fnum, diam)
            Input(fnum, delta)
        End If

        If Kvar = 7 Then
            Input(fnum, q)
            Input(fnum, diam1)
            Input(fnum, diam)
        End If

        If Kvar = 9 Then
            Input(fnum, q)
            Input(fnum, diam1)
            Input(fnum, diam)
            Input(fnum, xl)
            Input(fnum, xn1)
            Input(fnum, xn2)
            Input(fnum, delta)
        End If

        FileClose(fnum)
        ' The file is deleted once it has been read, so each load needs it written again by the
        ' earlier call.
        Kill((fname))
		
		'---load current data to coordinating changes input boxes (Modified 07-15-03)
		'This prevents from having to tab or click to the next item to get default
		'value loaded into change values fields (see frmangle for relocated Ekcm)
		txtzn1.Text = CStr(zn1)
		txtzn2.Text = CStr(zn2)
		txtelev.Text = CStr(elev)

    End Sub

    Private Sub txtzn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn1.Validating
        ' Cancel starts from the incoming flag and is handed back at the end. Setting it keeps
        ' focus in the box until the text passes.
        Dim Cancel As Boolean = eventArgs.Cancel

        'Validate data on text change to keep invalid data out of text box.

        'Subroutine is called by pressing tab, enter or clicking another control
        'Same edit as txtzn1_KeyPress, different operator precendence

        If Not IsNumeric(txtzn1.Text) Then
            ' Non-numeric text is caught first, so the CDbl range checks below only see text that
            ' converts.
            Cancel = True
        ElseIf CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
            ' Zero is accepted here: "0" passes, while "-1" or "10000" fails.
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter downstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            ' An accepted value is stored at once in zn1, the same variable Load used to fill this
            ' box.
            zn1 = CDbl(txtzn1.Text)
        End If

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtzn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtzn2.Text) Then
            ' Unlike txtzn1, zero is rejected here: "0" fails while "0.5" passes.
            Cancel = True
        ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > 9999.99 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter upstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            zn2 = CDbl(txtzn2.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub
    Private Sub txtelev_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtelev.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtelev.Text) Then
            Cancel = True
        ElseIf CDbl(txtelev.Text) < -9999.99 Or CDbl(txtelev.Text) > 9999.99 Then  'Allow negative elevations (9/5/2000)
            ' Negative values are allowed: "-12.3" passes, while "-10000" fails.
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter upstream flowline elevation between [-9999.99 to 9999.99]", MsgBoxStyle.Exclamation)
        Else
            elev = CDbl(txtelev.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub


    Private Sub txtzn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn1.KeyPress
        Dim Cancel As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Character 13 is Enter. It runs the same check as txtzn1_Validating, and on success moves
        ' focus to txtzn2.
        If KeyAscii = 13 Then

            'Validate data on text change to keep invalid data out of text box.
            'In this case, check the range of the data entered

            If Not IsNumeric(txtzn1.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter downstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
            Else
	            zn1 = CDbl(txtzn1.Text)
                txtzn2.Focus()
            End If

        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub


    Private Sub txtzn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress
        Dim Cancel As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter applies the same zero-excluding check as txtzn2_Validating and, on success, moves
        ' focus on to txtelev.
        If KeyAscii = 13 Then

            If Not IsNumeric(txtzn2.Text) Then
                Cancel = True
            ElseIf CDbl(txtzn2.Text) <= 0 Or CDbl(txtzn2.Text) > 9999.99 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter upstream node number between [0. to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                zn2 = CDbl(txtzn2.Text)
                txtelev.Focus()
            End If

        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub
    Private Sub txtelev_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtelev.KeyPress
        Dim Cancel As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter applies the elevation range check and, on success, moves focus to cmmContinue.
        ' This completes the Enter path through zn1, zn2 and elev to Continue.
        If KeyAscii = 13 Then
            If Not IsNumeric(txtelev.Text) Then
                Cancel = True
            ElseIf CDbl(txtelev.Text) < -9999.99 Or CDbl(txtelev.Text) > 9999.99 Then
                'Allow negative elevation (9/5/2000)
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter upstream flowline elevation between [-9999.99 to 9999.99]", MsgBoxStyle.Exclamation)
            Else
                elev = CDbl(txtelev.Text)
                cmmContinue.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

End Class
