' Asks for a stream number, writes a short parameter file into g_path, runs FLD03 and then opens
' the next form. Command1 chooses the file name, its first two lines and the FLD03 code from
' ProcessValue. Enter in the text box and the Validating event apply the same checks: the text
' must be numeric and between 1 and 5, and unless ProcessValue is 3 the stream must be non-empty
' in istream. Only a value that passes is stored in xna.
Option Strict Off
Option Explicit On
Friend Class frmzero
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' kk1 carries the run code into FLD03; both variables are passed by reference.
    ''' </summary>
    Dim kk1, kk2 As Short
    ''' <summary>
    ''' Used only by the KeyPress handler; the Validating handler declares a local Cancel that hides
    ''' this field.
    ''' </summary>
    Dim Cancel As Boolean

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		'-------------------------------------------------------
        Dim Ko, i As Short
        Dim fpath As String
        ' The two modes write to different file names in the same g_path folder.
        If ProcessValue = 3 Then
            fpath = g_path & "fld03.zzz"
        Else
            fpath = g_path & "fld03.xyz"
        End If
        finit = -222222 'code for streams and CBASINS
        'open file
        Ko = FreeFile()
        ' Output mode creates the file or empties an existing one.
        FileOpen(Ko, fpath, OpenMode.Output)
        ' File layout: two lines that depend on the mode (kedit and ksum, or fldfile and finit),
        ' then zn1, zn2, kvar and xna in that order.
        If ProcessValue = 3 Then
            PrintLine(Ko, kedit)
            PrintLine(Ko, ksum)
        Else
            PrintLine(Ko, fldfile)
            PrintLine(Ko, finit)
        End If
        PrintLine(Ko, zn1)
        PrintLine(Ko, zn2)
        PrintLine(Ko, kvar)
        PrintLine(Ko, xna)
        ' The file is closed before FLD03 runs, so everything written has been flushed to disk by
        ' then.
        FileClose(Ko)
        ' The handler keeps running after the form closes, so the calls below still happen.
        Me.Close()
        If ProcessValue = 3 Then
            kk1 = 36
        Else
            kk1 = 10
        End If
        ' For example, ProcessValue 3 gives kk1 = 36; any other value gives 10.
        FLD03(kk1, kk2)
        If ProcessValue = 3 Then
            frmeditorw.Show()
        Else
            FrmOutput.Show()
        End If
    End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		'Exit
		Me.Close()
		End
	End Sub
	
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		' kko is reset to 0 before control returns to FrmFlood.
		kko = 0
		Me.Close()
		FrmFlood.Show()
	End Sub
	
	Private Sub frmzero_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'------------------------------------------------------------

		If ProcessValue <> 3 Then
			BacktoMainSt.Text = "Cancel"
		End If

		' Prefills the text box only when kedit is 3; otherwise it starts as designed.
		If kedit = 3 Then
            Txtxna.Text = CStr(xna)
        End If

	End Sub
	
	Private Sub txtxna_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating
		'---------------------------------------------------------
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim XXX As Double
		Dim ii As Short
		
		' IsNumeric is false for an empty string, so a blank box is rejected here.
		If Not IsNumeric(Txtxna.Text) Then 'Text not numeric or empty string. 
			ii = -99
			Cancel = True 'Set Cancel to true.
		ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
			ii = -99
			Cancel = True
		Else
			XXX = CDbl(Txtxna.Text)
			ii = CShort(Fix(XXX))
			' With ProcessValue 3, empty streams are allowed.
			If istream(ii) = 0 And ProcessValue <> 3 Then 'empty stream
				Cancel = True
			End If
		End If
		
		If Cancel = True Then
			Call Beep()
			' -99 marks a format or range error, which gets a different message from an empty
			' stream.
			If ii = -99 Then
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Stream Number [" & ii & "] is Empty!", MsgBoxStyle.Exclamation)
            End If
        Else
            xna = CDbl(Txtxna.Text) 'convert back to double
        End If

        ' A cancelled Validating event keeps focus in the text box until the value passes.
        eventArgs.Cancel = Cancel 'Cancel event if it is non-numeric or empty.
	End Sub
	Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress
        '----------------------------------------------------------
        Dim XXX As Double
        Dim ii As Short

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False
        ' Only Enter (13) triggers the check; other keys pass straight through.
        If KeyAscii = 13 Then
			If Not IsNumeric(Txtxna.Text) Then 'Text not numeric or empty string. 
				ii = -99
				Cancel = True 'Set Cancel to true.
			ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
				ii = -99
				Cancel = True
			Else
				XXX = CDbl(Txtxna.Text)
				ii = CShort(Fix(XXX))
				If istream(ii) = 0 And ProcessValue <> 3 Then 'empty stream
					Cancel = True
				End If
			End If
			
			If Cancel = True Then
				Call Beep()
				If ii = - 99 Then
                    MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("Stream Number [" & ii & "] is Empty!", MsgBoxStyle.Exclamation)
                End If
            Else
                xna = CDbl(Txtxna.Text) 'convert back to double
                ' On a valid entry, Enter moves focus to Command1.
                Command1.Focus()
            End If
        End If

		eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
	End Sub
End Class
