' Collects a stream number and a hydrograph file path, then writes a settings file for the next
' run step. Command1 asks where to save the .dna file and creates it empty if it is missing. It
' then writes seven lines of shared values to fld03.zzz or fld03.xyz under g_path, depending on
' ProcessValue, and calls FLD03. After that it shows either the editor form or the output form.
' The stream number is checked both on Enter and when the text box loses focus, and xna changes
' only when a check passes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmwrite
	Inherits System.Windows.Forms.Form
	
	Private kk1 As Short
	Private kk2 As Short
	
	
	Private temp As Double
	Private Cancel As Boolean 
	
	
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim fn As Short
        Dim g_dialogue As SaveFileDialog
        Dim kpath As String
        g_dialogue = New System.Windows.Forms.SaveFileDialog
        g_dialogue.InitialDirectory = g_path
        g_dialogue.AddExtension = True
        g_dialogue.DefaultExt = ".dna"
        g_dialogue.Filter = "Floodscx Hydrograph Files (*.dna)|*.dna|All Files (*.*)|*.*"
        g_dialogue.ShowDialog()
        dnafile = g_dialogue.FileName

        ' A cancelled dialog leaves FileName empty, so nothing is written and FLD03 is not called.
        If dnafile = "" Then Exit Sub

        ' Output mode truncates a file, so the empty file is created only when none exists.
        If Not fileexists(dnafile) Then
            fn = FreeFile()
            FileOpen(fn, dnafile, OpenMode.Output)
            FileClose(fn)
        End If


        If ProcessValue = 3 Then
            kpath = g_path & "fld03.zzz"
        Else
            kpath = g_path & "fld03.xyz"
        End If

        finit = -222222

        fn = FreeFile()
        FileOpen(fn, kpath, OpenMode.Output)


        ' The first two lines depend on ProcessValue and the last five are common, so the line
        ' order must not change.
        If ProcessValue = 3 Then
            PrintLine(fn, kedit)
            PrintLine(fn, ksum)
        Else
            PrintLine(fn, fldfile)
            PrintLine(fn, finit)
        End If
        PrintLine(fn, zn1)
        PrintLine(fn, zn2)
        PrintLine(fn, kvar)
        PrintLine(fn, dnafile)
        PrintLine(fn, xna)
        FileClose(fn)
        ' The handler keeps running after Close, so FLD03 and the next form still run.
        Me.Close()

        ' kk1 is 36 when ProcessValue is 3 and 10 otherwise, and it is passed to FLD03 with kk2.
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
    End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Closes the form and then ends the whole application.
		Me.Close()
		End
	End Sub

    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
        Me.Hide()
        ' Resets kko to 0 before returning to the main form.
        kko = 0
        Me.Close()
        FrmFlood.Show()
    End Sub

    Private Sub frmwrite_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If ProcessValue <> 3 Then
            BacktoMainSt.Text = "Cancel"
        End If
        ' Fills the box with the stored stream number only when kedit is 3.
        If (kedit = 3) Then
            Txtxna.Text = xna
        End If
    End Sub

	Private Sub txtxna_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating
		' This local Cancel hides the form-level field of the same name.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim kna As Short
		Dim temp As Double
		If Not IsNumeric(Txtxna.Text) Then
			' -99 marks input that is not a stream number so the range message is shown instead of the
			' empty-stream one.
			kna = - 99
			Cancel = True
		ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
			kna = -99
			Cancel = True
		Else
			temp = CDbl(Txtxna.Text)
			kna = Fix(temp)
			' A stream with istream = 0 is rejected unless ProcessValue is 3. For example, 2.7
			' passes the range check, Fix makes it 2, and istream(2) is tested.
			If istream(kna) = 0 And ProcessValue <> 3 Then Cancel = True
		End If
		If Cancel Then
			Beep()
			If kna = - 99 Then
				MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
			Else
				MsgBox("Stream Number [" & CStr(kna) & "] is Empty!", MsgBoxStyle.Exclamation)
			End If
		Else
			' xna stores the untruncated value, so 2.7 is kept as 2.7.
			xna = CDbl(Txtxna.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress
        Dim newk As Short
        Dim kna As Short
        Dim temp As Double
		newk = Asc(eventArgs.KeyChar)
		Cancel = False
		' Enter runs the same checks as Validating, and on success moves focus to Command1.
		If newk = 13 Then 'RETURN key pressed
			If Not IsNumeric(Txtxna.Text) Then
				kna = - 99
				Cancel = True
			ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
				kna = -99
				Cancel = True
			Else
				temp = CDbl(Txtxna.Text)
				kna = Fix(temp)
				If istream(kna) = 0 And ProcessValue <> 3 Then Cancel = True
			End If
			If Cancel Then
				Beep()
				If kna = - 99 Then
					MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
				Else
					MsgBox("Stream Number [" & CStr(kna) & "] is Empty!", MsgBoxStyle.Exclamation)
				End If
			Else
				xna = CDbl(Txtxna.Text)
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(newk)
		If newk = 0 Then eventArgs.Handled = True
	End Sub
    Function fileexists(ByRef filename As String) As Boolean
        On Error Resume Next
        ' If Dir raises an error, On Error Resume Next skips the assignment and the function
        ' returns False.
        fileexists = Dir(filename, FileAttribute.Normal) <> ""
    End Function
End Class
