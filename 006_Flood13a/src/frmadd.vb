' Collects two stream numbers: the source (xna) and the receiver that adds its data (xnb). Each
' must be in the range 1 to 5. The source must also be non-empty unless ProcessValue is 3, and the
' receiver must differ from the source. Command1 then writes a small parameter file under g_path,
' calls FLD03 with a code chosen by ProcessValue, and shows the editor or the output form. State
' is shared with the rest of the program through globals such as xna, xnb, istream, kedit and
' ProcessValue.
Option Strict Off
Option Explicit On
Imports System.Math

Friend Class frmadd
	Inherits System.Windows.Forms.Form
	Dim kk1, kk2 As Short
	Dim temp As Double
	Dim Cancel As Boolean

	''' <summary>
	''' The source is checked before the receiver, and only the first missing value is reported. Any
	''' failure jumps to testd, so no file is written and the form stays open.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim CTest As Boolean
		Dim GraphFile As String
		Dim i1 As Short
		
		CTest = True
		If xna >= 1 Then GoTo testB
		MsgBox("Please enter stream number to be processed", MsgBoxStyle.Exclamation)
		CTest = False
testB: 
		If CTest Then
			If xnb >= 1 Then GoTo testC
			MsgBox("Please enter stream number that receives and adds above stream data", MsgBoxStyle.Exclamation)
			CTest = False
		End If
testC: 
		If Not CTest Then GoTo testd
		'Write data to disk
		If ProcessValue = 3 Then
			GraphFile = g_path & "fld03.zzz"
		Else
			GraphFile = g_path & "fld03.xyz"
		End If
		' The second line of the fld03.xyz file always carries this value.
		finit = -222222
		i1 = FreeFile
		' Output mode replaces any earlier file. The layout is two header lines chosen by mode,
		' then zn1, zn2, kvar, xna and xnb, one per line.
		FileOpen(i1, GraphFile, OpenMode.Output)
		If ProcessValue = 3 Then
			PrintLine((i1), kedit)
			PrintLine((i1), ksum)
		Else
			PrintLine((i1), fldfile)
			PrintLine((i1), finit)
		End If
		PrintLine((i1), zn1)
		PrintLine((i1), zn2)
		PrintLine((i1), kvar)
		PrintLine((i1), xna)
		PrintLine((i1), xnb)
		FileClose(i1)
		
		' The form closes before FLD03 runs. kk1 is 36 in mode 3 and 10 otherwise, and kk2 is
		' passed as held because it is never assigned in this form.
		Me.Close()
		If ProcessValue = 3 Then
			kk1 = 36
		Else
			kk1 = 10
		End If
		FLD03(kk1, kk2)
		If ProcessValue = 3 Then
			frmeditorw.Show()
		Else
			FrmOutput.Show()
		End If
testd: 
	End Sub
	
	
	''' <summary>
	''' End stops the whole application, not just this form.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
		End
	End Sub
	
	
	''' <summary>
	''' kko is reset to 0 before control returns to FrmFlood.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		kko = 0
		Me.Close()
		FrmFlood.Show()
	End Sub
	
	''' <summary>
	''' Outside mode 3 the back button is relabelled Cancel. When kedit is 3, the boxes are
	''' prefilled with the current xna and xnb.
	''' </summary>
	Private Sub frmadd_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If ProcessValue <> 3 Then
			BacktoMainSt.Text = "Cancel"
		End If
		'Is this the Add New Window?
		If kedit <> 3 Then GoTo Show_win
		Txtxna.Text = xna
        txtxnb.Text = xnb
Show_win: 


	End Sub

    ''' <summary>
    ''' KH1 = -99 marks a format or range error. Otherwise KH1 holds the whole stream number, so the
    ''' message can name the empty stream. For example, "2.7" passes the range test, Fix gives 2 and
    ''' istream(2) is checked, but xna stores 2.7.
    ''' </summary>
    Private Sub txtxna_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim KH1 As Short
        Dim kx As Short

        If Not IsNumeric(Txtxna.Text) Then
            KH1 = -99
            Cancel = True
        ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then
            KH1 = -99
            Cancel = True
        Else
            kx = Fix(CDbl(Txtxna.Text)) 'get integer
            KH1 = kx
            'Is stream empty??
            If istream(kx) = 0 And ProcessValue <> 3 Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            If KH1 = -99 Then
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Stream Number [" & KH1 & "] is Empty!", MsgBoxStyle.Exclamation)
            End If
        Else
            xna = CDbl(Txtxna.Text)
        End If

        ' Setting Cancel keeps focus in the box until a valid value is entered.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Pressing Enter repeats the Validating checks and, on success, moves focus to the receiver
    ''' box. The form-level Cancel is reset on every keystroke.
    ''' </summary>
    Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim KH1 As Short

        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Txtxna.Text) Then
                KH1 = -99
                Cancel = True
            ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then
                KH1 = -99
                Cancel = True
            Else
                Dim kx As Short
                kx = Fix(CDbl(Txtxna.Text)) 'get integer
                KH1 = CInt(kx)
                'Is stream empty??
                If istream(kx) = 0 And ProcessValue <> 3 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                Beep()
                If KH1 = -99 Then
                    MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("Stream Number [" & KH1 & "] is Empty!", MsgBoxStyle.Exclamation)
                End If
            Else
                xna = CDbl(Txtxna.Text)
                txtxnb.Focus()
            End If
        End If
        ' The key is written back unchanged, so typing is never blocked; Handled is set only for
        ' code 0.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The receiver is compared with xna as a Double. A receiver of "2" is rejected when xna is 2,
    ''' but "2.5" is accepted.
    ''' </summary>
    Private Sub txtxnb_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxnb.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim KH1 As Short

        If Not IsNumeric(txtxnb.Text) Then
            Cancel = True
            KH1 = -99
        ElseIf CDbl(txtxnb.Text) < 1 Or CDbl(txtxnb.Text) > 5 Then
            KH1 = -99
            Cancel = True
        Else
            temp = CDbl(txtxnb.Text)
            ' Only the duplicate case leaves KH1 at 0, which selects the "another stream" message.
            If xna = temp Then Cancel = True
        End If
        If Cancel Then
            Beep()
            If KH1 = -99 Then
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Please Enter Another Stream Number!", MsgBoxStyle.Exclamation)
            End If
        Else
            xnb = CDbl(txtxnb.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' This is the Enter-key version of the receiver checks, and success moves focus to Command1.
    ''' </summary>
    Private Sub txtxnb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxnb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim KH1 As Short
        Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtxnb.Text) Then
                Cancel = True
                KH1 = -99
            ElseIf CDbl(txtxnb.Text) < 1 Or CDbl(txtxnb.Text) > 5 Then
                KH1 = -99
                Cancel = True
            Else
                temp = CDbl(txtxnb.Text)
                If xna = temp Then Cancel = True
            End If
            If Cancel Then
                Beep()
                If KH1 = -99 Then
                    MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("Please Enter Another Stream Number!", MsgBoxStyle.Exclamation)
                End If
            Else
                xnb = CDbl(txtxnb.Text)
                Command1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
