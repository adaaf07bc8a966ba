Option Strict Off
Option Explicit On
''' <summary>
''' Entry form for the multi-day loss rates, low-loss fractions and rainfall depths, days 2 to 5.
''' Only columns up to iday are shown. OK writes the run input file from the shared values and
''' starts FLD03.
''' </summary>
Friend Class FrmUH2a
	Inherits System.Windows.Forms.Form
	Dim fname As Object
	Dim fnum As Short
	Dim Textline As Object
	''' <summary>
	''' temp1 and temp2 are shared by every validator, by the interpolation in cmmContinue_Click and
	''' by Label4Text, so each holds whatever the last handler stored.
	''' </summary>
	Dim xlag1, temp1, temp2 As Double

    Private Sub cmdExit_Click()

        Me.Close()
        End

    End Sub

    ''' <summary>
    ''' Goes back one page. Values already accepted by the validators stay in the shared variables,
    ''' so FrmUH2 sees them.
    ''' </summary>
    Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click

        Me.Hide()
        Me.Close()

        If isub = 2 Then Frmsauh.Show() Else FrmUH2.Show()


    End Sub

    ''' <summary>
    ''' Closes the whole chain of entry forms and returns to the main menu. Nothing is written.
    ''' </summary>
    Private Sub cmmbacktomain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbacktomain.Click

        Me.Hide()


        FrmUH1.Close()

        FrmUH1a.Close()

        FrmUH1b.Close()

        FrmUH1c.Close()

        Frmsauh.Close()

        FrmUH2.Close()

        Me.Close()

        FrmFlood.Show()

    End Sub

    ''' <summary>
    ''' Exit removes the run file and the temporary file, then ends the whole application.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        ' Kill raises an error when the file is missing, so each file is first opened for output,
        ' which creates it if needed, and then deleted.
        fnum = FreeFile()
        fname = g_path & "fld03.xyz"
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

    ''' <summary>
    ''' Checks that every day up to iday has values, fills in design depths when xoc is 2, converts
    ''' units, writes the run file and calls FLD03.
    ''' </summary>
    Friend Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
        Dim jhr, jdy, j6, j24, yr, ykode1, ca, rva, faa, fma, eia As Object
        Dim x, time1p, time2p, x1, x2 As Double
        Dim retval As Object
        Dim vv, f24, pkratio2, pkratio3, ksoil3, ajconst3, ajconst2, rx1, rx2 As Double

        ' A box the user never leaves is never validated, so these checks on the stored values
        ' catch blank days. Anything below 0.01 counts as not entered.
        If (vsl2 < 0.01) And (iday > 1) Then
            Beep()
            MsgBox("Warning: Adjusted Loss Rate is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (vsl3 < 0.01) And (iday > 2) Then
            Beep()
            MsgBox("Warning: Adjusted Loss Rate is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (vsl4 < 0.01) And (iday > 3) Then
            Beep()
            MsgBox("Warning: Adjusted Loss Rate is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (vsl5 < 0.01) And (iday > 4) Then
            Beep()
            MsgBox("Warning: Adjusted Loss Rate is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (slp2 < 0.01) And (iday > 1) Then
            Beep()
            MsgBox("Warning: Low Loss Fraction is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (slp3 < 0.01) And (iday > 2) Then
            Beep()
            MsgBox("Warning: Low Loss Fraction is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (slp4 < 0.01) And (iday > 3) Then
            Beep()
            MsgBox("Warning: Low Loss Fraction is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (slp5 < 0.01) And (iday > 4) Then
            Beep()
            MsgBox("Warning: Low Loss Fraction is not entered", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Skipped for kkuh 2 and 12. Otherwise each day's depth must be at least the previous one,
        ' starting from r24. A decreasing depth gets the same "not entered" message.
        If (kkuh <> 2 And kkuh <> 12) Then
            If (r2d < r24) And (iday > 1) Then
                Beep()
                MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If (r3d < r2d) And (iday > 2) Then
                Beep()
                MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If (r4d < r3d) And (iday > 3) Then
                Beep()
                MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If (r5d < r4d) And (iday > 4) Then
                Beep()
                MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' The handler keeps running after Close. From here on it reads only the shared variables,
        ' not this form's text boxes.
        Me.Hide()

        FrmUH1.Close()

        FrmUH1a.Close()

        FrmUH1b.Close()

        FrmUH1c.Close()

        Frmsauh.Close()

        FrmUH2.Close()

        Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one

        Dim z As Object

        ' ProcessValue 3 writes fld03.zzz with kedit and ksum as its first two lines, calls FLD03
        ' with 36 and opens frmeditorw. Any other value writes fld03.xyz with fldfile and finit
        ' first, calls FLD03 with 10 and opens FrmOutput.
        If ProcessValue = 3 Then
            fname = g_path & "fld03.zzz"
        Else
            fname = g_path & "fld03.xyz"
        End If

        ' Fixed marker written as the second line of fld03.xyz.
        finit = -222222.0#

        fnum = FreeFile()
        FileOpen(fnum, fname, OpenMode.Output)
        If ProcessValue = 3 Then
            PrintLine(fnum, kedit)
            PrintLine(fnum, ksum)

        Else
            PrintLine(fnum, fldfile)
            PrintLine(fnum, finit)
        End If
        ' PrintLine puts one value on each line, so the order of these calls is the file layout.
        ' Inserting, removing or reordering a call shifts every later value to another line.
        PrintLine(fnum, zn1)
        PrintLine(fnum, zn2)
        PrintLine(fnum, kvar)
        PrintLine(fnum, xktype)
        ' When kauth is 0, the case that shows the DEMO label, lag, area, vsl and slp are replaced
        ' by fixed values before they are written.
        If kauth = 0 Then
            xlag = 0.314
            area = 314.0#
            vsl = 0.314
            slp = 0.314
        End If
        ' With olag 2 the lag goes out as a negative xl, for example xlag 0.5 gives -0.5, and
        ' xlca, hh and xn are written as zero.
        If olag = 2 Then
            xl = -1.0# * xlag
            xlca = 0.0#
            hh = 0.0#
            xn = 0.0#
        End If
        PrintLine(fnum, xl)
        PrintLine(fnum, xlca)
        PrintLine(fnum, hh)
        PrintLine(fnum, xn)
        PrintLine(fnum, area)
        PrintLine(fnum, vsl)
        PrintLine(fnum, xkode1)
        PrintLine(fnum, bascon)
        PrintLine(fnum, slp)
        ' With xoc 2 the ten design depths are computed here and overwrite anything entered.
        ' Otherwise the entered or stored depths are written unchanged.
        If xoc = 2 Then

            ' Table rows for xyear1 1 to 6, in inch units; the metric conversion comes later. Any
            ' other xyear1 leaves the depths as they were.
            If kkuh = 2 Or kkuh = 12 Then
                If (xyear1 = 1) Then
                    r5 = 0.19 : r30 = 0.4 : r1 = 0.53 : r3 = 0.89 : r6 = 1.22 : r24 = 2.05 : r2d = 2.76 : r3d = 3.08 : r4d = 3.21 : r5d = 3.36
                End If
                If (xyear1 = 2) Then
                    r5 = 0.26 : r30 = 0.59 : r1 = 0.78 : r3 = 1.31 : r6 = 1.81 : r24 = 3.03 : r2d = 4.24 : r3d = 4.79 : r4d = 5.01 : r5d = 5.23
                End If
                If (xyear1 = 3) Then
                    r5 = 0.34 : r30 = 0.72 : r1 = 0.95 : r3 = 1.59 : r6 = 2.2 : r24 = 3.68 : r2d = 5.23 : r3d = 5.92 : r4d = 6.22 : r5d = 6.5
                End If
                If (xyear1 = 4) Then
                    r5 = 0.4 : r30 = 0.87 : r1 = 1.15 : r3 = 1.94 : r6 = 2.71 : r24 = 4.49 : r2d = 6.46 : r3d = 7.33 : r4d = 7.75 : r5d = 8.09
                End If
                If (xyear1 = 5) Then
                    r5 = 0.45 : r30 = 0.98 : r1 = 1.3 : r3 = 2.19 : r6 = 3.02 : r24 = 5.07 : r2d = 7.35 : r3d = 8.35 : r4d = 8.86 : r5d = 9.25
                End If
                If (xyear1 = 6) Then
                    r5 = 0.52 : r30 = 1.09 : r1 = 1.45 : r3 = 2.43 : r6 = 3.36 : r24 = 5.63 : r2d = 8.22 : r3d = 9.35 : r4d = 9.95 : r5d = 10.38
                End If
            End If

            ' These formulas read fx1 to fx30. They must run before the daopt step below, which
            ' can set those values to zero.
            If (kkuh = 1 Or kkuh = 11) Then
                j24 = fx24   ' J24, the Kern regional parameter entered on FrmUH1b
                ' Only fx6 values 1 to 4 set f24 and the two ratios. Any other value leaves all
                ' three at 0.
                If (fx6 = 1.0#) Then
                    f24 = 0.55
                    pkratio3 = 0.111 + (0.545 * fx5 * fx5 / fx30)
                    pkratio2 = 0.221 + (0.885 * pkratio3 * fx1 / fx5)
                End If
                If (fx6 = 2.0#) Then
                    f24 = 0.65
                    pkratio3 = 0.107 + (0.315 * fx5)
                    pkratio2 = 0.391 + (1.224 * pkratio3 * fx1 / fx5) + 0.043 * ((j24 - 32.0#))
                End If
                If (fx6 = 3.0#) Then
                    f24 = 0.45
                    pkratio3 = 0.126 + (0.561 * fx5 * fx5 / fx30)
                    pkratio2 = -0.03 + (0.816 * pkratio3 * fx1 / fx5) + 0.063 * ((j24 - 32.0#))
                End If
                If (fx6 = 4.0#) Then
                    f24 = 0.6
                    pkratio3 = 0.005 + (0.852 * fx5 * fx5 / fx30)
                    pkratio2 = 0.322 + (0.789 * fx1 * fx1 / fx3)
                End If
                ' x places xyear1 on a 0 to 31 scale. The ends x1 = 0 and x2 = 31 give the first
                ' and second value of each pair exactly.
                If (xyear1 = 1) Then x = 0.0
                If (xyear1 = 2) Then x = 7.8
                If (xyear1 = 3) Then x = 12.8
                If (xyear1 = 4) Then x = 19.3
                If (xyear1 = 5) Then x = 25.4
                If (xyear1 = 6) Then x = 31.0
                x1 = 0.0
                x2 = 31.0
                ' Scaling by 31 / 2.5 and back cancels out, so this is straight linear
                ' interpolation. Example: pkratio3 0.5, pkratio2 0.8, x 12.8 gives r1 = 0.5 + 0.3
                ' * 12.8 / 31 = 0.624.
                temp1 = (pkratio3 * 31.0#) / 2.5
                temp2 = (pkratio2 * 31.0#) / 2.5
                r1 = temp1 + (temp2 - temp1) / (x2 - x1) * (x - x1)
                r1 = (r1 * 2.5) / 31.0#
                ' r6 is interpolated the same way between fx5 and fx1, and r24 between fx30 and
                ' fx3.
                temp1 = (fx5 * 31.0#) / 2.5
                temp2 = (fx1 * 31.0#) / 2.5
                r6 = temp1 + (temp2 - temp1) / (x2 - x1) * (x - x1)
                r6 = (r6 * 2.5) / 31.0#
                temp1 = (fx30 * 31.0#) / 2.5
                temp2 = (fx3 * 31.0#) / 2.5
                r24 = temp1 + (temp2 - temp1) / (x2 - x1) * (x - x1)
                r24 = ((r24 * 2.5) / 31.0#)
                ' Power law from r1 with exponent f24: r5 = r1 * 5^-f24 * e^(f24 * 4.094345) / 12.
                ' r30 uses 30 and divides by 2. Log(r1) needs r1 above zero.
                r5 = System.Math.Exp((-1.0# * f24 * System.Math.Log(5.0#)) + System.Math.Log(r1) + f24 * 4.094345) / 12.0#
                r30 = System.Math.Exp((-1.0# * f24 * System.Math.Log(30.0#)) + System.Math.Log(r1) + f24 * 4.094345) / 2.0#
                ' Log-log interpolation through r1 at 60 and r6 at 360, evaluated at 180. Both r1
                ' and r6 must be positive.
                temp1 = (System.Math.Log(r1) - System.Math.Log(r6)) / (System.Math.Log(60.0#) - System.Math.Log(360.0#))
                r3 = System.Math.Exp(temp1 * (System.Math.Log(180.0#) - System.Math.Log(60.0#)) + System.Math.Log(r1))
                ' The multi-day depths are 1.21, 1.32, 1.39 and 1.44 times r24, so they always
                ' rise. Example: r24 3.0 gives 3.63, 3.96, 4.17 and 4.32.
                r2d = r24 * 1.21
                r3d = r2d + r24 * 0.11
                r4d = r3d + r24 * 0.07
                r5d = r4d + r24 * 0.05
            End If

            ' x is indexed by xyear1 1 to 6 and depends on nothing else. Any other xyear1 keeps
            ' the previous x.
            If kkuh = 6 Or kkuh = 16 Then
                If xyear1 = 1 Then x = -0.18
                If xyear1 = 2 Then x = 0.745
                If xyear1 = 3 Then x = 1.341
                If xyear1 = 4 Then x = 2.066
                If xyear1 = 5 Then x = 2.42
                If xyear1 = 6 Then x = 3.087
                ' Example: slope 10 and xyear1 3 give ksoil3 = 1.339 and r24 = 1.339 * (1 + 0.354
                ' * 1.341) = 1.975.
                ksoil3 = 0.667 + (0.0672 * slope)
                r24 = ksoil3 * (1.0# + (0.354 * x))
                ' The five shorter durations are fixed fractions of r24. The multi-day depths
                ' below are 1.32, 1.55, 1.74 and 1.90 times r24.
                r5 = r24 * 0.10322469596932299
                r30 = r24 * 0.21174943676182278
                r1 = r24 * 0.27959879287237216
                r3 = r24 * 0.43437109257531165
                r6 = r24 * 0.5735535121130826
                r2d = r24 * 1.32
                r3d = r2d + r24 * 0.23
                r4d = r3d + r24 * 0.19
                r5d = r4d + r24 * 0.16
            End If

        End If


        ' With xoc 2, UnitsValue 1 or 3 multiplies all ten depths by 25.4. The shared
        ' variables keep the scaled values.
        If (UnitsValue = 1 Or UnitsValue = 3) And xoc = 2 Then
            r5 = r5 * 25.4
            r30 = r30 * 25.4
            r1 = r1 * 25.4
            r3 = r3 * 25.4
            r6 = r6 * 25.4
            r24 = r24 * 25.4
            r2d = r2d * 25.4
            r3d = r3d * 25.4
            r4d = r4d * 25.4
            r5d = r5d * 25.4
        End If

        PrintLine(fnum, r5)
        PrintLine(fnum, r30)
        PrintLine(fnum, r1)
        PrintLine(fnum, r3)
        PrintLine(fnum, r6)
        PrintLine(fnum, r24)
        PrintLine(fnum, xksoil)
        ' With xkode1 below 6, pv1, pf, pm and pv2 are written as zero.
        If xkode1 < 6.0# Then
            pv1 = 0.0#
            pf = 0.0#
            pm = 0.0#
            pv2 = 0.0#
        End If
        PrintLine(fnum, pv1)
        PrintLine(fnum, pf)
        PrintLine(fnum, pm)
        PrintLine(fnum, pv2)
        PrintLine(fnum, time1)
        PrintLine(fnum, time2)
        ' daopt 1 writes all six fx values as zero. This test must come before the daopt change
        ' below, because afterwards daopt no longer equals 1.
        If daopt = 1.0# Then
            fx5 = 0.0#
            fx30 = 0.0#
            fx1 = 0.0#
            fx3 = 0.0#
            fx6 = 0.0#
            fx24 = 0.0#
        End If
        ' For kkuh 5 and 15 the fx5 line carries fx30. The shared fx5 is overwritten too.
        If kkuh = 5 Or kkuh = 15 Then fx5 = fx30
        PrintLine(fnum, fx5)
        PrintLine(fnum, fx30)
        PrintLine(fnum, fx1)
        PrintLine(fnum, fx3)
        PrintLine(fnum, fx6)
        PrintLine(fnum, fx24)
        ' Except for kkuh 3, 5, 13 and 15, daopt 1 becomes 1 + xoc / 10. For example, xoc 2 gives
        ' 1.2.
        If kkuh <> 3 And kkuh <> 5 And kkuh <> 13 And kkuh <> 15 Then
            If daopt = 1.0# Then
                daopt = daopt + xoc / 10.0#
            End If
        End If

        PrintLine(fnum, daopt)
        PrintLine(fnum, xna)
        ' xyear1 1 to 6 writes cn as 2, 5, 10, 25, 50 or 100. Any other value writes 0.
        If kkuh <> 5 And kkuh <> 15 Then
            cn = 0.0#
            If xyear1 = 1 Then cn = 2.0#
            If xyear1 = 2 Then cn = 5.0#
            If xyear1 = 3 Then cn = 10.0#
            If xyear1 = 4 Then cn = 25.0#
            If xyear1 = 5 Then cn = 50.0#
            If xyear1 = 6 Then cn = 100.0#
        End If

        ' For kkuh 5 and 15, cn and fm take vsl and slp instead. When kauth is 0 these are the
        ' fixed values set above.
        If kkuh = 5 Or kkuh = 15 Then
            cn = vsl
            fm = slp
        End If
        PrintLine(fnum, cn)
        PrintLine(fnum, xkstorm)
        PrintLine(fnum, slope)
        PrintLine(fnum, fm)
        PrintLine(fnum, vsl2)
        PrintLine(fnum, slp2)
        PrintLine(fnum, vsl3)
        PrintLine(fnum, slp3)
        PrintLine(fnum, vsl4)
        PrintLine(fnum, slp4)
        PrintLine(fnum, vsl5)
        PrintLine(fnum, slp5)
        PrintLine(fnum, r2d)
        PrintLine(fnum, r3d)
        PrintLine(fnum, r4d)
        PrintLine(fnum, r5d)

        FileClose(fnum)

        ' The file must be closed before FLD03 runs, because FLD03 is handed only this code.
        If ProcessValue = 3 Then
            z = 36
        Else
            z = 10
        End If
        FLD03(z, retval)


        If ProcessValue = 3 Then
            frmeditorw.Show()
        Else
            FrmOutput.Show()
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' kauth is set here and read again when the file is written. iday decides which day columns
    ''' stay visible, and all show for iday 5.
    ''' </summary>
    Private Sub FrmUH2a_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        kauth = kautho(kkuh)
        If kauth = 0 Then
            LabelDemo.Visible = True
        End If

        ' UnitsValue 2 uses inch limits, 0.01 to 5.0. Every other value uses mm limits, 0.1 to
        ' 150.
        If UnitsValue = 2 Then
            Label8.Text = "Adjusted Loss Rate (Inch/Hour)"
            Label9.Text = ":ALLOWABLE VALUES ARE [0.01] TO [5.0]"
        Else : Label8.Text = "Adjusted Loss Rate (mm/hour)"
            Label9.Text = ":ALLOWABLE VALUES ARE [0.1] TO [150.0] "
        End If

        ' When editing (ProcessValue 3), the boxes are filled from the stored values. A box the
        ' user never enters is then never re-validated.
        If ProcessValue = 3 Then
            cmmbacktomain.Text = "Abort Changes and Return to Main Menu"

            Txtvsl2.Text = vsl2
            Txtslp2.Text = slp2
            txtvsl3.Text = vsl3
            txtslp3.Text = slp3
            txtvsl4.Text = vsl4
            txtslp4.Text = slp4
            txtvsl5.Text = vsl5
            txtslp5.Text = slp5
            Txtr2d.Text = r2d
            txtr3d.Text = r3d
            txtr4d.Text = r4d
            txtr5d.Text = r5d
        End If
        If iday = 2 Then
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            txtvsl3.Visible = False
            txtslp3.Visible = False
            txtr3d.Visible = False
            txtvsl4.Visible = False
            txtslp4.Visible = False
            txtr4d.Visible = False

            txtvsl5.Visible = False
            txtslp5.Visible = False
            txtr5d.Visible = False

        End If
        If iday = 3 Then
            Label3.Visible = False
            Label4.Visible = False

            txtvsl4.Visible = False
            txtslp4.Visible = False
            txtr4d.Visible = False
            txtvsl5.Visible = False
            txtslp5.Visible = False
            txtr5d.Visible = False

        End If
        If iday = 4 Then
            Label4.Visible = False
            txtvsl5.Visible = False
            txtslp5.Visible = False
            txtr5d.Visible = False
        End If
        ' The rainfall boxes are hidden only when kkuh is 2 or 12 and xoc is 2.
        If (kkuh = 2 Or kkuh = 12) And xoc = 2 Then
            Label14.Visible = False
            Txtr2d.Visible = False
            txtr3d.Visible = False
            txtr4d.Visible = False
            txtr5d.Visible = False
        End If
        Label4Text()
    End Sub

    ''' <summary>
    ''' Setting Cancel keeps focus in the box. Buttons that cause validation, Back and Cancel
    ''' included, cannot be clicked until the value is in range. The shared value is stored only
    ''' when it passes.
    ''' </summary>
    Private Sub txtvsl2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtvsl2.Validating
        ' Starts from the incoming Cancel, so an earlier cancel on the same event is kept.
        Dim Cancel As Boolean = eventArgs.Cancel
        If UnitsValue = 2 Then
            temp1 = 0.01 : temp2 = 5.0#
        Else : temp1 = 0.1 : temp2 = 150.0#
        End If
        If IsNumeric(Txtvsl2.Text) = False Then
            Cancel = True
        ElseIf CDbl(Txtvsl2.Text) < temp1 Or CDbl(Txtvsl2.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter adjusted loss rate in range [ " & temp1 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else

            vsl2 = CDbl(Txtvsl2.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Low-loss fractions must lie in 0.01 to 0.99 in every unit system.
    ''' </summary>
    Private Sub Txtslp2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtslp2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        temp1 = 0.01 : temp2 = 0.99
        If IsNumeric(Txtslp2.Text) = False Then
            Cancel = True
        ElseIf CDbl(Txtslp2.Text) < temp1 Or CDbl(Txtslp2.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
        Else

            slp2 = CDbl(Txtslp2.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtvsl3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtvsl3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If UnitsValue = 2 Then
            temp1 = 0.01 : temp2 = 5.0#
        Else : temp1 = 0.1 : temp2 = 150.0#
        End If

        If IsNumeric(txtvsl3.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtvsl3.Text) < temp1 Or CDbl(txtvsl3.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else

            vsl3 = CDbl(txtvsl3.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtslp3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtslp3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        temp1 = 0.01 : temp2 = 0.99
        If IsNumeric(txtslp3.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtslp3.Text) < temp1 Or CDbl(txtslp3.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
        Else

            slp3 = CDbl(txtslp3.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtvsl4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtvsl4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If UnitsValue = 2 Then
            temp1 = 0.01 : temp2 = 5.0#
        Else : temp1 = 0.1 : temp2 = 150.0#
        End If

        If IsNumeric(txtvsl4.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtvsl4.Text) < temp1 Or CDbl(txtvsl4.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else

            vsl4 = CDbl(txtvsl4.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtslp4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtslp4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        temp1 = 0.01 : temp2 = 0.99
        If IsNumeric(txtslp4.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtslp4.Text) < temp1 Or CDbl(txtslp4.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
        Else

            slp4 = CDbl(txtslp4.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtvsl5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtvsl5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If UnitsValue = 2 Then
            temp1 = 0.01 : temp2 = 5.0#
        Else : temp1 = 0.1 : temp2 = 150.0#
        End If
        If IsNumeric(txtvsl5.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtvsl5.Text) < temp1 Or CDbl(txtvsl5.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else

            vsl5 = CDbl(txtvsl5.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub Txtslp5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtslp5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        temp1 = 0.01 : temp2 = 0.99
        If IsNumeric(txtslp5.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtslp5.Text) < temp1 Or CDbl(txtslp5.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
        Else

            slp5 = CDbl(txtslp5.Text)
        End If

        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Day 2 depth must be at least r24. Each later day must be at least the day before, so the
    ''' stored depths never decrease.
    ''' </summary>
    Private Sub txtr2d_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtr2d.Validating
        Dim Cancel As Boolean = eventArgs.Cancel


        temp2 = 50.0#
        ' The upper limit is 50, or 50 * 25 = 1250 when UnitsValue is 1 or 3.
        If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

        If IsNumeric(Txtr2d.Text) = False Then
            Cancel = True
        ElseIf CDbl(Txtr2d.Text) < r24 Or CDbl(Txtr2d.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep() : Label4Text()
            MsgBox("Please enter stream number in range [ " & r24 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else

            r2d = CDbl(Txtr2d.Text)

        End If

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtr3d_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtr3d.Validating
        Dim Cancel As Boolean = eventArgs.Cancel


        temp2 = 50.0#
        If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

        If IsNumeric(txtr3d.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtr3d.Text) < r2d Or CDbl(txtr3d.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter stream number in range [ " & r2d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else

            r3d = CDbl(txtr3d.Text)

        End If

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtr4d_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtr4d.Validating
        Dim Cancel As Boolean = eventArgs.Cancel


        temp2 = 50.0#
        If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

        If IsNumeric(txtr4d.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtr4d.Text) < r3d Or CDbl(txtr4d.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter stream number in range [ " & r3d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else

            r4d = CDbl(txtr4d.Text)

        End If

        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtr5d_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtr5d.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp2 = 50.0#
        If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

        If IsNumeric(txtr5d.Text) = False Then
            Cancel = True
        ElseIf CDbl(txtr5d.Text) < r4d Or CDbl(txtr5d.Text) > temp2 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter stream number in range [ " & r4d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
        Else

            r5d = CDbl(txtr5d.Text)

        End If

        eventArgs.Cancel = Cancel
    End Sub


    ''' <summary>
    ''' Enter runs the same range check as Validating and, if it passes, stores the value and moves
    ''' focus on. Other keys pass through unchanged.
    ''' </summary>
    Private Sub txtvsl2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtvsl2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If UnitsValue = 2 Then
            temp1 = 0.01 : temp2 = 5.0#
        Else : temp1 = 0.1 : temp2 = 150
        End If
        If KeyAscii = 13 Then
            If IsNumeric(Txtvsl2.Text) = False Then
                Cancel = True
            ElseIf CDbl(Txtvsl2.Text) < temp1 Or CDbl(Txtvsl2.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter adjusted loss rate in range [ " & temp1 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else

                vsl2 = CDbl(Txtvsl2.Text)
                Txtslp2.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub Txtslp2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtslp2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            temp1 = 0.01 : temp2 = 0.99
            If IsNumeric(Txtslp2.Text) = False Then
                Cancel = True
            ElseIf CDbl(Txtslp2.Text) < temp1 Or CDbl(Txtslp2.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
            Else

                slp2 = CDbl(Txtslp2.Text)

                ' With xoc 1 the next stop is this day's rainfall box. Otherwise focus goes
                ' straight to OK.
                If xoc = 1 Then
                    Txtr2d.Focus()
                Else : cmmContinue.Focus()
                End If
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtvsl3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtvsl3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            If UnitsValue = 2 Then
                temp1 = 0.01 : temp2 = 5.0#
            Else : temp1 = 0.1 : temp2 = 150.0#
            End If

            If IsNumeric(txtvsl3.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtvsl3.Text) < temp1 Or CDbl(txtvsl3.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else

                vsl3 = CDbl(txtvsl3.Text)
                txtslp3.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtslp3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtslp3.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            temp1 = 0.01 : temp2 = 0.99
            If IsNumeric(txtslp3.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtslp3.Text) < temp1 Or CDbl(txtslp3.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
            Else

                slp3 = CDbl(txtslp3.Text)

                If xoc = 1 Then
                    txtr3d.Focus()
                Else : cmmContinue.Focus()
                End If

            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtvsl4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtvsl4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            If UnitsValue = 2 Then
                temp1 = 0.01 : temp2 = 5.0#
            Else : temp1 = 0.1 : temp2 = 150.0#
            End If

            If IsNumeric(txtvsl4.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtvsl4.Text) < temp1 Or CDbl(txtvsl4.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else

                vsl4 = CDbl(txtvsl4.Text)
                txtslp4.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtslp4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtslp4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            temp1 = 0.01 : temp2 = 0.99
            If IsNumeric(txtslp4.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtslp4.Text) < temp1 Or CDbl(txtslp4.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
            Else

                slp4 = CDbl(txtslp4.Text)

                If xoc = 1 Then
                    txtr4d.Focus()
                Else : cmmContinue.Focus()
                End If

            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtvsl5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtvsl5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            If UnitsValue = 2 Then
                temp1 = 0.01 : temp2 = 5.0#
            Else : temp1 = 0.1 : temp2 = 150.0#
            End If

            If IsNumeric(txtvsl5.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtvsl5.Text) < temp1 Or CDbl(txtvsl5.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter adjusted loss rate in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else

                vsl5 = CDbl(txtvsl5.Text)
                txtslp5.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtslp5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtslp5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then
            temp1 = 0.01 : temp2 = 0.99
            If IsNumeric(txtslp5.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtslp5.Text) < temp1 Or CDbl(txtslp5.Text) > temp2 Then
                Cancel = True

            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter low loss fraction in range [0.01 to 0.99]", MsgBoxStyle.Exclamation)
            Else

                slp5 = CDbl(txtslp5.Text)

                If xoc = 1 Then
                    txtr5d.Focus()
                Else : cmmContinue.Focus()
                End If

            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    Private Sub txtr2d_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtr2d.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then

            temp2 = 50.0#
            If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

            If IsNumeric(Txtr2d.Text) = False Then
                Cancel = True
            ElseIf CDbl(Txtr2d.Text) < r24 Or CDbl(Txtr2d.Text) > temp2 Then
                Cancel = True
            End If

            If Cancel Then
                Beep() : Label4Text()
                MsgBox("Please enter stream number in range [ " & r24 & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else

                r2d = CDbl(Txtr2d.Text)
                ' Focus moves to the next visible day's column, or to OK when this is the last day
                ' shown.
                If iday > 2 Then txtvsl3.Focus() Else cmmContinue.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    Private Sub txtr3d_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtr3d.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then

            temp2 = 50.0#
            If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

            If IsNumeric(txtr3d.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtr3d.Text) < r2d Or CDbl(txtr3d.Text) > temp2 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter stream number in range [ " & r2d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else

                r3d = CDbl(txtr3d.Text)
                If iday > 3 Then txtvsl4.Focus() Else cmmContinue.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtr4d_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtr4d.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then

            temp2 = 50.0#
            If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

            If IsNumeric(txtr4d.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtr4d.Text) < r3d Or CDbl(txtr4d.Text) > temp2 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter stream number in range [ " & r3d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else

                r4d = CDbl(txtr4d.Text)
                If iday > 4 Then txtvsl5.Focus() Else cmmContinue.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtr5d_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtr5d.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Boolean = False
        If KeyAscii = 13 Then

            temp2 = 50.0#
            If UnitsValue = 1 Or UnitsValue = 3 Then temp2 = temp2 * 25.0#

            If IsNumeric(txtr5d.Text) = False Then
                Cancel = True
            ElseIf CDbl(txtr5d.Text) < r4d Or CDbl(txtr5d.Text) > temp2 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter stream number in range [ " & r4d & " to " & temp2 & " ]", MsgBoxStyle.Exclamation)
            Else

                r5d = CDbl(txtr5d.Text)

                cmmContinue.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub Txtr2d_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtr2d.TextChanged

    End Sub

    Private Sub Txtslp2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtslp2.TextChanged

    End Sub
    ''' <summary>
    ''' Builds Label4 from r24 and the shared temp2, so the upper bound shown is whatever the last
    ''' handler stored in temp2.
    ''' </summary>
    Private Sub Label4Text()

        Label4.Text = ":ALLOWABLE VALUES ARE [" & r24 & "] TO " & "[" & temp2 & "]"

    End Sub
End Class
