' Lets the user pick a link from a list and an edit function. Options 1 to 3 store the choice in
' the shared kedit and ksum and open another form. Option 4 writes both values to pipe.zzz, calls
' pipe03, and refills the list from 1234.tmp. Loading fills the list from 1234.tmp and sets
' UnitsValue from pipe.xyz. The end button empties and deletes the temporary files, then stops the
' program.
Option Explicit On

Partial Friend Class frmeditorw
  Inherits System.Windows.Forms.Form

  Dim fnum As Short
  Dim fname As String

  Private Sub Commandc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commandc.Click
    Dim i As Short
    Dim temp As Object
    Dim iline As Short

    If List1.SelectedIndex = -1 Then
      MsgBox("No Link Selected")
      Exit Sub
    End If
    kedit = 0
    If Opta.Checked Then kedit = 1
    If Optb.Checked Then kedit = 2
    If Optc.Checked Then kedit = 3
    If Optd.Checked Then kedit = 4
    ' ksum is one-based, so selecting the first item gives ksum 1.
    ksum = CShort(List1.SelectedIndex + 1)
    If kedit = 0 Then
      MsgBox("No Edit Function Selected")
      Exit Sub
    End If

    If kedit = 1 Or kedit = 2 Then
      Me.Hide()
      Me.Close()
      FrmPro.Show()
    ElseIf kedit = 3 Then
      Me.Hide()
      Me.Close()
      Frmchange.Show()
    ElseIf kedit = 4 Then
      fname = g_path & "pipe.zzz"
      fnum = CShort(FreeFile)
      FileOpen(fnum, fname, OpenMode.Output)
      ' pipe.zzz holds the edit code on its first line and the link number on its second.
      PrintLine(fnum, kedit)
      PrintLine(fnum, ksum)
      FileClose(fnum)

      ' Master Delete - Output 01 , 23 to paper tape
      iline = 36
      ' i is never assigned before this call, so it starts at 0; a return of 988 is treated as
      ' having no link left to edit.
      pipe03(iline, i)
      List1.Items.Clear()
      If i = 988 Then
        MsgBox("No Process Link for Editing")
        Me.Hide()
        Me.Close()
        FrmSaveAs.Show()
        Exit Sub
      End If

      ' 1234.tmp is read after pipe03 returns and deleted once read.
      fname = g_path & "1234.tmp"
      fnum = CShort(FreeFile)
      FileOpen(fnum, fname, OpenMode.Input)
      Do Until EOF(fnum)
        temp = LineInput(fnum)
        List1.Items.Add((temp))
      Loop
      FileClose(fnum)
      Kill(fname)
    End If

  End Sub
  Private Sub Commande_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commande.Click
    Me.Hide()
    Me.Close()
    FrmSaveAs.Show()
  End Sub
  Private Sub Commandb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commandb.Click
    Me.Hide()
    Me.Close()
    kko = 0
    FrmPipe.Show()
  End Sub
  Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
    ' Opening each file for Output creates it if it is missing, so the Kill that follows does not
    ' fail.
    fname = g_path & "1234.tmp"
    fnum = CShort(FreeFile)
    FileOpen(fnum, fname, OpenMode.Output)
    FileClose(fnum)
    Kill(fname)


    fname = g_path & "pipe.xyz"
    fnum = CShort(FreeFile)
    FileOpen(fnum, fname, OpenMode.Output)
    FileClose(fnum)
    Kill(fname)

    fname = g_path & "pipe.dna"
    fnum = CShort(FreeFile)
    FileOpen(fnum, fname, OpenMode.Output)
    FileClose(fnum)
    Kill(fname)

    Me.Close()
    End
  End Sub
  Private Sub frmeditorw_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    Dim temp As String
    Dim temp1 As Object

    ' Any failure while reading either file, such as a missing file, skips to the message at L0.
    On Error GoTo L0

    fname = g_path & "1234.tmp"
    fnum = CShort(FreeFile)
    FileOpen(fnum, fname, OpenMode.Input)
    Do Until EOF(fnum)
      temp = LineInput(fnum)
      List1.Items.Add((temp))
    Loop
    FileClose(fnum)
    Kill(fname)

    fname = g_path & "pipe.xyz"
    fnum = CShort(FreeFile)
    FileOpen(fnum, fname, OpenMode.Input)
    ' check if SI or English units initial input
    '**************************************************************************************
    temp1 = LineInput(fnum)
    ' Only the fourth line is kept; a value like -1 sets UnitsValue to 1, anything not negative
    ' leaves it 0.
    temp1 = LineInput(fnum)
    temp1 = LineInput(fnum)
    temp1 = LineInput(fnum)
    FileClose(fnum)
    UnitsValue = 0
    If temp1 < 0.0 Then UnitsValue = 1
    '**************************************************************************************
    Exit Sub
L0:
    MsgBox("Unable to load Listbox data")
  End Sub
End Class
