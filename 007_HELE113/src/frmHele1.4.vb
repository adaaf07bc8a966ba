' Sets up and drives the channel-flow data entry on this form. At load it reads a 30-line settings
' file, in a fixed order, into shared variables, deletes the file, and may pre-fill the channel
' text boxes. It then stacks eight data-entry frames at one spot and hides them all. Each button
' on fraUnknown hides that frame, shows fraChannelFlow, sets Kvar to a code from 1 to 5, and calls
' MakeChannelFlowVisible to reset every row. It then hides the rows that the chosen unknown and
' ProcessValue leave out. The back buttons hide the channel frame and set g_bCancel, which Load
' cleared.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

	''' <summary>
	''' When Kbanout is 1 the program keeps running and FrmSavenPrint takes over; any other value
	''' disposes this form and ends the process at once.
	''' </summary>
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		If Kbanout = 1 Then
			FrmSavenPrint.Show()
		Else
			Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
			End
		End If
	End Sub
	
	
	''' <summary>
	''' Only hides the frame; Kvar and the channel rows stay as they were.
	''' </summary>
	Private Sub cmdUnkB2M_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkB2M.Click
		fraUnknown.Visible = False
	End Sub
	
	''' <summary>
	''' Choosing base as the unknown sets Kvar to 3 and hides the base row, since it is what will be
	''' solved for.
	''' </summary>
	Private Sub cmdUnkBase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkBase.Click
		fraUnknown.Visible = False
		fraChannelFlow.Visible = "True"
		Kvar = 3
		' Called before the hides below because it turns every row back on, undoing whatever an
		' earlier choice had hidden.
		MakeChannelFlowVisible()
		' With Option Strict Off, the strings "True" and "False" are converted to Boolean when
		' assigned to Visible.
		fraChannelFlowTextChannelBase.Visible = "False"
		fraChannelFlowLabelChannelBase.Visible = "False"
		fraChannelFlowLabel1.Visible = "False"
		' When ProcessValue is 1 the two Z rows are hidden as well; the base row is already off
		' here, so no ProcessValue 3 check is made.
		If ProcessValue = 1 Then
			fraChannelFlowTextChannelZ1.Visible = "False"
			fraChannelFlowLabelChannelZ1.Visible = "False"
			fraChannelFlowLabel2.Visible = "False"
			fraChannelFlowTextChannelZ2.Visible = "False"
			fraChannelFlowLabelChannelZ2.Visible = "False"
			fraChannelFlowLabel4.Visible = "False"
		End If
		' Any nonzero Kauth shows the demo label; the same check ends every cmdUnk handler.
		If Kauth <> 0 Then fraChannelFlowLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' Kvar 5 hides both Z rows in every case, not just for one ProcessValue; the base row also
	''' goes when ProcessValue is 3.
	''' </summary>
	Private Sub cmdUnkCSS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkCSS.Click
		fraUnknown.Visible = False
		fraChannelFlow.Visible = "True"
		Kvar = 5
		MakeChannelFlowVisible()
		fraChannelFlowTextChannelZ1.Visible = "False"
		fraChannelFlowLabelChannelZ1.Visible = "False"
		fraChannelFlowLabel2.Visible = "False"
		fraChannelFlowTextChannelZ2.Visible = "False"
		fraChannelFlowLabelChannelZ2.Visible = "False"
		fraChannelFlowLabel4.Visible = "False"
		If ProcessValue = 3 Then
			fraChannelFlowTextChannelBase.Visible = "False"
			fraChannelFlowLabelChannelBase.Visible = "False"
			fraChannelFlowLabel1.Visible = "False"
		End If
		If Kauth <> 0 Then fraChannelFlowLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' Kvar 1 hides the depth row. Like the flow and slope handlers, it also hides the Z rows for
	''' ProcessValue 1 and the base row for ProcessValue 3.
	''' </summary>
	Private Sub cmdUnkDepth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkDepth.Click
		fraUnknown.Visible = False
		fraChannelFlow.Visible = "True"
		Kvar = 1
		MakeChannelFlowVisible()
		fraChannelFlowLabelChannelDepth.Visible = "False"
		fraChannelFlowLabel3.Visible = "False"
		fraChannelFlowTextChannelDepth.Visible = "False"
		If ProcessValue = 1 Then
			fraChannelFlowTextChannelZ1.Visible = "False"
			fraChannelFlowLabelChannelZ1.Visible = "False"
			fraChannelFlowLabel2.Visible = "False"
			fraChannelFlowTextChannelZ2.Visible = "False"
			fraChannelFlowLabelChannelZ2.Visible = "False"
			fraChannelFlowLabel4.Visible = "False"
		End If
		If ProcessValue = 3 Then
			fraChannelFlowTextChannelBase.Visible = "False"
			fraChannelFlowLabelChannelBase.Visible = "False"
			fraChannelFlowLabel1.Visible = "False"
		End If
		If Kauth <> 0 Then fraChannelFlowLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' Kvar 2 hides the Q row (text box, name label and Label8), so flow is left to be found.
	''' </summary>
	Private Sub cmdUnkFlow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkFlow.Click
		fraUnknown.Visible = False
		fraChannelFlow.Visible = "True"
		Kvar = 2
		MakeChannelFlowVisible()
		fraChannelFlowTextChannelQ.Visible = "False"
		fraChannelFlowLabelChannelQ.Visible = "False"
		fraChannelFlowLabel8.Visible = "False"
		If ProcessValue = 1 Then
			fraChannelFlowTextChannelZ1.Visible = "False"
			fraChannelFlowLabelChannelZ1.Visible = "False"
			fraChannelFlowLabel2.Visible = "False"
			fraChannelFlowTextChannelZ2.Visible = "False"
			fraChannelFlowLabelChannelZ2.Visible = "False"
			fraChannelFlowLabel4.Visible = "False"
		End If
		If ProcessValue = 3 Then
			fraChannelFlowTextChannelBase.Visible = "False"
			fraChannelFlowLabelChannelBase.Visible = "False"
			fraChannelFlowLabel1.Visible = "False"
		End If
		If Kauth <> 0 Then fraChannelFlowLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' Kvar is set after MakeChannelFlowVisible here, which does no harm since that routine reads
	''' only UnitsValue.
	''' </summary>
	Private Sub cmdUnkSlope_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnkSlope.Click
		fraUnknown.Visible = False
		fraChannelFlow.Visible = "True"
		MakeChannelFlowVisible()
		Kvar = 4
		' The three slope controls are hidden, so the slope row is not entered.
		fraChannelFlowTextChannelSlope.Visible = "False"
		fraChannelFlowLabelChannelSlope.Visible = "False"
		fraChannelFlowLabel5.Visible = "False"
		If ProcessValue = 1 Then
			fraChannelFlowTextChannelZ1.Visible = "False"
			fraChannelFlowLabelChannelZ1.Visible = "False"
			fraChannelFlowLabel2.Visible = "False"
			fraChannelFlowTextChannelZ2.Visible = "False"
			fraChannelFlowLabelChannelZ2.Visible = "False"
			fraChannelFlowLabel4.Visible = "False"
		End If
		If ProcessValue = 3 Then
			fraChannelFlowTextChannelBase.Visible = "False"
			fraChannelFlowLabelChannelBase.Visible = "False"
			fraChannelFlowLabel1.Visible = "False"
		End If
		If Kauth <> 0 Then fraChannelFlowLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' Startup order: reset g_bCancel, record the current directory in fname, load and delete the
	''' settings file, fill boxes, then lay out the frames before the form is shown.
	''' </summary>
	Private Sub FrmHele1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim filename As Short, Path As String


        FindWordPad()   '4.5.0 modWordpath.bas
        CheckAesbuttonGraphic() '4.4.3
        Me.Text = "Brightwater Labs - Hydraulic ELEments I - 2013"            'version - date
        StatusBar1.Items.Item(0).Text = "no units selected"
        g_bCancel = False   'module1
        fname = CurDir()
        Dim junk As Short = 0
        Dim junk2 As Short
        HELE102(junk, junk2) '2015-10-16
        ' FreeFile gives the next unused file number, which the open and close below share.
        fnum = FreeFile()
        Path = g_strHele1Path & "HELE1.ZZZ" '2013.02.20
        filename = FileExists2(Path) '2013.02.20    '4.5.0 modWordpath.bas
        ' A result below 1 from FileExists2 is treated as a missing file: the user gets a message
        ' and the program ends before any file read is tried.
        If filename < 1 Then
            'hele1.zzz does not exist.  Exit.
            MsgBox("Warning: problem reading hele1.zzz file.  Please contact Brightwater Labs.")
            End
        End If
        ' Each line is read by position, so the writer of HELE1.ZZZ must emit exactly this
        ' sequence. The first five lines are whole numbers (CShort) and the rest are doubles
        ' (CDbl).
        FileOpen(fnum, Path, OpenMode.Input)
        'open for input as fnum
        textline = LineInput(fnum)
        Kauth = CShort(textline)
        textline = LineInput(fnum)
        Koption = CShort(textline)
        textline = LineInput(fnum)
        ProcessValue = CShort(textline)
        textline = LineInput(fnum)
        UnitsValue = CShort(textline)
        textline = LineInput(fnum)
        Kvar = CShort(textline)
        textline = LineInput(fnum)
        ChannelDepth = CDbl(textline)
        textline = LineInput(fnum)
        ChannelZ1 = CDbl(textline)
        textline = LineInput(fnum)
        ChannelZ2 = CDbl(textline)
        textline = LineInput(fnum)
        ChannelBase = CDbl(textline)
        textline = LineInput(fnum)
        ChannelSlope = CDbl(textline)
        textline = LineInput(fnum)
        ChannelQ = CDbl(textline)
        textline = LineInput(fnum)
        ChannelMannings = CDbl(textline)
        textline = LineInput(fnum)
        StXwidth = CDbl(textline)
        textline = LineInput(fnum)
        StCurb = CDbl(textline)
        textline = LineInput(fnum)
        StGutter = CDbl(textline)
        textline = LineInput(fnum)
        StXlip = CDbl(textline)
        textline = LineInput(fnum)
        StGhike = CDbl(textline)
        textline = LineInput(fnum)
        StIwidth = CDbl(textline)
        textline = LineInput(fnum)
        Ang3 = CDbl(textline)
        textline = LineInput(fnum)
        QQ4 = CDbl(textline)
        textline = LineInput(fnum)
        D4 = CDbl(textline)
        textline = LineInput(fnum)
        Xn4 = CDbl(textline)
        textline = LineInput(fnum)
        S4 = CDbl(textline)
        textline = LineInput(fnum)
        Fl4 = CDbl(textline)
        textline = LineInput(fnum)
        Ang4 = CDbl(textline)
        textline = LineInput(fnum)
        D2 = CDbl(textline)
        textline = LineInput(fnum)
        Xn2 = CDbl(textline)
        textline = LineInput(fnum)
        S2 = CDbl(textline)
        textline = LineInput(fnum)
        Fl2 = CDbl(textline)
        ' The 30th line is read only to advance past it; its value is never kept.
        textline = LineInput(fnum) 'rnalpha (previously called standardwork2 with 2 extra elements)
        FileClose(fnum)
        ' The file is deleted once read, so a second start finds it missing and stops at the check
        ' above.
        Kill(Path)
        ' Boxes are filled only when Koption is 1 and ProcessValue is below 3. Depth, Z1, Z2, base
        ' and Q round to 2 places, and slope and Manning's n to 4. For example, a slope of 0.00456
        ' shows as 0.0046 and a depth of 3.14159 as 3.14.
        If Koption = 1 And ProcessValue < 3 Then
            fraChannelFlowTextChannelDepth.Text = Math.Round(ChannelDepth, 2)
            fraChannelFlowTextChannelZ1.Text = Math.Round(ChannelZ1, 2)
            fraChannelFlowTextChannelZ2.Text = Math.Round(ChannelZ2, 2)
            fraChannelFlowTextChannelBase.Text = Math.Round(ChannelBase, 2)
            fraChannelFlowTextChannelSlope.Text = Math.Round(ChannelSlope, 4)
            fraChannelFlowTextChannelMannings.Text = Math.Round(ChannelMannings, 4)
            fraChannelFlowTextChannelQ.Text = CStr(Math.Round(ChannelQ, 2))
        End If


        fraSTFLabel16.Text = "1: Runoff flows on one side of the Street " & vbNewLine & "2: Runoff flows evenly on both sides of the Street" 'accommodate new naming in manual

        ' Must run after the file values are loaded but before Show, so every data-entry frame
        ' starts hidden and in place.
        AlignAllDataEntryFrames()
        Me.Show() 'Priority 2013.11.22
    End Sub

    ''' <summary>
    ''' Puts all eight frames in one spot with one size, so only the frame made visible is seen.
    ''' </summary>
    Private Sub AlignAllDataEntryFrames()
        Dim NewHeight As Short
        Dim NewWidth As Short
        Dim NewTop As Short
        Dim NewLeft As Short

        ' The Double results are converted implicitly to Short. For example, Units.Width 200 gives
        ' a left of 220; a Units.Height of 100 and a Process.Height of 150 give a height of 110 +
        ' 150 = 260.
        NewLeft = Units.Width * 1.1
        NewTop = Units.Top
        NewHeight = Units.Height * 1.1 + Process.Height
        ' The width is taken from the whole form, not from the space left of NewLeft.
        NewWidth = Me.Width

        With fraUnknown
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraUP
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraUST
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraChannelFlow
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraPF
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraSTF
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraJ1
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
        With fraJ2
            .Visible = False
            .Left = NewLeft
            .Top = 0
            .Height = NewHeight
            .Width = NewWidth
        End With
    End Sub

    ''' <summary>
    ''' Goes back to the unknown-choice frame and sets g_bCancel, which Load had cleared.
    ''' </summary>
    Private Sub fraChannelFlowBackaPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraChannelFlowBackaPage.Click
        fraChannelFlow.Visible = False
        fraUnknown.Visible = True
        g_bCancel = True
    End Sub

    ''' <summary>
    ''' Unlike the other back button, this one shows no other frame; it only hides the channel frame
    ''' and sets g_bCancel.
    ''' </summary>
    Private Sub fraChannelFlowBacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraChannelFlowBacktoMain.Click
        fraChannelFlow.Visible = False
        g_bCancel = True
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being cleared, so the status text changes only for
    ''' the button that became checked. Checked is reached late-bound through eventSender under
    ''' Option Strict Off.
    ''' </summary>
    Private Sub optImperial_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optImperial.CheckedChanged
        If eventSender.Checked Then StatusBar1.Items.Item(0).Text = "English"
    End Sub
	
	Private Sub optMetric_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMetric.CheckedChanged
		If eventSender.Checked Then StatusBar1.Items.Item(0).Text = "Metric"
	End Sub
	
	''' <summary>
	''' Only a UnitsValue of exactly 1 gives metric labels; any other value, including 0, gives
	''' feet.
	''' </summary>
	Private Sub MakeChannelFlowVisible()
		'New version 2/12/2010
		If UnitsValue = 1 Then
			fraChannelFlowLabelChannelBase.Text = "Channel Base (M)"
			fraChannelFlowLabelChannelDepth.Text = "Channel Flow Depth (M)"
			fraChannelFlowLabelChannelSlope.Text = "Channel Slope (M/M)"
			fraChannelFlowLabelChannelQ.Text = "Channel Flow (CU M/S)"
		Else
			fraChannelFlowLabelChannelBase.Text = "Channel Base (feet)"
			fraChannelFlowLabelChannelDepth.Text = "Channel Flow Depth (feet)"
			fraChannelFlowLabelChannelSlope.Text = "Channel Slope (feet/feet)"
			fraChannelFlowLabelChannelQ.Text = "Channel Flow (cfs)"
		End If
		' Shows all 18 controls of the base, Z1, Z2, Q, depth and slope rows. The Manning's row is
		' never touched here or by the handlers that call this.
		fraChannelFlowTextChannelBase.Visible = "True"
		fraChannelFlowLabelChannelBase.Visible = "True"
		fraChannelFlowLabel1.Visible = "True"
		fraChannelFlowTextChannelZ1.Visible = "True"
		fraChannelFlowLabelChannelZ1.Visible = "True"
		fraChannelFlowLabel2.Visible = "True"
		fraChannelFlowTextChannelZ2.Visible = "True"
		fraChannelFlowLabelChannelZ2.Visible = "True"
		fraChannelFlowLabel4.Visible = "True"
		fraChannelFlowTextChannelQ.Visible = "True"
		fraChannelFlowLabelChannelQ.Visible = "True"
		fraChannelFlowLabel8.Visible = "True"
		fraChannelFlowLabelChannelDepth.Visible = "True"
		fraChannelFlowLabel3.Visible = "True"
		fraChannelFlowTextChannelDepth.Visible = "True"
		fraChannelFlowTextChannelSlope.Visible = "True"
		fraChannelFlowLabelChannelSlope.Visible = "True"
		fraChannelFlowLabel5.Visible = "True"
	End Sub
End Class
