' Offers three choices: exit deletes the scratch file sduh.xyz, closes FrmRENSAVIA and ends the
' program; new reopens FrmUH2 with its inputs blanked and the matching variables zeroed; reuse
' reopens FrmUH2 keeping prior entries.
Option Strict Off
Option Explicit On
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    Dim fnum As Short
    Dim fname As String
	
	Private Sub Cmmexit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmmexit.Click
		
        fnum = FreeFile()
        fname = "sduh.xyz"
        ' Opening for Output creates sduh.xyz if it is absent, so the Kill below does not fail
        ' when no earlier step wrote the file.
        FileOpen(fnum, fname, OpenMode.Output)

        FileClose(fnum)
        Kill(fname)
        FrmRENSAVIA.Close()
		Me.Close()
		End
		
	End Sub
	
	Private Sub Cmmnew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmmnew.Click
		Me.Close()
		FrmUH2.Close()
		FrmUH2.Show()
        
        ' Each text box is cleared together with its variable, so the reopened form and the stored
        ' values agree.
        FrmUH2.Controls.Item("Textid").Text = ""
        FrmUH2.Controls.Item("Textyear").Text = ""
        year_Renamed = 0

        FrmUH2.Controls.Item("Txtcn").Text = ""
        cn = 0

        FrmUH2.Controls.Item("txtarea").Text = ""
        area = 0

        FrmUH2.Controls.Item("Textr6").Text = ""
        r6 = 0

        FrmUH2.Controls.Item("Textr24").Text = ""
        r24 = 0

        xlag = 0
        xktype = 0
        FrmUH2.Controls.Item("txtlag").Text = ""
    
        
	End Sub

    Private Sub Cmmreuse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmmreuse.Click
        Me.Close()
        FrmUH2.Show()
    End Sub

End Class
