' Shows a list of links read from 1234.tmp and lets the user pick one plus an edit option. Options
' one to three hand off to another form, passing the choice through the shared kedit and ksum
' values. Option four writes those values to fld03.zzz, calls FLD03 with record 36, and refills
' the list from the 1234.tmp it leaves behind.
Option Strict Off
Option Explicit On
Friend Class frmeditorw
	Inherits System.Windows.Forms.Form
	Dim fnum As Short
	Dim fname As String
	
    Private Sub Commandc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commandc.Click
		If List1.SelectedIndex = - 1 Then
			MsgBox("No Link Selected")
			Exit Sub
		End If
		kedit = 0
		If Opta.Checked = True Then kedit = 1
		If Optb.Checked = True Then kedit = 2
		If Optc.Checked = True Then kedit = 3
		If Optd.Checked = True Then kedit = 4
        ' ksum is the one-based position of the selected link, so picking the first entry gives 1.
        ksum = CShort(List1.SelectedIndex + 1)
		If kedit = 0 Then
			MsgBox("No Edit Function Selected")
			Exit Sub
		End If
		If (kedit = 1) Or (kedit = 2) Then
			Me.Hide()
            Close()
			FrmPro.Show()
			Exit Sub
		End If
		If kedit = 3 Then
			Me.Hide()
            Close()
			Frmchange.Show()
			Exit Sub
		End If
		If kedit = 4 Then
			fname = g_path & "fld03.zzz"
			fnum = FreeFile
			FileOpen(fnum, fname, OpenMode.Output)
			' kedit goes on the first line and ksum on the second, which is the input FLD03 reads
			' for this call.
			PrintLine(fnum, kedit)
			PrintLine(fnum, ksum)
			FileClose(fnum)
            Dim IREC As Short
			IREC = 36
			Dim IRETS As Short
			FLD03(IREC, IRETS)
			List1.Items.Clear()
			' A return code of 988 shows the message and moves to FrmSaveAs without reading any
			' list file.
			If IRETS = 988 Then
				MsgBox("No Process Link for Editing")
				Me.Hide()
                Close()
                FrmSaveAs.Show()
				Exit Sub
			End If
			fname = g_path & "1234.tmp"
			fnum = FreeFile
			FileOpen(fnum, fname, OpenMode.Input)
			While Not EOF(fnum)
                Dim mytxt As Object
                mytxt = LineInput(fnum)
				List1.Items.Add(mytxt)
			End While
			FileClose(fnum)
			' The list file is deleted once read, so each later FLD03 call must write a new one.
			Kill(fname)
		End If
	End Sub
	
    Private Sub Commande_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commande.Click
		Me.Hide()
        Close()
        FrmSaveAs.Show()
	End Sub
	
    Private Sub Commandb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commandb.Click
		Me.Hide()
        Close()
		kko = 0
		FrmFlood.Show()
	End Sub
	
    Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		' Each file is opened for output first so it exists, which keeps Kill from failing when a
		' file is missing.
		fname = g_path & "1234.tmp"
		fnum = FreeFile
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fname = g_path & "fld03.xyz"
		fnum = FreeFile
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fname = g_path & "fld03.dna"
		fnum = FreeFile
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
        Close()
		End
	End Sub
	
    Private Sub frmeditorw_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any error, such as a missing 1234.tmp, jumps to the message and leaves the list empty or
        ' partly filled.
        On Error GoTo local_error
        fname = g_path & "1234.tmp"
        fnum = FreeFile
        FileOpen(fnum, fname, OpenMode.Input)
        Dim mytxt As String
        Do While Not EOF(fnum)
            mytxt = LineInput(fnum)
            List1.Items.Add(mytxt)
        Loop
        FileClose(fnum)
        Exit Sub
local_error:
        MsgBox("Unable to load Listbox data")
    End Sub
End Class
