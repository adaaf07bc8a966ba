Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Flood13a
Imports Xunit

' The subarea hydrograph step (kvar 1): FrmUH1 and each page it leads to, up to the FLD03 call and the report that
' FrmOutput shows. Demo mode throughout (every kautho is 0), so area, loss rate and low-loss fraction go out as 314 and
' 0.314 whatever was typed.
Public Class SubareaTests
    Implements IDisposable

    Private ReadOnly w As New WorkFolder()
    Private ReadOnly a As New Answerer()
    Private ReadOnly f As Global.Flood13a.My.MyProject.MyForms = Global.Flood13a.My.MyProject.Forms

    ' The state FrmFlood, FrmCont and FrmPro leave for the subarea step of a new model.
    Private Sub NewStep(county As Short, Optional days As Short = 1, Optional units As Short = 2, Optional method As Short = 1, Optional show As Boolean = True)
        For Each fi As FieldInfo In GetType(Module1).GetFields()
            If fi.FieldType Is GetType(Double) Then fi.SetValue(Nothing, 0.0#)
        Next
        Array.Clear(kautho, 0, kautho.Length)
        w.MakeDir("c:\rensavia2013\hydrosft\floodx")
        g_path = "c:\rensavia2013\hydrosft\floodx\"
        fldfile = w.Win("c:\rensavia2013\hydrosft\floodx\t.fld")
        ProcessValue = 1 : UnitsValue = units : kkuh = county : iday = days : jcom = 1 : isub = method
        zn1 = 10 : zn2 = 20 : kvar = 1
        If show Then f.FrmUH1.Show()
    End Sub

    ' Types each value into its box and leaves it (its Validating runs), skipping boxes the page does not show;
    ' False when a box refuses its value.
    Private Shared Function Put(boxes As TextBox(), ParamArray values As String()) As Boolean
        For i As Integer = 0 To boxes.Length - 1
            If Not boxes(i).Visible Then Continue For
            Dim e As New CancelEventArgs()
            boxes(i).Text = values(i)
            GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(boxes(i), {e})
            If e.Cancel Then Return False
        Next
        Return True
    End Function

    ' The record FrmOutput shows as the stand-in engine read it from fld03.xyz, by the names of FrmUH2a's fields.
    Private Function Record() As Dictionary(Of String, Double)
        Dim names As String() = ("zn1 zn2 kvar xktype xl xlca hh xn area vsl xkode1 bascon slp r5 r30 r1 r3 r6 r24 xksoil pv1 pf pm " &
            "pv2 time1 time2 fx5 fx30 fx1 fx3 fx6 fx24 daopt xna cn xkstorm slope fm vsl2 slp2 vsl3 slp3 vsl4 slp4 vsl5 slp5 " &
            "r2d r3d r4d r5d").Split(" "c)
        Dim v As MatchCollection = Regex.Matches(f.FrmOutput.Text1.Text, "^\s+\d+: (\S+)\s*$", RegexOptions.Multiline)
        Assert.Equal(names.Length, v.Count)
        Return names.Select(Function(n, i) New With {n, .x = Val(v(i).Groups(1).Value)}).ToDictionary(Function(p) p.n, Function(p) p.x)
    End Function

    Private Sub Main(stream As String, area As String, lag As String, interval As Integer, year As Integer)
        Assert.True(f.FrmUH2.Visible)
        Assert.True(Put({f.FrmUH2.Txtxna, f.FrmUH2.Txtarea, f.FrmUH2.Txtxlag, f.FrmUH2.Txtvsl, f.FrmUH2.Txtslp, f.FrmUH2.Txtbascon,
                         f.FrmUH2.Txtxkstorm, f.FrmUH2.Txttime1, f.FrmUH2.Txttime2}, stream, area, lag, "0.5", "0.6", "0.05", "1", "0", "24"))
        f.FrmUH2.Cboktype.SelectedIndex = interval
        f.FrmUH2.Cboyear.SelectedIndex = year
        f.FrmUH2.cmmContinue.PerformClick()
    End Sub

    <Fact>
    Public Sub LagFormulaSGraphMixFactorsAndRainfallGoThroughFrmUH1a()
        NewStep(4)
        f.FrmUH1.Optlag1.Checked = True : f.FrmUH1.Optsg6.Checked = True : f.FrmUH1.Optda2.Checked = True
        f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Dim p As FrmUH1a = f.FrmUH1a
        Assert.True(p.Visible And p.Frame1.Visible And p.Frame2.Visible And p.Frame3.Visible And p.Frame4.Visible)
        Assert.True(Put({p.Txtxl, p.Txtxlca, p.Txthh, p.Txtxn}, "5", "2", "1000", "0.05"))
        Assert.True(Put({p.Txtpv1, p.Txtpf, p.Txtpm, p.Txtpv2}, "0.5", "0.3", "0.2", "0"))
        Assert.True(Put({p.Txtfx5, p.Txtfx30, p.Txtfx1, p.Txtfx3, p.Txtfx6, p.Txtfx24}, "0.9", "0.92", "0.94", "0.96", "0.98", "1"))
        Assert.True(Put({p.Txtr5, p.Txtr30, p.Txtr1, p.Txtr3, p.Txtr6, p.Txtr24}, "0.3", "0.6", "0.9", "1.5", "2", "3.5"))
        p.cmmContinue.PerformClick()
        Main("2", "50", "", 0, 2)
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Contains("STAND-IN ENGINE", f.FrmOutput.Text1.Text)
        Assert.Equal({1, 5, 2, 1000, 0.05, 314, 0.314, 6, 0.05, 0.314}, {r("kvar"), r("xl"), r("xlca"), r("hh"), r("xn"), r("area"), r("vsl"), r("xkode1"), r("bascon"), r("slp")})
        Assert.Equal({0.5, 0.3, 0.2, 0, 0.9, 1, 0.3, 3.5}, {r("pv1"), r("pf"), r("pm"), r("pv2"), r("fx5"), r("fx24"), r("r5"), r("r24")})
        Assert.Equal({2, 2, 10, 1, 24}, {r("daopt"), r("xna"), r("cn"), r("xktype"), r("time2")})
        Assert.Empty(a.Messages)
    End Sub

    ' Kern: FrmUH2a's formulas make the design depths from the regional data; region 2 takes J24 in (0.043 per unit
    ' above 32), and the 100-year depths are the 100-year entries.
    <Fact>
    Public Sub KernRegionalDataGoThroughFrmUH1b()
        NewStep(1)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg1.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc2.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Dim p As FrmUH1b = f.FrmUH1b
        Assert.True(p.Visible And p.Frame1.Visible And Not p.Frame2.Visible)
        Assert.True(Put({p.Txtfx5, p.Txtfx30, p.Txtfx1, p.Txtfx3, p.Txtfx6, p.Txtfx24}, "2", "3", "4", "6", "2", "40"))
        p.cmmContinue.PerformClick()
        Main("1", "10", "0.5", 1, 5)
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal(0.391 + 1.224 * (0.107 + 0.315 * 2) * 4 / 2 + 0.043 * 8, r("r1"), 3)
        Assert.Equal(6.0, r("r24"), 6)
        Assert.Equal({-0.314, 1.2, 0, 0, 100}, {r("xl"), r("daopt"), r("fx5"), r("fx24"), r("cn")})
        Assert.Empty(a.Messages)
    End Sub

    <Fact>
    Public Sub SanJoaquinMeanAnnualPrecipitationGoesThroughFrmUH1b()
        NewStep(6)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg2.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc2.Checked = True : f.FrmUH1.Optksoil2.Checked = True : f.FrmUH1.Optitm1.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Assert.True(f.FrmUH1b.Frame2.Visible And Not f.FrmUH1b.Frame1.Visible)
        Assert.True(Put({f.FrmUH1b.Txtslope}, "10"))
        f.FrmUH1b.cmmContinue.PerformClick()
        Assert.False(f.FrmUH2.Txttime1.Visible)
        Main("3", "10", "0.5", 0, 2)
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal(1.975, r("r24"), 3)
        Assert.Equal({10, 1, 0, 0}, {r("slope"), r("xksoil"), r("time1"), r("time2")})
    End Sub

    ' kkuh 3: FrmUH1 makes the precipitation county data (xoc 2); FrmUH1c takes the depths, and the factors for daopt 2.
    <Fact>
    Public Sub RainfallAndFactorsOfKkuh3GoThroughFrmUH1c()
        NewStep(3)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg1.Checked = True : f.FrmUH1.Optda2.Checked = True
        f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Dim p As FrmUH1c = f.FrmUH1c
        Assert.True(p.Visible And p.Frame2.Visible)
        Assert.True(Put({p.Txtr5, p.Txtr30, p.Txtr1, p.Txtr3, p.Txtr6, p.Txtr24}, "0.2", "0.5", "0.7", "1.2", "1.6", "2.8"))
        Assert.True(Put({p.Txtfx5, p.Txtfx30, p.Txtfx1, p.Txtfx3, p.Txtfx6, p.Txtfx24}, "0.8", "0.85", "0.9", "0.95", "0.97", "0.99"))
        p.cmmContinue.PerformClick()
        Main("4", "10", "0.7", 0, 0)
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal({0.2, 0.7, 2.8, 0.8, 0.99, 2, 4}, {r("r5"), r("r1"), r("r24"), r("fx5"), r("fx24"), r("daopt"), r("xna")})
        Assert.False(Application.OpenForms.OfType(Of FrmUH1c)().Any())
        Assert.Empty(a.Messages)
    End Sub

    ' Orange County (kkuh 2) with county precipitation goes straight to FrmUH2; the depths come from FrmUH2a's table
    ' for the return period, times 25.4 in metric units.
    <Fact>
    Public Sub OrangeCountyGoesStraightToFrmUH2()
        NewStep(2, units:=1)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg3.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc2.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Assert.False(f.FrmUH1a.Visible Or f.FrmUH1b.Visible Or f.FrmUH1c.Visible)
        Main("5", "2", "0.4", 5, 0)
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal(2.05 * 25.4, r("r24"), 6)
        Assert.Equal(0.19 * 25.4, r("r5"), 6)
        Assert.Equal({1.2, 2, 5, 6}, {r("daopt"), r("cn"), r("xna"), r("xktype")})
    End Sub

    ' A two-day storm: FrmUH2 opens FrmUH2a, whose OK writes the record with the day-2 values.
    <Fact>
    Public Sub MultiDayStormGoesOnToFrmUH2a()
        NewStep(12, days:=2)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg1.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc2.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Main("1", "20", "0.6", 0, 0)
        Assert.True(f.FrmUH2a.Visible)
        Assert.False(Application.OpenForms.OfType(Of FrmOutput)().Any())
        Assert.True(Put({f.FrmUH2a.Txtvsl2, f.FrmUH2a.Txtslp2}, "0.3", "0.4"))
        f.FrmUH2a.cmmContinue.PerformClick()
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal({0.3, 0.4, 2.76, 0.314}, {r("vsl2"), r("slp2"), r("r2d"), r("vsl")})
        Assert.Empty(a.Messages)
    End Sub

    ' In metric units the depths a user types are millimetres already: the record keeps them as typed.
    <Fact>
    Public Sub MetricDepthsOfUserDataAreKept()
        NewStep(11, days:=2, units:=1)
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg1.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc1.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Assert.True(Put({f.FrmUH1a.Txtr5, f.FrmUH1a.Txtr30, f.FrmUH1a.Txtr1, f.FrmUH1a.Txtr3, f.FrmUH1a.Txtr6, f.FrmUH1a.Txtr24}, "8", "15", "23", "38", "50", "90"))
        f.FrmUH1a.cmmContinue.PerformClick()
        Main("1", "20", "0.6", 0, 0)
        Assert.True(Put({f.FrmUH2a.Txtvsl2, f.FrmUH2a.Txtslp2, f.FrmUH2a.Txtr2d}, "8", "0.4", "120"))
        f.FrmUH2a.cmmContinue.PerformClick()
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal({8, 90, 120}, {r("r5"), r("r24"), r("r2d")})
        Assert.Empty(a.Messages)
    End Sub

    ' Small Area Unit Hydrograph Method (isub 2): FrmUH1 asks only for the precipitation model; Frmsauh writes the
    ' record, the time of concentration in the lag slot and the precipitation choice in the S-graph slot.
    <Fact>
    Public Sub SmallAreaMethodGoesThroughFrmsauh()
        NewStep(12, method:=2)
        f.FrmUH1.Optxoc1.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Dim p As Frmsauh = f.Frmsauh
        Assert.True(p.Visible And p.Txtr24.Visible And Not p.Cboyear.Visible)
        Assert.True(Put({p.Txtxna, p.Txtarea, p.Txtxl, p.Txtvsl, p.Txtslp, p.Txttime1, p.Txttime2}, "3", "5", "15", "0.5", "0.5", "0", "10"))
        Assert.True(Put({p.Txtr5, p.Txtr30, p.Txtr1, p.Txtr3, p.Txtr6, p.Txtr24}, "0.3", "0.6", "0.9", "1.5", "2", "3.5"))
        p.cmmContinue.PerformClick()
        Dim r As Dictionary(Of String, Double) = Record()
        Assert.Equal({15, 1, 0, 3, 0.9, 3.5, 10}, {r("xl"), r("xkode1"), r("daopt"), r("xna"), r("r1"), r("r24"), r("time2")})
        Assert.Empty(a.Messages)
    End Sub

    ' A subarea link made from FrmPro and accepted into a model, then changed in the link editor: Frmchange reads the
    ' link back (FLD03 37), FrmUH1 and the pages come prefilled, and OK rewrites the link (fld03.zzz, FLD03 36).
    <Fact>
    Public Sub ChangedSubareaLinkComesBackPrefilledAndIsRewritten()
        NewStep(11, show:=False)
        NewModel(w)
        Choose(f.FrmPro.opt1, "0", "1")
        f.FrmUH1.Optlag2.Checked = True : f.FrmUH1.Optsg1.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc1.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Assert.True(Put({f.FrmUH1a.Txtr5, f.FrmUH1a.Txtr30, f.FrmUH1a.Txtr1, f.FrmUH1a.Txtr3, f.FrmUH1a.Txtr6, f.FrmUH1a.Txtr24}, "0.3", "0.6", "0.9", "1.5", "2", "3.5"))
        f.FrmUH1a.cmmContinue.PerformClick()
        Main("2", "50", "0.5", 0, 2)
        Accept()
        ProcessValue = 3 : kedit = 3 : ksum = 1
        f.Frmchange.Show()
        f.Frmchange.cmmContinue.PerformClick()
        Assert.True(f.FrmUH1.Optlag2.Checked And f.FrmUH1.Optxoc1.Checked)
        f.FrmUH1.CmmJcNext.PerformClick()
        Assert.Equal("3.5", f.FrmUH1a.Txtr24.Text)
        f.FrmUH1a.cmmContinue.PerformClick()
        Assert.Equal({"2", "0.05", "2"}, {f.FrmUH2.Txtxna.Text, f.FrmUH2.Txtbascon.Text, CStr(f.FrmUH2.Cboyear.SelectedIndex)})
        Assert.True(Put({f.FrmUH2.Txtbascon}, "0.07"))
        f.FrmUH2.cmmContinue.PerformClick()
        Assert.Equal(1, f.frmeditorw.List1.Items.Count)
        Assert.Contains(vbLf & "0.07" & vbLf, File.ReadAllText(fldfile).Replace(vbCr, ""))
        Assert.Empty(a.Messages)
    End Sub

    ' The checks the pages rest on: a value out of range stays refused with its range; OK refuses what is missing.
    <Fact>
    Public Sub PagesRefuseMissingAndOutOfRangeValues()
        NewStep(2)
        f.FrmUH1.Optlag1.Checked = True : f.FrmUH1.Optsg6.Checked = True : f.FrmUH1.Optda1.Checked = True
        f.FrmUH1.Optxoc2.Checked = True : f.FrmUH1.Optksoil1.Checked = True : f.FrmUH1.Optitm2.Checked = True
        f.FrmUH1.CmmJcNext.PerformClick()
        Dim p As FrmUH1a = f.FrmUH1a
        Assert.False(Put({p.Txtxl, p.Txtxlca}, "5", "6"))
        Assert.Equal("Please enter length to centroid in range [0.01 to 5]", a.Last)
        Assert.True(Put({p.Txtxlca, p.Txthh, p.Txtxn, p.Txtpv1, p.Txtpf}, "2", "100", "0.05", "0.5", "0.3"))
        p.cmmContinue.PerformClick()
        Assert.Equal("Warning: S-graph Fractions must total 1.0", a.Last)
        Assert.True(p.Visible)
        Assert.True(Put({p.Txtpm}, "0.2"))
        p.cmmContinue.PerformClick()
        Assert.False(Put({f.FrmUH2.Txtxna}, "7"))
        Assert.Equal("Please enter stream number in range [1 to 5]", a.Last)
        f.FrmUH2.cmmContinue.PerformClick()
        Assert.Equal("Warning: Stream Number is not entered", a.Last)
        Assert.True(f.FrmUH2.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a default instance to Nothing disposes it, so the next test loads fresh pages.
        f.FrmUH1 = Nothing : f.FrmUH1a = Nothing : f.FrmUH1b = Nothing : f.FrmUH1c = Nothing : f.FrmUH2 = Nothing
        f.FrmUH2a = Nothing : f.Frmsauh = Nothing : f.FrmOutput = Nothing : f.FrmFlood = Nothing
        f.FrmCont = Nothing : f.FrmPro = Nothing : f.Frmchange = Nothing : f.frmeditorw = Nothing
        a.Dispose()
        w.Dispose()
    End Sub
End Class
