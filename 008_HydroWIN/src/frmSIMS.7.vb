' Sets up a stepped workflow window: on load it centers the form, loads button bitmaps from
' folders under rensaviaPath, and picks which controls are live from IdeasMode. In two of the
' modes it reads 23 integer flags, one per line, from a text file whose name is built from
' rensaviaPath and XX$, into DButton. It then walks those flags, marking each finished step's
' button done and calling the routine for the next step. The grey routines form a chain in which
' each disables its own button and calls the next, so one call greys that button and every later
' one; InitMe greys first and then re-enables from the flags. Both flag-reading modes finish by
' calling MakeAESPRO and MakeAESBUT.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmSIMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each doneNN routine enables its step button and swaps in that step's done bitmap. Replace
    ''' turns every backslash into the platform separator, so the same relative path also works
    ''' where the separator is a forward slash. Image.FromFile throws FileNotFoundException if the
    ''' bitmap is missing.
    ''' </summary>
    Private Sub done15()
        cmdButton15.Enabled = True
        cmdButton15.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done15.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done21()
        cmdButton21.Enabled = True
        cmdButton21.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done21.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done22()
        cmdButton22.Enabled = True
        cmdButton22.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done22.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done31()
        cmdButton31.Enabled = True
        cmdButton31.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done31.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done32()
        cmdButton32.Enabled = True
        cmdButton32.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done32.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done33()
        cmdButton33.Enabled = True
        cmdButton33.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done33.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done34()
        cmdButton34.Enabled = True
        cmdButton34.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done34.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done35()
        cmdButton35.Enabled = True
        cmdButton35.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done35.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done41()
        cmdButton41.Enabled = True
        cmdButton41.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done41.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done42()
        cmdButton42.Enabled = True
        cmdButton42.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done42.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done43()
        cmdButton43.Enabled = True
        cmdButton43.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done43.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done44()
        cmdButton44.Enabled = True
        cmdButton44.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done44.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done51()
        cmdButton51.Enabled = True
        cmdButton51.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done51.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done52()
        cmdButton52.Enabled = True
        cmdButton52.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done52.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    ''' <summary>
    ''' Opens frmMORA modally through its default instance; this handler does not return until that
    ''' form closes.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        frmMORA.ShowDialog()
    End Sub

    ''' <summary>
    ''' All setup runs from Load, so the controls and images are set before the form is first shown.
    ''' </summary>
    Private Sub frmSIMS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call InitMe()
    End Sub

    ''' <summary>
    ''' Order matters here: captions, centering and default images come first, then greying, then
    ''' the mode-specific and flag-driven changes. Because a later assignment overrides an earlier
    ''' one, each mode reshapes the shared defaults by setting the same buttons again.
    ''' </summary>
    Private Sub InitMe()

        Label1.Text = " Copyright " & Chr(169) & " 1996-2013 Northwind Stormwater Labs"
        'UPGRADE_WARNING: Screen property Screen.MousePointer has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        Cursor.Current = System.Windows.Forms.Cursors.Arrow
        ' Stat holds the VB file number for the flag file; B and BB receive each line before it is
        ' converted.
        Dim X As String, I As Integer, Stat As Integer, B As String, BB As String
        If IdeasMode = 0 Then fraHydroLINK.Text = "SIMS: Stormwater Information Management System"
        If IdeasMode = 4 Then fraHydroLINK.Text = "DEMO MODE"
        ' Mode 2 also calls Message5 before any of the layout or images below are set.
        If IdeasMode = 2 Then Call Message5()

        ' Converting to twips and back leaves the pixel values unchanged, so Left becomes half of
        ' the primary screen width minus the form width. For example, a 1920-pixel screen and an
        ' 800-pixel form give Left = 560; Top is worked out the same way from the heights.
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
        Blurry = 0
        ' For any non-zero mode this disables every step button through the grey chain starting at
        ' 01. Mode 0 skips it and greys only from 02 on, leaving button 01 to its own branch.
        If IdeasMode <> 0 Or IdeasMode = 1 Then Call Grey01()
        'Main Icons
        cmdDemo.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\demo.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdHelp.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\help.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' These two bitmaps are defaults: modes 0, 1 and 7 replace the cmdInitialize or cmdEnable
        ' image further down.
        cmdEnable.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donemain.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdInitialize.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donecrea.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdExtra2.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\displyon.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' Modes 2 and 3 get exit.bmp; every other mode gets exithome.bmp.
        If IdeasMode = 2 Or IdeasMode = 3 Then
            cmdExit.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\exit.bmp", "\", IO.Path.DirectorySeparatorChar))
        Else
            cmdExit.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\exithome.bmp", "\", IO.Path.DirectorySeparatorChar))
        End If
        ''''changed jan09/06
        cmdVIEWIDS.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\viewids.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdDBM.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\dbm.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdDBH.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\dbh.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' Modes 2 and 3 take the same path: both top workflow buttons are disabled and keep their
        ' done bitmaps, and the step buttons stay greyed from the earlier Grey01 call.
        If IdeasMode = 2 Then
            Call GreyCrea()
            Call GreyMain()
        ElseIf IdeasMode = 3 Then
            Call GreyCrea()
            Call GreyMain()
        ElseIf IdeasMode = 0 Then
            ' Creation mode shows creation.bmp on cmdInitialize and never disables it in this
            ' branch. The following Grey02 call disables every step button from 02 on.
            cmdInitialize.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\creation.bmp", "\", IO.Path.DirectorySeparatorChar))
            'Area boundaries, objects and facets and assignment of lake, pond(diffuser),
            'channel(culvert) and pervious facet and impervious
            Call Grey02()
            'Fill the image for the first button
            'Check if  any work has been done
            If AgeC = 0 Then
                ' With AgeC = 0 only button 01 is enabled, showing step01.bmp. If AgeC is neither
                ' 0 nor 1, button 01 keeps whatever state the designer gave it.
                cmdButton01.Enabled = True
                cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\step01.bmp", "\", IO.Path.DirectorySeparatorChar))
            ElseIf AgeC = 1 Then
                ' FreeFile returns an unused file number, so this read cannot collide with another
                ' open VB file handle.
                Stat% = FreeFile()
                ' rensaviaPath is joined with no separator here and in every bitmap path, so it must
                ' end with a backslash.
                BB$ = rensaviaPath & XX$ & "AERCZZ.TXT"
                ' The file must hold at least 23 lines, each an integer. LineInput throws
                ' EndOfStreamException if the file runs short, and CInt throws
                ' InvalidCastException on text such as an empty line; either one ends the load
                ' before FileClose is reached.
                FileOpen(Stat%, BB$, OpenMode.Input, OpenAccess.Read)
                B = ""
                ' Line N of the file goes into DButton(N); any lines after the 23rd are not read.
                For I% = 1 To 23
                    B = LineInput(Stat%)
                    DButton(I%) = CInt(B)
                Next
                ' Flag 1 is the only one with a 0 branch. A 0 calls step01, a 1 marks 01 done and
                ' calls step02, and any other value calls neither.
                If DButton(1) = 1 Then
                    Call done01()
                    Call step02()
                ElseIf DButton(1) = 0 Then
                    Call step01()
                End If
                ' From here each flag is tested on its own, without regard to the flag before it,
                ' and only the value 1 acts. Flag N marks the Nth step button done and calls the
                ' step after it, in the order 01-05, 11-15, 21-22, 31-35, 41-44, 51-52.
                If DButton(2) = 1 Then
                    Call done02()
                    Call step03()
                End If
                If DButton(3) = 1 Then
                    Call done03()
                    Call step04()
                End If
                If DButton(4) = 1 Then
                    Call done04()
                    Call step05()
                End If
                If DButton(5) = 1 Then
                    Call done05()
                    Call step11()
                End If
                If DButton(6) = 1 Then
                    Call done11()
                    Call step12()
                End If
                If DButton(7) = 1 Then
                    Call done12()
                    Call step13()
                End If
                If DButton(8) = 1 Then
                    Call done13()
                    Call step14()
                End If
                If DButton(9) = 1 Then
                    Call done14()
                    Call step15()
                End If
                ' Worked case: flag 10 maps to button 15, the tenth in that order. A 1 in it
                ' enables cmdButton15 with done15.bmp and then calls step21.
                If DButton(10) = 1 Then
                    Call done15()
                    Call step21()
                End If
                If DButton(11) = 1 Then
                    Call done21()
                    Call step22()
                End If
                If DButton(12) = 1 Then
                    Call done22()
                    Call step31()
                End If
                If DButton(13) = 1 Then
                    Call done31()
                    Call step32()
                End If
                If DButton(14) = 1 Then
                    Call done32()
                    Call step33()
                End If
                If DButton(15) = 1 Then
                    Call done33()
                    Call step34()
                End If
                If DButton(16) = 1 Then
                    Call done34()
                    Call step35()
                End If
                If DButton(17) = 1 Then
                    Call done35()
                    Call step41()
                End If
                If DButton(18) = 1 Then
                    Call done41()
                    Call step42()
                End If
                If DButton(19) = 1 Then
                    Call done42()
                    Call step43()
                End If
                If DButton(20) = 1 Then
                    Call done43()
                    Call step44()
                End If
                If DButton(21) = 1 Then
                    Call done44()
                    Call step51()
                End If
                If DButton(22) = 1 Then
                    Call done51()
                    Call step52()
                End If
                ' Flag 23 belongs to the last step, so it only marks button 52 done and calls no
                ' further step.
                If DButton(23) = 1 Then
                    Call done52()
                End If
                ' FileClose takes an array of file numbers; this one-element array closes just the
                ' handle opened above.
                Dim FileNumbera(0) As Integer
                FileNumbera(0) = Stat%
                FileClose(FileNumbera)
            End If

            ' After the flags, CMode is set and the demo, display, maintenance, database and view
            ' controls are disabled. MakeAESPRO and MakeAESBUT run on every creation load, whether
            ' or not a flag file was read.
            CMode = 1
            Call GreyDemo()
            Call GreyDisplay()
            Call GreyMain()
            Call GreyDBH()
            Call GreyDBM()
            Call GreyView()
            Call MakeAESPRO()
            Call MakeAESBUT()
        ElseIf IdeasMode = 1 Then
            ' Maintenance mode mirrors creation, using AgeM, step01a.bmp and the other flag file.
            ' cmdEnable gets maint.bmp and is not disabled in this branch. Grey01 has already
            ' disabled button 01 for this mode, so it stays disabled unless AgeM = 0 re-enables it
            ' just below.
            Call Grey02()
            cmdEnable.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\maint.bmp", "\", IO.Path.DirectorySeparatorChar))
            If AgeM = 0 Then
                cmdButton01.Enabled = True
                cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\step01a.bmp", "\", IO.Path.DirectorySeparatorChar))
            ElseIf AgeM = 1 Then
                ' This uses the same 23-line layout and step mapping as the creation file, read
                ' from NIAMZZ.TXT instead.
                Stat% = FreeFile()
                BB$ = rensaviaPath & XX$ & "NIAMZZ.TXT"
                FileOpen(Stat%, BB$, OpenMode.Input, OpenAccess.Read)
                BB = ""
                For I% = 1 To 23
                    BB = LineInput(Stat%)
                    DButton(I%) = CInt(BB)
                Next
                If DButton(1) = 1 Then
                    Call done01()
                    Call step02()
                ElseIf DButton(1) = 0 Then
                    Call step01()
                End If
                If DButton(2) = 1 Then
                    Call done02()
                    Call step03()
                End If
                If DButton(3) = 1 Then
                    Call done03()
                    Call step04()
                End If
                If DButton(4) = 1 Then
                    Call done04()
                    Call step05()
                End If
                If DButton(5) = 1 Then
                    Call done05()
                    Call step11()
                End If
                If DButton(6) = 1 Then
                    Call done11()
                    Call step12()
                End If
                If DButton(7) = 1 Then
                    Call done12()
                    Call step13()
                End If
                If DButton(8) = 1 Then
                    Call done13()
                    Call step14()
                End If
                If DButton(9) = 1 Then
                    Call done14()
                    Call step15()
                End If
                If DButton(10) = 1 Then
                    Call done15()
                    Call step21()
                End If
                If DButton(11) = 1 Then
                    Call done21()
                    Call step22()
                End If
                If DButton(12) = 1 Then
                    Call done22()
                    Call step31()
                End If
                If DButton(13) = 1 Then
                    Call done31()
                    Call step32()
                End If
                If DButton(14) = 1 Then
                    Call done32()
                    Call step33()
                End If
                If DButton(15) = 1 Then
                    Call done33()
                    Call step34()
                End If
                If DButton(16) = 1 Then
                    Call done34()
                    Call step35()
                End If
                If DButton(17) = 1 Then
                    Call done35()
                    Call step41()
                End If
                If DButton(18) = 1 Then
                    Call done41()
                    Call step42()
                End If
                If DButton(19) = 1 Then
                    Call done42()
                    Call step43()
                End If
                If DButton(20) = 1 Then
                    Call done43()
                    Call step44()
                End If
                If DButton(21) = 1 Then
                    Call done44()
                    Call step51()
                End If
                If DButton(22) = 1 Then
                    Call done51()
                    Call step52()
                End If
                If DButton(23) = 1 Then
                    Call done52()
                End If
                Dim FileNumbera(0) As Integer
                FileNumbera(0) = Stat%
                FileClose(FileNumbera)
            End If

            ' Unlike creation, this branch sets MMode after the greying calls, and it disables
            ' cmdInitialize through GreyCrea where creation disables cmdEnable through GreyMain.
            Call GreyDemo()
            Call GreyDisplay()
            Call GreyCrea()
            Call GreyDBM()
            Call GreyDBH()
            Call GreyView()
            MMode = 1
            Call MakeAESPRO()
            Call MakeAESBUT()
        ElseIf IdeasMode = 4 Then
            'run demo - design 1
            Call step01()
        ElseIf IdeasMode = 7 Then
            ' Mode 7 calls every step routine in workflow order and then disables the demo,
            ' creation, maintenance, help, database and view controls. Unlike modes 0 and 1, it
            ' reads no flag file and does not write AESBUT.TXT.
            Call step01()
            Call step02()
            Call step03()
            Call step04()
            Call step05()
            Call step11()
            Call step12()
            Call step13()
            Call step14()
            Call step15()
            Call step21()
            Call step22()
            Call step31()
            Call step32()
            Call step33()
            Call step34()
            Call step35()
            Call step41()
            Call step42()
            Call step43()
            Call step44()
            Call step51()
            Call step52()
            cmdDemo.Enabled = False
            cmdInitialize.Enabled = False
            ' cmdInitialize and cmdEnable receive the creation and maintenance bitmaps even though
            ' each is disabled on the line before.
            cmdInitialize.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\creation.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdEnable.Enabled = False
            cmdEnable.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\maint.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdHelp.Enabled = False
            cmdDBM.Enabled = False
            cmdDBH.Enabled = False
            cmdVIEWIDS.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Calling grey01 cascades through all 23 step buttons: each routine disables its own button,
    ''' loads a grey bitmap and calls the next one. VB name lookup ignores case, so Grey02 and
    ''' grey02 are the same routine.
    ''' </summary>
    Private Sub grey01()

        cmdButton01.Enabled = False
        cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey01.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey02()

    End Sub
    Private Sub grey02()

        cmdButton02.Enabled = False
        cmdButton02.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey02.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey03()

    End Sub
    Private Sub grey03()

        cmdButton03.Enabled = False
        cmdButton03.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey03.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey04()

    End Sub
    Private Sub grey04()

        cmdButton04.Enabled = False
        cmdButton04.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey05.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey05()

    End Sub
    Private Sub grey05()

        cmdButton05.Enabled = False
        cmdButton05.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey11.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey11()

    End Sub
    Private Sub grey11()

        cmdButton11.Enabled = False
        cmdButton11.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey12a.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey12()

    End Sub
    Private Sub grey12()

        cmdButton12.Enabled = False
        cmdButton12.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey12.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey13()

    End Sub
    Private Sub grey13()

        cmdButton13.Enabled = False
        cmdButton13.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey13.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey14()

    End Sub
    Private Sub grey14()

        cmdButton14.Enabled = False
        cmdButton14.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey14.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey15()

    End Sub
    Private Sub grey15()

        cmdButton15.Enabled = False
        cmdButton15.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey15.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey21()

    End Sub
    Private Sub grey21()

        cmdButton21.Enabled = False
        cmdButton21.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey21.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey22()

    End Sub
    Private Sub grey22()

        cmdButton22.Enabled = False
        cmdButton22.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey22.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey31()

    End Sub
    Private Sub grey31()

        cmdButton31.Enabled = False
        cmdButton31.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey31.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey32()

    End Sub
    Private Sub grey32()

        cmdButton32.Enabled = False
        cmdButton32.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey32.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey33()

    End Sub
    Private Sub grey33()

        cmdButton33.Enabled = False
        cmdButton33.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey33.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey34()

    End Sub
    Private Sub grey34()

        cmdButton34.Enabled = False
        cmdButton34.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey34.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey35()

    End Sub
    Private Sub grey35()

        cmdButton35.Enabled = False
        cmdButton35.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey35.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey41()

    End Sub
    Private Sub grey41()

        cmdButton41.Enabled = False
        cmdButton41.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey41.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey42()

    End Sub
    Private Sub grey42()

        cmdButton42.Enabled = False
        cmdButton42.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey42.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey43()

    End Sub
    Private Sub grey43()

        cmdButton43.Enabled = False
        cmdButton43.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey43.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey44()

    End Sub
    Private Sub grey44()

        cmdButton44.Enabled = False
        cmdButton44.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey44.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey51()

    End Sub
    Private Sub grey51()

        cmdButton51.Enabled = False
        cmdButton51.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey51.bmp", "\", IO.Path.DirectorySeparatorChar))
        Call Grey52()

    End Sub
    ''' <summary>
    ''' grey52 ends the chain and calls nothing further.
    ''' </summary>
    Private Sub grey52()

        cmdButton52.Enabled = False
        cmdButton52.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\grey52.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub
    Private Sub greybase()

    End Sub
    ''' <summary>
    ''' The creation, maintenance, database and demo greying routines disable their control but load
    ''' a done bitmap rather than a grey one; greyview is the one that loads a grey bitmap.
    ''' </summary>
    Private Sub greycrea()

        cmdInitialize.Enabled = False
        cmdInitialize.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donecrea.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub greydbh()

        cmdDBH.Enabled = False
        cmdDBH.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donedbh.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub greydbm()

        cmdDBM.Enabled = False
        cmdDBM.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donedbm.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub greydemo()

        cmdDemo.Enabled = False
        cmdDemo.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donedemo.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub greydiff()

    End Sub
    ''' <summary>
    ''' greyexit and greyhelp only disable their button and leave its current image in place.
    ''' </summary>
    Private Sub greyexit()

        cmdExit.Enabled = False

    End Sub
    Private Sub greyextra1()

    End Sub
    Private Sub greyextra2()

    End Sub
    Private Sub greyhelp()

        cmdHelp.Enabled = False

    End Sub
    Private Sub greymain()

        ' Startup already loads donemain.bmp into cmdEnable, so in modes 0, 2 and 3 calling this
        ' routine changes only the enabled state.
        cmdEnable.Enabled = False
        cmdEnable.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\donemain.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub greyscen()

    End Sub
    Private Sub greyview()

        cmdVIEWIDS.Enabled = False
        cmdVIEWIDS.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\greyview.bmp", "\", IO.Path.DirectorySeparatorChar))

    End Sub
    Private Sub Image1_Click()

        MsgBox("click!")
    End Sub

    ''' <summary>
    ''' Clicking lblName makes Text1 visible; nothing in this code hides it again.
    ''' </summary>
    Private Sub lblName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblName.Click
        Text1.Visible = True
    End Sub
    ''' <summary>
    ''' This recreates AESBUT.TXT under rensaviaPath, truncating any existing content. It writes 21
    ''' lines, whatever step flags InitMe read.
    ''' </summary>
    Private Sub MakeAESBUT()
        Dim I As Integer, X As String, Stat As Integer, K As Integer
        I = 0
        X = ""
        Stat = 0
        ' K is never changed after this reset, so each of the 21 lines written below holds the
        ' value 0.
        K = 0
        Stat = FreeFile()
        ' Unlike the flag files, this path has no XX$ part, so the file sits directly under
        ' rensaviaPath.
        X = rensaviaPath & "AESBUT.TXT"
        FileOpen(Stat, X, OpenMode.Output)
        For I = 1 To 21 Step 1
            PrintLine(Stat, K)
        Next
        Dim FileNumber2(0) As Integer
        FileNumber2(0) = Stat
        ' Closing the single handle flushes the 21 lines to disk before InitMe returns.
        FileClose(FileNumber2)
    End Sub
End Class
