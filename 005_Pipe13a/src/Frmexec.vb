' Asks the user for a banner choice and a mode, then passes them on through the pipe.xyz work
' file. It reads banfile and popt from that file, deletes it, and writes pipefile, iban and xmod
' back one per line. Depending on the choices, it runs pipe03 and shows the results, or opens
' FrmBanner or Frmgvf. The other button removes both work files and ends the program.
Option Strict Off
Option Explicit On
Friend Class Frmexec
	Inherits System.Windows.Forms.Form
    Dim fname As Object
    Dim fnum As Short
    Dim Textline As Object
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Each file is opened for Output first so it exists and Kill cannot fail on a missing
        ' file.
        fnum = FreeFile()
        fname = g_path & "pipe.xyz"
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

	Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click
		
        ' The values 0 and -1 mean nothing is selected, so an unset option group keeps its value
        ' and triggers the message.
        xmod = 0
        iban = -1
		
		If optbany.Checked = True Then iban = 1
		If optbann.Checked = True Then iban = 0
        If Optpress.Checked = True Then xmod = 1
        If Optgvf.Checked = True Then xmod = 2

        If xmod = 0 Or iban = -1 Then
            MsgBox("Banner Option is not Selected", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.Hide()

        fname = g_path & "pipe.xyz"
        fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Input)
		Input(fnum, Textline)
        banfile = Textline
        Input(fnum, popt)
        FileClose(fnum)
        Kill(fname)
        fname = g_path & "pipe.xyz"
        fnum = FreeFile()
        FileOpen(fnum, fname, OpenMode.Output)
        PrintLine(fnum, pipefile)
        PrintLine(fnum, iban)
        PrintLine(fnum, xmod)
        FileClose(fnum)

        ' Mode 2 calls pipe03 with 23, and a positive n sends the results to WordPad; otherwise
        ' control falls through to the banner or Frmgvf.
        If xmod = 2 Then
            Dim x As Short
            Dim n As Short
            x = 23
            '                   on entry   on exit
            pipe03(x, n)
            If n > 0 Then
                fname = g_path & "1234.tmp"
                WordPadResults()
                Exit Sub
            End If
		
        End If
        ' A banner choice is checked before press mode, so iban 1 never reaches the press pipe03
        ' call here.
        If iban = 1 Then
            FrmBanner.Show()
            Exit Sub
        End If

        ' For press flow value of xmod = 1
        If xmod = 1 Then

            Dim x As Short
            Dim n As Short
            x = 22
            '                   on entry   on exit
            pipe03(x, n)
            fname = g_path & "1234.tmp"
            WordPadResults()
            Exit Sub
        End If
        ' For coupled flow value of xmod = 2

        Frmgvf.Show()

    End Sub
End Class
