Option Strict Off
Option Explicit On
''' <summary>
''' Layout of the pages of ten sub-area rows (FrmLoss2-6): the boxes A | Ap | Cn | Fp of each row, their column
''' labels, the curve-number table and the buttons, every one a direct child of the form under the name the code
''' looks up, in the tab order of the Enter chain. The routing pages use the same boxes for their tables. A box
''' TextLossA/Ap/Cn/Fp n stands for LossArea/LossAp/LossAmc/LossFp(n).
''' </summary>
Module LossPage

    Friend Function Lay(ByVal f As Form, ByVal name As String, ByVal c As Control) As Control
        c.Name = name
        c.TabIndex = f.Controls.Count
        If TypeOf c Is TextBox AndAlso Not CType(c, TextBox).Multiline Then c.Size = New Size(81, 25) : CType(c, TextBox).TextAlign = HorizontalAlignment.Right
        If TypeOf c Is Button Then c.Size = New Size(105, 33) : c.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        f.Controls.Add(c)
        If name <> "" AndAlso f.GetType().GetMember(name).Length > 0 Then CallByName(f, name, CallType.Set, c)
        Lay = c
    End Function

    Friend Sub LayDemo(ByVal f As Form)
        Lay(f, "LableDemo", New Label With {.Text = "DEMO", .Font = New Font("Arial", 18.0!, FontStyle.Bold), .ForeColor = Color.Red, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleCenter, .Location = New Point(860, 8), .Size = New Size(113, 33), .Visible = False})
    End Sub

    ' Back to Main and Exit Program leave without validating, so a rejected box does not trap the user.
    Friend Sub LayButtons(ByVal f As Form, ByVal x As Integer, ByVal y As Integer, ByVal ParamArray names() As String)
        Dim i As Integer
        For i = 0 To UBound(names) Step 2
            Lay(f, names(i), New Button With {.Text = names(i + 1), .Location = New Point(x + 120 * (i \ 2), y), .CausesValidation = names(i + 1) <> "Back to Main" And names(i + 1) <> "Exit Program"})
        Next i
    End Sub

    Friend Sub LayLossPage(ByVal f As Form, ByVal first As Short, ByVal calc As String, ByVal nextPage As Boolean)
        Dim cols() As String = {"A", "Ap", "Cn", "Fp"}
        Dim heads() As String = {"lblLossArea", "lblLossAp", "lblLossCn", "lblLossFp"}
        Dim texts() As String = {"Area (Acre)", "Impervious Area (%)", "Curve Number", "Pervious Loss Rate (in/hr)"}
        Dim r, c As Short
        f.SuspendLayout()
        f.Font = New Font("Arial", 8.0!)
        f.ClientSize = New Size(994, 691)
        f.StartPosition = FormStartPosition.CenterScreen
        f.Text = "Loss Rate Estimation"
        CallByName(f, "ToolTip1", CallType.Set, New ToolTip())
        Lay(f, "LabelUserInput", New Label With {.Text = "User Input: Sub-Areas " & first & " to " & first + 9, .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
        LayDemo(f)
        For c = 0 To 3
            Lay(f, heads(c), New Label With {.Text = texts(c), .TextAlign = ContentAlignment.BottomCenter, .Location = New Point(70 + 110 * c, 56), .Size = New Size(105, 40)})
        Next c
        For r = 0 To 9
            Lay(f, "", New Label With {.Text = CStr(first + r), .TextAlign = ContentAlignment.MiddleRight, .Location = New Point(20, 104 + 32 * r), .Size = New Size(40, 25)})
            For c = 0 To 3
                Lay(f, "TextLoss" & cols(c) & (first + r), New TextBox With {.Location = New Point(82 + 110 * c, 104 + 32 * r)})
            Next c
        Next r
        Lay(f, "lblLossCNData", New Label With {.Text = "Curve Numbers", .Location = New Point(540, 56), .Size = New Size(400, 40), .TextAlign = ContentAlignment.BottomLeft})
        Lay(f, "TextLossCN", New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .TabStop = False, .Font = New Font("Courier New", 8.25!), .Location = New Point(540, 104), .Size = New Size(420, 313)})
        If nextPage Then LayButtons(f, 82, 460, "cmdLossNext", "Next Page")
        LayButtons(f, 82, 510, "BackaPageSt", "Previous Page", calc, "Calculate", "BacktoMainSt", "Back to Main", "End_Renamed", "Exit Program")
        f.ResumeLayout(False)
    End Sub

    ''' <summary>The array slot a box TextLossA/Ap/Cn/Fp n stands for; Nothing for any other control.</summary>
    Friend Function Slot(ByVal name As String, ByRef n As Short) As Double()
        Dim col As String
        Slot = Nothing
        If Not name.StartsWith("TextLoss") Or name = "TextLossCN" Then Exit Function
        col = name.Substring(8).TrimEnd("0123456789".ToCharArray())
        n = CShort(name.Substring(8 + col.Length))
        Select Case col
            Case "A" : Slot = LossArea
            Case "Ap" : Slot = LossAp
            Case "Cn" : Slot = LossAmc
            Case "Fp" : Slot = LossFp
        End Select
    End Function

    ''' <summary>Fills a page's boxes from the arrays (Edit): the sub-area rows that have an area, or every box of a routing page.</summary>
    Friend Sub FillBoxes(ByVal f As Form)
        Dim n As Short
        Dim a() As Double
        For Each c As Control In f.Controls
            a = Slot(c.Name, n)
            If Not a Is Nothing Then
                If LossArea(n) > 0 Or Kvar >= 3 Then c.Text = CStr(a(n))
            End If
        Next c
    End Sub

    ''' <summary>
    ''' An entry box of the first pages and the routing pages, with its caption and allowable range (label names as the
    ''' code looks them up, "" for none): it checks its range on leaving and on Enter, which also moves on.
    ''' </summary>
    Friend Function LayEntry(ByVal f As Form, ByVal name As String, ByVal caption As String, ByVal lo As Double, ByVal hi As Double, ByVal x As Integer, ByVal y As Integer, Optional ByVal captionName As String = "", Optional ByVal rangeName As String = "") As TextBox
        If caption <> "" Then Lay(f, captionName, New Label With {.Text = caption, .Location = New Point(x - 400, y + 4), .Size = New Size(390, 20), .TextAlign = ContentAlignment.TopRight})
        LayEntry = Lay(f, name, New TextBox With {.Location = New Point(x, y), .Tag = New Double() {lo, hi}})
        If rangeName <> "" Then Lay(f, rangeName, New Label With {.Text = ":ALLOWABLE VALUES ARE [" & lo & "] TO [" & hi & "]", .Location = New Point(x + 90, y + 4), .Size = New Size(300, 20)})
        AddHandler LayEntry.Validating, AddressOf Entry_Validating
        AddHandler LayEntry.KeyPress, AddressOf Entry_KeyPress
    End Function

    Friend Function InRange(ByVal t As TextBox) As Boolean
        Dim r() As Double = t.Tag
        InRange = IsNumeric(t.Text)
        If InRange Then InRange = CDbl(t.Text) >= r(0) And CDbl(t.Text) <= r(1)
        If Not InRange Then
            Beep()
            MsgBox("Please enter a number in range [" & r(0) & " to " & r(1) & "]", MsgBoxStyle.Exclamation)
        End If
    End Function

    Private Sub Entry_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        eventArgs.Cancel = Not InRange(eventSender)
    End Sub

    Private Sub Entry_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        If eventArgs.KeyChar = Chr(13) AndAlso InRange(eventSender) Then
            eventSender.Parent.SelectNextControl(eventSender, True, True, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Checks every entry box of a page in tab order (the first one out of range keeps the focus), then stores the
    ''' TextLoss boxes in their array slots. Returns False when one is out of range.
    ''' </summary>
    Friend Function StoreBoxes(ByVal f As Form) As Boolean
        Dim n As Short
        Dim a() As Double
        Dim c As Control = f.GetNextControl(Nothing, True)
        While Not c Is Nothing
            If TypeOf c.Tag Is Double() Then
                If Not InRange(c) Then c.Focus() : Exit Function
                a = Slot(c.Name, n)
                If Not a Is Nothing Then a(n) = CDbl(c.Text)
            End If
            c = f.GetNextControl(c, True)
        End While
        StoreBoxes = True
    End Function

    ''' <summary>Writes path\ch1.zzz for CH102: 209 lines, as the Calculate of every page writes it.</summary>
    Friend Sub WriteCh1Zzz()
        Dim I As Short
        Dim fnum As Short = FreeFile()
        FileOpen(fnum, path & "\ch1.zzz", OpenMode.Output)
        PrintLine(fnum, Kauth)
        PrintLine(fnum, Koption)
        PrintLine(fnum, ProcessValue)
        PrintLine(fnum, UnitsValue)
        PrintLine(fnum, Kvar)
        PrintLine(fnum, D24)
        PrintLine(fnum, Amc)
        PrintLine(fnum, OptFp)
        For I = 1 To 50
            PrintLine(fnum, LossArea(I))
            PrintLine(fnum, LossAp(I))
            PrintLine(fnum, LossAmc(I))
            PrintLine(fnum, LossFp(I))
        Next I
        PrintLine(fnum, Kbanout)
        FileClose(fnum)
    End Sub

    ''' <summary>A routing table: rows of boxes TextLoss{cols} n from row first on, each column with its range.</summary>
    Friend Sub LayGrid(ByVal f As Form, ByVal cols() As String, ByVal first As Short, ByVal rows As Short, ByVal x As Integer, ByVal y As Integer, ByVal lo() As Double, ByVal hi() As Double)
        Dim r, c As Short
        For r = 0 To rows - 1
            For c = 0 To UBound(cols)
                LayEntry(f, "TextLoss" & cols(c) & (first + r), "", lo(c), hi(c), x + 110 * c, y + 32 * r)
            Next c
        Next r
    End Sub

    ''' <summary>
    ''' Calculate of a routing page: checks and stores its boxes, writes ch1.zzz, CH102(1, routing choice) and shows
    ''' the result in FrmOutput, as the other calculations do.
    ''' </summary>
    Friend Sub CalculateRoute(ByVal f As Form, ByVal choice As Short)
        Dim I As Short = 1
        If Not StoreBoxes(f) Then Exit Sub
        WriteCh1Zzz()
        CH102(I, choice)
        f.Hide()
        FrmOutput.Show(f)
    End Sub

End Module
