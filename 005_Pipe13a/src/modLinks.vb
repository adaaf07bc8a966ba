Option Strict Off
Option Explicit On
''' <summary>
''' Shared by the process-link forms (Frmfrloss, Frmmhncb, Frmbend, Frmenlarg, Frmangle, Frmreduct), FrmCont, Frmglb
''' and Frmgvf: the range check a box runs when it is left and on Enter, the unit labels, and the work files their
''' buttons write, in the layouts of Frmjunct and Frmtrans.
''' </summary>
Module modLinks

    ''' <summary>
    ''' True when the text is a number from lo to hi (above lo when above is set); otherwise Beep and the message.
    ''' </summary>
    Function InRange(ByVal s As String, ByVal lo As Double, ByVal hi As Double, ByVal what As String, Optional ByVal above As Boolean = False) As Boolean
        If IsNumeric(s) Then InRange = CDbl(s) <= hi And (CDbl(s) > lo Or (CDbl(s) = lo And Not above))
        If Not InRange Then
            Beep()
            MsgBox("Please enter " & what & " between [" & lo & " to " & hi & "]", MsgBoxStyle.Exclamation)
        End If
    End Function

    ' Flow and diameter limits: 100000 cfs and 3 to 240 inches, or 3000 cu m/s and 75 to 6000 mm when UnitsValue = 1.
    Function QMax() As Double
        QMax = IIf(UnitsValue = 1, 3000, 100000)
    End Function
    Function DMin() As Double
        DMin = IIf(UnitsValue = 1, 75, 3)
    End Function
    Function DMax() As Double
        DMax = IIf(UnitsValue = 1, 6000, 240)
    End Function

    ' The labels are drawn in English units; metric runs get them in metric units.
    Sub UnitLabels(ByVal f As Form)
        If UnitsValue <> 1 Then Exit Sub
        For Each c As Control In f.Controls
            c.Text = Replace(Replace(Replace(c.Text, "(cfs)", "(cu m/s)"), "(inches)", "(mm)"), "(feet)", "(m)")
            c.Text = Replace(Replace(c.Text, "[3] TO [240]", "[75] TO [6000]"), "[0] TO [100000]", "[0] TO [3000]")
        Next
    End Sub

    ' Flow and downstream diameter: entered in the link editor (kko 31), otherwise carried from the link below, read-only in red.
    Sub CarryOrEdit(ByVal tq As TextBox, ByVal td As TextBox, ByVal cancel As Button)
        For Each t As TextBox In New TextBox() {tq, td}
            t.ReadOnly = kko <> 31
            t.TabStop = kko = 31
            t.ForeColor = IIf(kko = 31, Color.Black, Color.Red)
        Next
        cancel.Visible = kko <> 31
        If kko <> 31 Then tq.Text = CStr(q) : td.Text = CStr(diam)
    End Sub

    ' Writes the values one a line to g_path & name.
    Sub WriteWork(ByVal name As String, ByVal ParamArray values() As Object)
        Dim fnum As Short = FreeFile()
        FileOpen(fnum, g_path & name, OpenMode.Output)
        For Each v As Object In values
            PrintLine(fnum, v)
        Next
        FileClose(fnum)
    End Sub

    ''' <summary>
    ''' Process Data of a link form. In the link editor (kko 31): pipe.zzz = kedit, ksum, zn1, zn2, Kvar, elev, fields,
    ''' pipe03(36), then the editor. Otherwise pipe.xyz = pipefile, UnitsValue, Kvar, zn1, zn2, Kvar, elev, fields, hgl,
    ''' egl, test, jopt, pipe03(10), then the results.
    ''' </summary>
    Sub ProcessLink(ByVal f As Form, ByVal ParamArray fields() As Object)
        Dim ktype, kk As Short
        Dim v As New List(Of Object)
        f.Hide()
        f.Close()
        If kko = 31 Then
            v.AddRange(New Object() {kedit, ksum, zn1, zn2, Kvar, elev})
            v.AddRange(fields)
            WriteWork("pipe.zzz", v.ToArray())
            ktype = 36
            pipe03(ktype, kk)
            frmeditorw.Show()
        Else
            v.AddRange(New Object() {pipefile, UnitsValue, Kvar, zn1, zn2, Kvar, elev})
            v.AddRange(fields)
            v.AddRange(New Object() {hgl, egl, test, jopt})
            WriteWork("pipe.xyz", v.ToArray())
            ktype = 10
            pipe03(ktype, kk)
            FrmOutput.Show()
        End If
    End Sub

    ' Exit Program: pipe.xyz and 1234.tmp are created, so Kill finds them, and deleted; then the program ends.
    Sub ExitProgram()
        WriteWork("pipe.xyz")
        Kill(g_path & "pipe.xyz")
        WriteWork("1234.tmp")
        Kill(g_path & "1234.tmp")
        End
    End Sub

End Module
