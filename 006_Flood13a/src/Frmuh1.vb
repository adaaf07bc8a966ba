' Collects the flood unit-hydrograph run options from grouped radio buttons into shared variables
' (olag, xkode1, daopt, xoc, xitm, xksoil), checks them and picks the next form from the choices
' and kkuh. The Load handler runs first: it relabels or hides option groups by kkuh, fills the
' buttons from the stored values when kedit is 3, and leaves only the precipitation group when
' isub is 2. CmmJcNext_Click then reads the buttons back and checks them in a fixed order,
' stopping at the first group that has no choice. The form can also return to FrmFlood, or delete
' three scratch files and end the program.
Option Strict Off
Option Explicit On

Friend Class FrmUH1
	Inherits System.Windows.Forms.Form
	Dim Ierr As Short
	
	''' <summary>
	''' fname and fnum are reused in turn for each scratch file deleted in End_Renamed_Click.
	''' </summary>
	Dim fname As String
	Dim fnum As Short
	
	Dim Kexit As Short
	
	''' <summary>
	''' Resets kko to 0 before closing this form, then shows FrmFlood.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		FrmCont.Hide()
        kko = 0 '01/19/01
		Me.Close()
		FrmFlood.Show()
	End Sub
	
	Private Sub CmmJcNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmmJcNext.Click
		'Option Selection values
		'Lag                    1 or 2                        olag         *
		'S-Graph code           1 to 6        input 6         xkode1
		'Depth-Area             1 or 2                        daopt
		'Precip                 1 or 2                        xoc
		'Listing               1 to 2                         xitm
        'effective rainfall display 0 or 1                    xksoil
        Dim dopt As Double
        Dim ua, ub, uc As Short
        Dim ud, ue, uf As Double
        ' -99 marks a group as not selected, so a group with no checked button fails its check
        ' below. When ProcessValue is 3 the earlier values are kept instead, so an unchecked group
        ' keeps its previous value.
        If ProcessValue <> 3 Then                   '02/20/09
            '	Lag formula had no previous default value
            olag = -99
            xkode1 = -99
            daopt = -99
            xoc = -99
            xitm = -99
            xksoil = -99
        End If

        If optlag1.Checked Then olag = 1
        If optlag2.Checked Then olag = 2
        '    Frame2 S-graph options
        If optsg1.Checked Then xkode1 = 1
        If optsg2.Checked Then xkode1 = 2
        If optsg3.Checked Then xkode1 = 3
        If optsg4.Checked Then xkode1 = 4
        If optsg5.Checked Then xkode1 = 5
        If optsg6.Checked Then xkode1 = 6
        '    Frame4 Precipitation model options
        If optxoc1.Checked Then xoc = 1
        If optxoc2.Checked Then xoc = 2
        '    Frame3 Depth-area factor options
        If optda1.Checked Then daopt = 1
        If optda2.Checked Then daopt = 2
        '    Frame6 Hydrograph listing options
        If optitm1.Checked Then xitm = 1
        If optitm2.Checked Then xitm = 2
        '    Frame5 - Display Effective Rainfall Option
        If optksoil1.Checked Then xksoil = 0
        If optksoil2.Checked Then xksoil = 1
        ' In isub mode only the precipitation model is checked. The other options are set to fixed
        ' values and Frmsauh is shown, so none of the checks below run.
        If isub = 2 Then
            If xoc = -99 Then
                MsgBox("Precipitation Model Option is Not Selected ", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Hide()
            olag = 0
            daopt = 0
            xksoil = 0
            xkode1 = 0
            xitm = 2
            Frmsauh.Show()
            Exit Sub
        End If

        ' Each failed check shows a message and returns with the form still open. Values already
        ' read from the buttons stay stored.
        If olag = -99 Then	'Subarea Lag Time Option is Not Selected
            MsgBox("Subarea Lag Time Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If xkode1 = -99 Then    'S-Graph Option is Not Selected
            MsgBox("S-Graph Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If daopt = -99 Then	'Precipitation Depth-Area Factors Option is Not Selected
            MsgBox("Precipitation Depth-Area Factors Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '	Do not need to enter precipitation data for depth-area factors
        If daopt = 2 Then xoc = 1
        If kkuh = 3 Or kkuh = 13 Then xoc = 1
        If kkuh = 4 Or kkuh = 14 Then xoc = 1
        If kkuh = 5 Or kkuh = 15 Then xoc = 1
        If kkuh = 7 Or kkuh = 17 Then xoc = 1
        '	Process for Precipitation Model Options
        If xoc = -99 Then	'Precipitation Model Option is Not Selected
            MsgBox("Precipitation Model Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        '	Process for Effective Rainfall Information
        If xksoil = -99 Then	'Effective Rainfall Information Display Option is Not Selected
            MsgBox("Effective Rainfall Information Display Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'Process for Hydrograph Results Listing Options
        If xitm = -99 Then	'Hydrograph Results Listing Option is Not Selected
            MsgBox("Hydrograph Results Listing Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only ProcessValue 1 or 3 moves on to another form. For any other value the options are
        ' stored but the form stays shown.
        If ProcessValue = 1 Or ProcessValue = 3 Then

            Me.Hide()

            ' dopt is a local copy, so the override for kkuh 3 or 13 does not change the stored
            ' daopt. The shared xoc, however, is changed to 2.
            dopt = daopt
            If kkuh = 3 Or kkuh = 13 Then
                dopt = 1
                xoc = 2
            End If
            ' FrmUH1a takes any of these four cases. Otherwise kkuh picks the form. For example,
            ' kkuh 13 with olag 2, xkode1 2 and daopt 2: dopt becomes 1 and xoc becomes 2, so none
            ' of these tests holds and FrmUH1c is shown.
            If olag = 1 Or xkode1 = 6 Or dopt = 2 Or xoc = 1 Then
                FrmUH1a.Show()
            ElseIf kkuh = 1 Or kkuh = 11 Or kkuh = 6 Or kkuh = 16 Then
                FrmUH1b.Show()
            ElseIf kkuh = 3 Or kkuh = 13 Then
                FrmUH1c.Show()
            Else
                FrmUH2.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opening each file for Output creates it, or empties it, so Kill always finds a file and does
    ''' not raise for a missing one. After the three deletions, End stops the whole application.
    ''' </summary>
    Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click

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
        Me.Close()
        End
    End Sub

    Private Sub FrmUH1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Frame4 holds the precipitation model choice. It is hidden for the same kkuh pairs that
        ' CmmJcNext_Click forces to xoc = 1.
        If kkuh = 3 Or kkuh = 13 Then Frame4.Visible = False  '01/29/02  Orange County
        If kkuh = 4 Or kkuh = 14 Then Frame4.Visible = False  '01/29/02  Santa Clara
        If kkuh = 5 Or kkuh = 15 Then Frame4.Visible = False  '01/29/02  Santa Clara
        If kkuh = 7 Or kkuh = 17 Then Frame4.Visible = False  '01/29/02  Los Angeles

        'Kern=1, 11
        If kkuh = 1 Or kkuh = 11 Then Optxoc2.Text = "Kern County Regional Precipitation Data"
        'San Joaquin=6, 16
        If kkuh = 6 Or kkuh = 16 Then Optxoc2.Text = "San Joaquin County Mean Annual Precipitation Data"

        ' When kedit is 3, the block below replaces this label.
        If ProcessValue <> 3 Then               '02/20/09
            BacktoMainSt.Text = "Cancel"
        End If

        ' For kkuh 5 or 15 only the first S-graph button stays visible, so xkode1 can only become
        ' 1 from the buttons.
        If kkuh = 3 Or kkuh = 13 Or kkuh = 5 Or kkuh = 15 Then      '13 or 15 01/29/02
            Optda1.Text = "NOAA ATLAS values (Ref: County Hydrology Manual)"
            Optsg1.Text = "Valley"
            Optsg4.Visible = False '01/29/02
            If kkuh = 5 Or kkuh = 15 Then     'Santa Clara
                Optsg1.Text = "S.C.S."
                Optsg2.Text = "Valley"
                Optsg3.Text = "Foothill"
                Optsg2.Visible = False
                Optsg3.Visible = False
                Optsg4.Visible = False
                Optsg5.Visible = False
                Optsg6.Visible = False
            End If
        End If

        ' Each group is cleared and then the button matching the stored value is checked. Any olag
        ' other than 1, including -99, checks Optlag2. The listing option is always reset to 2.
        If kedit = 3 Then
            BacktoMainSt.Text = "Abort Changes and Return to Main Menu"

            Optlag1.Checked = False
            Optlag2.Checked = False
            If olag = 1 Then
                optlag1.Checked = True
            Else
                Optlag2.Checked = True
            End If

            Optsg1.Checked = False
            Optsg2.Checked = False
            Optsg3.Checked = False
            Optsg4.Checked = False
            Optsg5.Checked = False
            Optsg6.Checked = False
            If xkode1 = 1 Then Optsg1.Checked = True
            If xkode1 = 2 Then Optsg2.Checked = True
            If xkode1 = 3 Then Optsg3.Checked = True
            If xkode1 = 4 Then Optsg4.Checked = True
            If xkode1 = 5 Then optsg5.Checked = True
            If xkode1 = 6 Then optsg6.Checked = True

            Optda1.Checked = False
            Optda2.Checked = False
            If daopt = 1 Then Optda1.Checked = True
            If daopt = 2 Then Optda2.Checked = True

            Optxoc1.Checked = False
            Optxoc2.Checked = False
            If xoc = 1 Then optxoc1.Checked = True
            If xoc = 2 Then optxoc2.Checked = True

            xitm = 2
            optitm2.Checked = True

            Optksoil1.Checked = False
            Optksoil2.Checked = False
            If xksoil = 0 Then optksoil1.Checked = True
            If xksoil = 1 Then optksoil2.Checked = True
        End If

        ' This runs after the kedit block, so its precipitation buttons win. xoc is taken from
        ' xkode1, and only the values 1 or 2 check a button.
        If isub = 2 Then
            Frame1.Visible = False    '! Shut off all but precipitation model option
            Frame2.Visible = False
            Frame3.Visible = False
            Frame5.Visible = False
            Frame6.Visible = False
            Optxoc1.Checked = False
            Optxoc2.Checked = False
            xoc = xkode1
            If xoc = 1 Then Optxoc1.Checked = True
            If xoc = 2 Then Optxoc2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Frame4 is shown again only for kkuh 1/11, 2/12 and 6/16. For the other pairs it stays
    ''' hidden, as set at load.
    ''' </summary>
    Private Sub Optda1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optda1.CheckedChanged
        If eventSender.Checked Then
            If kkuh = 1 Or kkuh = 11 Then Frame4.Visible = True
            If kkuh = 2 Or kkuh = 12 Then Frame4.Visible = True
            If kkuh = 6 Or kkuh = 16 Then Frame4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hidden for any kkuh, because depth-area option 2 forces xoc to 1 in CmmJcNext_Click.
    ''' </summary>
    Private Sub Optda2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Optda2.CheckedChanged
        If eventSender.Checked Then
            Frame4.Visible = False
        End If
    End Sub

End Class
