' Lets the user pick a stream number from 1 to 5 and a hydrograph file, then writes a small
' parameter file and hands off to FLD03. The stream number is checked on Enter or on leaving the
' text box, and only a valid entry is copied into the shared xna. Command1 writes seven lines to
' fld03.zzz or fld03.xyz in g_path, depending on ProcessValue. It then closes the form, calls
' FLD03 and opens either the editor or the output form.
Option Strict Off
Option Explicit On
Friend Class frmreadnadd
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' kk1 and kk2 are passed to FLD03; kk1 is 36 when ProcessValue is 3, otherwise 10.
	''' </summary>
	Dim kk1 As Short
    ' FLD03
	Dim kk2 As Short
    ' FLD03
	Dim temp As Double
	
	''' <summary>
	''' Used only by the KeyPress handler; the Validating handler declares its own local of the same
	''' name.
	''' </summary>
	Dim Cancel As Boolean
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim freefilepath As String
		Dim freefileint As Short
		CommonDialog1Open.Filter = "Floodscx Hydrograph Files (*.dna)|*.dna|All Files (*.*)|*.*"
		CommonDialog1Open.FilterIndex = 1
		' Any error from here on, such as a failed file write, ends the handler with a message
		' and skips the routing step.
		On Error GoTo ErrHandler
		If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		dnafile = CommonDialog1Open.FileName
		If Not fileexists(dnafile) Then
            MsgBox("file does not exist", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If ProcessValue = 3 Then
			freefilepath = g_path & "fld03.zzz"
		Else
			freefilepath = g_path & "fld03.xyz"
		End If
		finit = -222222
		freefileint = FreeFile
		' Output mode replaces any earlier file, and the first two lines depend on ProcessValue.
		FileOpen(freefileint, freefilepath, OpenMode.Output)
		If ProcessValue = 3 Then
			PrintLine(freefileint, kedit)
            PrintLine(freefileint, ksum)
		Else
			PrintLine(freefileint, fldfile)
            PrintLine(freefileint, finit)
		End If
		PrintLine(freefileint, zn1)
		PrintLine(freefileint, zn2)
		PrintLine(freefileint, kvar)
        PrintLine(freefileint, dnafile)
        PrintLine(freefileint, xna)
		FileClose(freefileint)
		' Reset so the error handler closes the file only if it is still open.
		freefileint = 0
        ' The handler keeps running after the form closes, so FLD03 and the next form still run.
        Me.Close()
		If ProcessValue = 3 Then
			kk1 = 36
		Else
			kk1 = 10
		End If
        '     FLOOD ROUTING MODEL [FLOODSCX.EXE] APPENDS DATA FROM FILE [FRONTPDNA.DNA] TO STREAM DATA BANK AND
		FLD03(kk1, kk2)
		If ProcessValue = 3 Then
			frmeditorw.Show()
		Else
			FrmOutput.Show()
		End If
		Exit Sub
ErrHandler:
		' Skips the routing step and the next form after any error.
		If freefileint <> 0 Then FileClose(freefileint)
		MsgBox(Err.Description, MsgBoxStyle.Exclamation)
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
		End
	End Sub
	
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		kko = 0
        Me.Close()
		FrmFlood.Show()
	End Sub
	
	Private Sub frmreadnadd_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '
        'MAKE A DISTINCTION BETWEEN COLUMBO FLOOD ROUTING MODEL AND FLOODSCX
        '
		If ProcessValue <> 3 Then
			BacktoMainSt.Text = "Cancel"
		End If
		'MODIFY A PREVIOUSLY CREATED FILE
		If kedit = 3 Then
			Txtxna.Text = xna
		End If
	End Sub
	
	
	Private Sub txtxna_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(Txtxna.Text) Then
			Cancel = True
		ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
			Cancel = True
		End If
		
		If Cancel Then
            Beep()
            MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
		Else
			xna = Txtxna.Text
		End If
		' A true value keeps focus in the box until the entry is valid.
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		' Pressing Enter runs the same range check; success moves focus to Command1.
		If KeyAscii = 13 Then 
			If Not IsNumeric(Txtxna.Text) Then
				Cancel = True
			ElseIf CDbl(Txtxna.Text) < 1 Or CDbl(Txtxna.Text) > 5 Then 
				Cancel = True
			End If
			If Cancel Then
                Beep()
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
			Else
				xna = Txtxna.Text
				Command1.Focus()
			End If
		End If
		
		' The key passes through unchanged; it is marked handled only when its code is 0.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    'determine existence of a file
    ' the file should be a complete string
	Function fileexists(ByRef filename As String) As Boolean
		On Error Resume Next
		' Dir returns an empty string when nothing matches the name.
		If Dir(filename) <> "" Then
			fileexists = True
		Else
			fileexists = False
		End If
	End Function
End Class
