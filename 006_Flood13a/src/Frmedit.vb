''' <summary>
''' Menu form that lets the user pick one editing task and opens the matching form, recording the
''' choice in kko. On load it hides options that the global flags irain, iday, isub and kadj rule
''' out. For the link and adjustment choices it first calls FLD03 and reads lines back as a status
''' code that decides between an error message and the next form. Other buttons go back to FrmFlood,
''' open FrmSaveAs, or delete three working files under g_path and end the program.
''' </summary>
Friend Class Frmedit
	Inherits System.Windows.Forms.Form
	Dim fname As Object
	Dim fnum As Short
	Dim Textline As Object
	
    ''' <summary>
    ''' Close followed by End ends the whole application, not just this form.
    ''' </summary>
    Private Sub cmdExit_Click()
		Close()
		
		End
	End Sub
	
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Each file is first opened for Output, which creates it if it is absent, so the following
		' Kill always finds a file to delete instead of raising an error.
		fnum = FreeFile
		'UPGRADE_WARNING: Couldn't resolve default property of object fname. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		fname = g_path & "fld03.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
		Kill(fname)
		fnum = FreeFile
		'UPGRADE_WARNING: Couldn't resolve default property of object fname. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		fname = g_path & "fld03.dna"
		FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
		Kill(fname)
		fnum = FreeFile
		'UPGRADE_WARNING: Couldn't resolve default property of object fname. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
		Kill(fname)
		' End stops the application once all three files are deleted.
		Close()
		End
	End Sub
	
	Private Sub Commandb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commandb.Click
		Me.Hide()
		Close()
		' kko goes back to 0 so no edit selection carries over to FrmFlood.
		kko = 0
		FrmFlood.Show()
	End Sub
	
	Private Sub Commande_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Commande.Click
		Me.Hide()
		Close()
		FrmSaveAs.Show()
	End Sub
	
	Private Sub Frmedit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Ua As Short
		Dim Ub As Short
		fnum = FreeFile
        ' Optcont is hidden only when irain is 0 and iday is 1 at the same time.
        If irain = 0 And iday = 1 Then
            Optcont.Visible = False
        End If

        If isub = 2 Then 'No tributary areas or design storm
            optxn.Visible = False
            optfactor.Visible = False
            optarea.Visible = False
        End If
        If kadj = 2 Then 'Hydrology Parameter Link Adjustment Factors Editing Not Selected
            Optadj.Visible = False
        End If
    End Sub
	
	Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click
		Dim ip As Short
		Dim lines As Short
		kko = 0
		xdtopt = 0
		' If several options were checked, the last matching test wins; if none is checked, ip
		' stays 0, kko is 0 and nothing opens.
		If Optlink.Checked Then ip = 31
		If Optcont.Checked Then ip = 32
		If optxn.Checked Then ip = 33
		If optfactor.Checked Then ip = 34
		If optarea.Checked Then ip = 35
        If Optadj.Checked Then ip = 41
		
		kko = ip
		If ip = 0 Then Exit Sub
		
		If ip = 31 Then
			FLD03(ip, lines)
            ' A status of 999 from FLD03 means there are no process links, so the form closes and
            ' control returns to FrmFlood.
            If lines = 999 Then
                Beep()
                MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                kko = 0
                Me.Close()
                FrmFlood.Show()
            Else
                Me.Hide()
                Me.Close()
                frmeditorw.Show()
            End If
			Exit Sub
			
		End If
		
		If ip = 32 Then
			My.Forms.FrmCont.Show()
			Exit Sub
			
		End If
		
		If ip = 33 Then
			Frmbasin.Show()
			Exit Sub
			
		End If
		
		If ip = 34 Then
			frmglb2.Show()
			Exit Sub
			
		End If
		
		If ip = 35 Then
			frmglb3.Show()
			Exit Sub
			
		End If
		
		If ip = 41 Then
            FLD03(ip, lines)
            ' Any status above 700 is an error: the form stays open and kko is reset. 999, 888 and
            ' 777 each show their own message, and other values above 700 only beep.
            If lines > 700 Then
                Beep()
                If lines = 999 Then
                    MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                End If
                If lines = 888 Then
                    MsgBox("Process Links Greater than [20], Please use ""CLASSIC"" Version for Editing", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                End If
                If lines = 777 Then
                    MsgBox("There exists DNA files that are NOT created inside the network. Program Terminated!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                End If
                kko = 0
                Exit Sub
            Else
                Me.Hide()
                Me.Close()
                ' 666 is below 700, so frmdatable still opens; the warning is shown and xdtopt
                ' keeps 666, which was reset to 0 at the top of this method.
                If lines = 666 Then
                    MsgBox("Program will not provide Design Storm Total Tributary Area Coverage Estimates due to ""FLOWBY/SPLITFLOW/User-Defined Hydrograph"" in your Network!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                End If
                If lines = 666 Then
                    xdtopt = 666
                End If
                frmdatable.Show()

            End If
			Exit Sub
			
		End If
		
	End Sub
End Class
