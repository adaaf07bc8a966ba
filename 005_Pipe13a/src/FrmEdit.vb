Option Strict Off
Option Explicit On
Friend Class Frmedit
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------
    '   F = FrmEdit()
    '      Continue input processing by selecting the type of
    '      data to be edited for the Pipe-Flow Program.
    ' ACCESS VARIABLE
    '    kko         (E)   Indicator for edit type
    '--------------------------------------------------------------
    'AccessVariable---------------------------
    Dim fname As Object 'Pipe-Flow input file object
    Dim fnum As Short 'Pipe-Flow input file number object
    Dim Textline As Object 'Pipe-Flow input file input line object
    '-----------------------------------------------------------
    '2.14.14(1)
    'Close Pipe-Flow Wizard
    '-----------------------------------------------------------
    Private Sub cmdExit_Click()

        ' End stops the whole application at once, not just this form.
        Me.Close()
        End

    End Sub
    '-----------------------------------------------------------
    ' Delete temporary Pipe-Flow input files
    '-----------------------------------------------------------
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        'Delete temporary Pipe-Flow input files
        fnum = FreeFile()
        fname = g_path & "pipe.xyz"
        ' Opening for Output creates the file if it is missing, so Kill always finds a file to
        ' delete and does not raise an error.
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill(fname)
        fnum = FreeFile()
        fname = g_path & "1234.tmp"
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill(fname)

        'Exit program
        Me.Close()
        End

    End Sub
    '-----------------------------------------------------------
    'Continue input processing by selecting the type of
    'data to be edited for the Pipe-Flow Program.
    'Variable Identifiers to be found in Pipe13a
    'FrmNet.VB
    'Controls.VB
    '-----------------------------------------------------------
    Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click

        'Initialize Variables
        kko = 0
        Dim nnn As Short = 0
        Dim Error_Renamed As Short

        ' The three radio buttons share the Model group, so at most one code is set; none checked
        ' leaves 0.
        If Optlink.Checked = True Then
            nnn = 31
        End If
        If Optcont.Checked = True Then
            nnn = 32
        End If
        If Optglb.Checked = True Then
            nnn = 33
        End If
        'Continue processing--------------
        Me.Hide()
        ' The choice is already held in nnn, so the code after Close does not read the form's
        ' controls again.
        Me.Close()

        ' With no option picked, no form is shown and kko stays 0.
        If nnn = 0 Then Exit Sub
        kko = nnn

        If nnn = 31 Then 'Real Time Global Function
            Call pipe03(nnn, Error_Renamed)
            ' 999 means no process links exist, so kko is reset and the main form is shown again.
            If Error_Renamed = 999 Then
                Call Beep()
                MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation)
                kko = 0
                FrmPipe.Show()
                Exit Sub
            End If
            frmeditorw.Show()
            Exit Sub
        End If

        If nnn = 32 Then
            FrmCont.Show()
            Exit Sub
        End If

        If nnn = 33 Then
            Frmglb.Show()
            Exit Sub
        End If

    End Sub

End Class
