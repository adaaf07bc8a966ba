' Collects the control options for a flood model through radio buttons, keeps them in shared
' globals (iday, ishape, jcom, kadj, isub), and writes them to fld03.xyz before calling FLD03.
' FrmFont_Load hides option groups that do not apply to the current kkuh. When kko is 32 it also
' reads the saved options back from fld03.xyz. The CheckedChanged handlers update the globals and
' frame visibility as each choice is made. CmmJcNext then applies forced defaults, checks that
' each option is set, packs pairs of options into single numbers, and moves on to FrmPro or
' Frmedit.
Option Strict Off
Option Explicit On
Partial Friend Class FrmCont
	Inherits System.Windows.Forms.Form
	'************************************************************************************************************
	'*                                              Form Controls
	'************************************************************************************************************
	Private Ierr As Short
	''' <summary>
	''' Path and file number reused by every file operation in the form; each handler sets both
	''' before opening a file.
	''' </summary>
	Private fname As String
	Private fnum As Short
	Private Kexit As Short
	
    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		
		Me.Hide()
		' Resetting kko to 0 keeps a later load of this form out of the kko = 32 edit path, which
		' rereads fld03.xyz.
		kko = 0
		Me.Close()
		FrmFlood.Show()
		
	End Sub
	
    Private Sub CmmJcNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmmJcNext.Click
		
		Dim kmeth As Short
		Dim SvJCm03 As Double
		Dim Ierr1 As Short
		
		Dim Jdum3 As Short
		Dim jpr As Short
		
		
		'-------Duration of Design Storm Patterns
        If Me.Optiday1.Checked Then iday = 1
        If Me.Optiday2.Checked Then iday = 2
        If Me.Optiday3.Checked Then iday = 3
        If Me.Optiday4.Checked Then iday = 4
        If Me.Optiday5.Checked Then iday = 5
		'-------Shape of Rainfall Hyetographs
        If Me.Optishape1.Checked Then ishape = 1
        If Me.Optishape2.Checked Then ishape = 2
		'-------Unit Time Interval 
        If Me.Optjcom1.Checked Then jcom = 1
        If Me.Optjcom2.Checked Then jcom = 2
		'-------Depth-Area Adjustment Option
        If Me.Optkadj1.Checked Then kadj = 1
        If Me.Optkadj2.Checked Then kadj = 2
		'-------Runoff Hydrograph  Option
        If Me.Optisub1.Checked Then isub = 1
        If Me.Optisub2.Checked Then isub = 2
		
        ' A one-day pattern always uses shape 1, whatever shape button is checked.
        If iday = 1 Then ishape = 1

        ' For kkuh below 11 or equal to 13, only interval 1 is allowed; isub is held at 1 for
        ' those values and also for kkuh 15.
        If kkuh < 11 Or kkuh = 13 Then jcom = 1
        If kkuh < 11 Or kkuh = 13 Or kkuh = 15 Then isub = 1
		
		
        ' Choosing isub 2 overrides the depth-area choice, so the kadj check below passes in that
        ' case.
        If isub = 2 Then kadj = 2
		
		' iroute is not chosen on this form; it is fixed at 1 and packed with isub below.
		iroute = 1
		'-------Queries to Proceed forward or Go back
		If iday < 1 Then
            MsgBox("Design Storm Pattern Duration is Not Selected ", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		
		If ishape < 1 Then
            MsgBox("Design Storm Shape is Not Selected ", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		
		If jcom < 1 Then
            MsgBox("Unit Time Interval is Not Selected ", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		
		If isub < 1 Then
            MsgBox("Subarea Runoff Hydrograph is Not Selected ", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		
		If kadj < 1 Then
            MsgBox("Rainfall Depth-Area Adjustment is Not Selected ", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		
		'-------This will update the model FLD03.XYZ
        If ProcessValue = 1 Or ProcessValue = 3 Then  ' Create New Model, or rewrite the control of the edited one
            fname = g_path & "fld03.xyz"
            kvar = 0
            finit = -120299
            ' FreeFile supplies an unused file number; OpenMode.Output creates or overwrites
            ' fld03.xyz.
            fnum = FreeFile()
            FileOpen(fnum, fname, OpenMode.Output)
            PrintLine(fnum, fldfile)
            PrintLine(fnum, finit)
            PrintLine(fnum, kkuh)
            PrintLine(fnum, dafarea)
            PrintLine(fnum, UnitsValue)
            PrintLine(fnum, xyear)
            PrintLine(fnum, kxoc)
            PrintLine(fnum, iuhx)
            ' SvJCm03 has not been assigned yet, so this writes 0 ahead of the three packed lines.
            PrintLine(fnum, SvJCm03)
            ' Each packed value holds one option in the integer part and another in the tenths
            ' digit, e.g. iday 3 with kadj 2 gives 3.2; this needs the second option to be a
            ' single digit.
            SvJCm03 = iday + (kadj / 10)
            PrintLine(fnum, SvJCm03)
            SvJCm03 = ishape + (jcom / 10)
            PrintLine(fnum, SvJCm03)
            SvJCm03 = iroute + (isub / 10)
            PrintLine(fnum, SvJCm03)
            FileClose(fnum)
            ' FLD03 receives 1 for a new model and 32 for an edit, the same code kko carries in
            ' edit mode.
            Ierr1 = 1
            If ProcessValue = 3 Then Ierr1 = 32
            FLD03(Ierr1, Jdum3)
            ' An edit returns to Frmedit here without running the resets that follow.
            If ProcessValue = 3 Then Me.Close() : Frmedit.Show() : Exit Sub
			
			Me.Hide()
			Me.Close()
			FrmPro.Show()
			
            ' zn11 and istream(1) to istream(5) are zeroed after FrmPro is shown for a new model.
            zn11 = 0
            istream(1) = 0
            istream(2) = 0
            istream(3) = 0
            istream(4) = 0
            istream(5) = 0

        End If
		
        If ProcessValue = 3 Then ' Edit Existing Model
			
			Me.Hide()
			Me.Close()
			Frmedit.Show()
			
        End If
		
	End Sub
	
    Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		Dim IL3 As Short
		Dim X3 As Short
		
		' Each file is first opened for output, which creates it if absent, so Kill always has a
		' file to delete and the three files are removed whether or not they existed.
		fname = g_path & "1234.tmp"
		fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fname = g_path & "fld03.xyz"
		fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fname = g_path & "fld03.dna"
		fnum = FreeFile()
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		' End stops the whole application once the scratch files are gone.
		Me.Close()
		End
		
	End Sub
	
    Private Sub FrmCont_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' This caption is replaced below when kko is 32.
        BacktoMainSt.Text = "Cancel"

		
		Dim Ierr As Short
		Dim Factr11 As Double
		Dim svs04 As Object
		Dim svs05 As Object
		
		
		'---------Controls processing options
		If kkuh < 12 Or kkuh > 14 Or kkuh = 13 Then
			Frame4.Visible = False
			isub = 1
		End If
		
		' Optkadj1 is hidden for kkuh 3, 5, 13 and 15.
		If kkuh = 3 Or kkuh = 13 Or kkuh = 5 Or kkuh = 15 Then
			Optkadj1.Visible = False
		End If
		
		
		'---------Modifications------------
		If kko = 32 Then
			BacktoMainSt.Text = "Abort Changes and Return to Main Menu"
			fname = g_path & "fld03.xyz"
			kvar = 0
			fnum = FreeFile()
			FileOpen(fnum, fname, OpenMode.Input)
			Input(fnum, finit)
			Input(fnum, kkuh)
			Input(fnum, dafarea)
			Input(fnum, UnitsValue)
			Input(fnum, xyear)
			Input(fnum, kxoc)
			Input(fnum, iuhx)
			' The first Factr11 read is discarded; each of the next three reads unpacks two
			' options.
			Input(fnum, Factr11)
			Input(fnum, Factr11)
            ' Assigning the Double to a Short rounds it: 3.2 gives iday 3, then (3.2 - 3) * 10 is
            ' about 2, which rounds to kadj 2 despite floating-point error.
            iday = Factr11
            svs05 = iday
            kadj = (Factr11 - svs05) * 10
			Input(fnum, Factr11)
            ishape = Factr11
            svs05 = ishape
            jcom = (Factr11 - svs05) * 10
			Input(fnum, Factr11)
            svs04 = Factr11
            ' Fix truncates rather than rounding; for tenths below .5 both give the same integer
            ' part.
            iroute = Fix(Factr11)
            svs05 = iroute
            isub = (Factr11 - svs05) * 10
			FileClose(fnum)
		End If
		
		
        ' Multi-day durations are offered only for kkuh 11, 12, 14 or above 15.
        If kkuh < 11 Or kkuh = 13 Or kkuh = 15 Then  ' Only necessary for 5-minute or 1-minute analysis
            Optiday2.Visible = False
            Optiday3.Visible = False
            Optiday4.Visible = False
            Optiday5.Visible = False
        Else
            Optiday2.Visible = True
            Optiday3.Visible = True
            Optiday4.Visible = True
            Optiday5.Visible = True
        End If
		
        If kko = 32 Then ' For changes
            ' When the stored model uses a multi-day pattern, Frames 1, 3, 4 and 5 are hidden and
            ' only the stored shape is preselected.
            If iday > 1 Then
                Frame1.Visible = False
                Frame3.Visible = False
                Frame4.Visible = False
                Frame5.Visible = False
                If ishape = 1 Then Optishape1.Checked = True
                If ishape = 2 Then Optishape2.Checked = True
            End If
        End If

    End Sub
	
    Private Sub Optiday1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optiday1.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so the handler acts only for the button
        ' that became checked; eventSender.Checked is late-bound.
        If eventSender.Checked Then

			
			iday = 1
			Frame2.Visible = False
            ' These kkuh values allow only interval 1, so Frame3 is hidden and jcom is set
            ' directly.
            If kkuh < 11 Or kkuh = 13 Or kkuh = 15 Then
				Frame3.Visible = False
				jcom = 1
			End If
			
			If kkuh = 12 Or kkuh = 14 Then
				Frame4.Visible = True
            Else
				Frame4.Visible = False
				' Forcing isub to 1 while Frame4 is hidden keeps an earlier isub of 2 from
				' reaching CmmJcNext.
				isub = 1
			End If
			
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optiday2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optiday2.CheckedChanged
        If eventSender.Checked Then

			
			' Multi-day patterns hide Frame4 but leave isub unchanged here.
			iday = 2
			Frame2.Visible = True
			Frame4.Visible = False
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optiday3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optiday3.CheckedChanged
        If eventSender.Checked Then

			
			iday = 3
			Frame2.Visible = True
			Frame4.Visible = False
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optiday4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optiday4.CheckedChanged
        If eventSender.Checked Then

			
			iday = 4
			Frame2.Visible = True
			Frame4.Visible = False
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optiday5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optiday5.CheckedChanged
        If eventSender.Checked Then

			
			iday = 5
			Frame2.Visible = True
			Frame4.Visible = False
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optjcom1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optjcom1.CheckedChanged
        If eventSender.Checked Then

			
			
			jcom = 1
			Frame4.Visible = False
			Frame5.Visible = True
			' Interval 1 hides Frame4 and resets isub to 1.
			isub = 1
			
		End If
	End Sub
	
    Private Sub Optjcom2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optjcom2.CheckedChanged
        If eventSender.Checked Then

			
			jcom = 2
			If iday = 1 And kkuh = 12 Or kkuh = 14 Then Frame4.Visible = True
            ' For multi-day patterns Frame4 stays hidden and isub is reset to 1.
            If iday <> 1 Then
				Frame4.Visible = False
				isub = 1
			End If
			
			Frame5.Visible = True
			
		End If
	End Sub
	
    Private Sub Optisub2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optisub2.CheckedChanged
        If eventSender.Checked Then

			
			isub = 2
			' Frame5 is hidden while isub is 2; CmmJcNext then sets kadj to 2 regardless of the
			' depth-area buttons.
			Frame5.Visible = False
			MsgBox("The Small Area Unit Hydrograph Procedures in Section J of the Hydrology Manual provides estimates of runoff hydrograph and runoff volume for watersheds whose time of concentration is less than 25 minutes. The PROGRAM User should check the applicability of using the small area unit hydrograph procedures, and follow the guidelines in Sections J and K.5 in complex watershed modeling.", MsgBoxStyle.Exclamation)
			
		End If
	End Sub
	
    Private Sub Optisub1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optisub1.CheckedChanged
        If eventSender.Checked Then

			
			isub = 1
			' Switching back to isub 1 shows Frame5 again.
			Frame5.Visible = True
			
		End If
	End Sub
End Class
