' Collects a flow-through basin table of depth, outflow and volume rows and keeps it in the shared
' arrays bdepth, bout and bvol, where row 1 is always the zero row. Load forces row 1 to zero and,
' when ProcessValue is 3, copies rows 2 to nbasin back into the text boxes. Each Validating
' handler parses one cell, beeps and warns on bad input, and otherwise writes the value into its
' array slot. Command1 then checks the whole table, counts the filled rows into nbasin, sets kvar
' and moves on to frmflowth1. BacktoMainSt returns to FrmFlood, and Command2 ends the program.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Leaves the table without checking it. Any values already accepted by the Validating handlers
	''' stay in the shared arrays, and the shared kko is reset to 0 before FrmFlood is shown again.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		
		Me.Hide()
		kko = 0
		Me.Close()
		FrmFlood.Show()
		
	End Sub
	
	
	''' <summary>
	''' Checks the entered table before moving on. kvar starts at 31, becomes 32 when jcom is 2, and
	''' becomes 33 whenever a counted row's outflow does not rise above the row before it. In that
	''' case 33 replaces either earlier value.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim id As Short
		
		kvar = 31
		If jcom = 2 Then kvar = 32
		
		
		'find last outflow data point (row 1 is the fixed zero row)
		nbasin = 1
		' Only rows with a positive depth are checked and counted. The loop does not stop at an
		' empty row, so filled rows after a gap are still counted.
		For id = 2 To 40
			If bdepth(id) > 0 Then
				' Zero is rejected here, which matches the Validating handlers that already refuse
				' an outflow of 0.
				If bout(id) <= 0 Then 
					Beep()
					MsgBox("Please enter basin outflow", MsgBoxStyle.Exclamation)
					Exit Sub
				End If
				' The volume cell's own handler accepts 0, so a zero volume is only caught here.
				If bvol(id) <= 0 Then 
					Beep()
					MsgBox("Please enter basin volume", MsgBoxStyle.Exclamation)
					Exit Sub
				End If
				' Row 2 is compared with the zero row, and its outflow is already known to be
				' positive, so it never sets 33. For example, outflows 0, 5, 5, 8 in rows 1 to 4
				' set kvar to 33 at row 3. The comparison is with the row directly above, even if
				' that row was skipped.
				If bout(id) <= bout(id - 1) Then kvar = 33
				' nbasin starts at 1 to count the zero row, so it ends as one more than the number
				' of filled rows.
				nbasin = nbasin + 1
			End If
		Next id
		
		
		' The zero row counts toward the four. Three filled rows give nbasin = 4 and pass; two
		' filled rows give 3 and are refused.
		If nbasin < 4 Then 
			MsgBox("Please enter at least [4] pairs of data sets", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Hide, unlike Close, keeps this form instance alive after moving to the next form.
		Me.Hide()
		frmflowth1.Show()
		
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' End terminates the whole application straight after the form closes.
        Me.Close()
        End
	End Sub
	
	
	Private Sub frmflowth_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' If the entry of kautho selected by kkuh is zero, the demo label is shown.
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		
		'modify label according to units chosen
		If UnitsValue = 2 Then
			' A UnitsValue of 2 selects the feet wording; any other value gets the metre wording.
			Label11.Text = "The Flow - Through Basin model requires DEPTH-VERSUS-OUTFLOW and DEPTH-VERSUS-VOLUME information. (Depth is measured from the lowest outlet flowline of the system, and the tabulation begins with depth = 0 feet)."
		Else
			Label11.Text = "The Flow - Through Basin model requires DEPTH-VERSUS-OUTFLOW and DEPTH-VERSUS-VOLUME information. (Depth is measured from the lowest outlet flowline of the system, and the tabulation begins with depth = 0 m)."
		End If
		
		'change backtomenu button caption if move is from editing done at simulation time
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		
		
		' The zero row is reset on every load. Command1 relies on this for its count starting at 1
		' and for comparing row 2's outflow against 0.
		Text1.Text = CStr(0)
		Text2.Text = CStr(0)
		Text3.Text = CStr(0)
		bdepth(1) = 0
		bout(1) = 0
		bvol(1) = 0
		
		
		txtxna.Text = CStr(xna)
		
		' Earlier rows are loaded back into the boxes only in this mode. Otherwise the boxes for
		' rows 2 to 40 are not filled here.
		If ProcessValue = 3 Then
			
			Dim id As Short
			
			' Row id maps to boxes Text(3*id-2) to Text(3*id), in the order depth, outflow,
			' volume. For example, id 5 fills Text13, Text14 and Text15, and id 40 fills Text118
			' to Text120. id 1 and any id above 40 match no branch, and rows past nbasin are left
			' as they are.
			For id = 1 To nbasin
				
				If id = 2 Then
					Text4.Text = CStr(bdepth(id))
					Text5.Text = CStr(bout(id))
					Text6.Text = CStr(bvol(id))
				End If
				
				If id = 3 Then
					Text7.Text = CStr(bdepth(id))
					Text8.Text = CStr(bout(id))
					Text9.Text = CStr(bvol(id))
				End If
				
				If id = 4 Then
					Text10.Text = CStr(bdepth(id))
					Text11.Text = CStr(bout(id))
					Text12.Text = CStr(bvol(id))
				End If
				
				If id = 5 Then
					Text13.Text = CStr(bdepth(id))
					Text14.Text = CStr(bout(id))
					Text15.Text = CStr(bvol(id))
				End If
				
				If id = 6 Then
					Text16.Text = CStr(bdepth(id))
					Text17.Text = CStr(bout(id))
					Text18.Text = CStr(bvol(id))
				End If
				
				If id = 7 Then
					Text19.Text = CStr(bdepth(id))
					Text20.Text = CStr(bout(id))
					Text21.Text = CStr(bvol(id))
				End If
				
				If id = 8 Then
					Text22.Text = CStr(bdepth(id))
					Text23.Text = CStr(bout(id))
					Text24.Text = CStr(bvol(id))
				End If
				
				If id = 9 Then
					Text25.Text = CStr(bdepth(id))
					Text26.Text = CStr(bout(id))
					Text27.Text = CStr(bvol(id))
				End If
				
				If id = 10 Then
					Text28.Text = CStr(bdepth(id))
					Text29.Text = CStr(bout(id))
					Text30.Text = CStr(bvol(id))
				End If
				
				If id = 11 Then
					Text31.Text = CStr(bdepth(id))
					Text32.Text = CStr(bout(id))
					Text33.Text = CStr(bvol(id))
				End If
				
				If id = 12 Then
					Text34.Text = CStr(bdepth(id))
					Text35.Text = CStr(bout(id))
					Text36.Text = CStr(bvol(id))
				End If
				
				If id = 13 Then
					Text37.Text = CStr(bdepth(id))
					Text38.Text = CStr(bout(id))
					Text39.Text = CStr(bvol(id))
				End If
				
				If id = 14 Then
					Text40.Text = CStr(bdepth(id))
					Text41.Text = CStr(bout(id))
					Text42.Text = CStr(bvol(id))
				End If
				
				If id = 15 Then
					Text43.Text = CStr(bdepth(id))
					Text44.Text = CStr(bout(id))
					Text45.Text = CStr(bvol(id))
				End If
				
				If id = 16 Then
					Text46.Text = CStr(bdepth(id))
					Text47.Text = CStr(bout(id))
					Text48.Text = CStr(bvol(id))
				End If
				
				If id = 17 Then
					Text49.Text = CStr(bdepth(id))
					Text50.Text = CStr(bout(id))
					Text51.Text = CStr(bvol(id))
				End If
				
				If id = 18 Then
					Text52.Text = CStr(bdepth(id))
					Text53.Text = CStr(bout(id))
					Text54.Text = CStr(bvol(id))
				End If
				
				If id = 19 Then
					Text55.Text = CStr(bdepth(id))
					Text56.Text = CStr(bout(id))
					Text57.Text = CStr(bvol(id))
				End If
				
				If id = 20 Then
					Text58.Text = CStr(bdepth(id))
					Text59.Text = CStr(bout(id))
					Text60.Text = CStr(bvol(id))
				End If
				
				If id = 21 Then
					Text61.Text = CStr(bdepth(id))
					Text62.Text = CStr(bout(id))
					Text63.Text = CStr(bvol(id))
				End If
				
				If id = 22 Then
					Text64.Text = CStr(bdepth(id))
					Text65.Text = CStr(bout(id))
					Text66.Text = CStr(bvol(id))
				End If
				
				If id = 23 Then
					Text67.Text = CStr(bdepth(id))
					Text68.Text = CStr(bout(id))
					Text69.Text = CStr(bvol(id))
				End If
				
				If id = 24 Then
					Text70.Text = CStr(bdepth(id))
					Text71.Text = CStr(bout(id))
					Text72.Text = CStr(bvol(id))
				End If
				
				If id = 25 Then
					Text73.Text = CStr(bdepth(id))
					Text74.Text = CStr(bout(id))
					Text75.Text = CStr(bvol(id))
				End If
				
				If id = 26 Then
					Text76.Text = CStr(bdepth(id))
					Text77.Text = CStr(bout(id))
					Text78.Text = CStr(bvol(id))
				End If
				
				If id = 27 Then
					Text79.Text = CStr(bdepth(id))
					Text80.Text = CStr(bout(id))
					Text81.Text = CStr(bvol(id))
				End If
				
				If id = 28 Then
					Text82.Text = CStr(bdepth(id))
					Text83.Text = CStr(bout(id))
					Text84.Text = CStr(bvol(id))
				End If
				
				If id = 29 Then
					Text85.Text = CStr(bdepth(id))
					Text86.Text = CStr(bout(id))
					Text87.Text = CStr(bvol(id))
				End If
				
				If id = 30 Then
					Text88.Text = CStr(bdepth(id))
					Text89.Text = CStr(bout(id))
					Text90.Text = CStr(bvol(id))
				End If
				
				If id = 31 Then
					Text91.Text = CStr(bdepth(id))
					Text92.Text = CStr(bout(id))
					Text93.Text = CStr(bvol(id))
				End If
				
				If id = 32 Then
					Text94.Text = CStr(bdepth(id))
					Text95.Text = CStr(bout(id))
					Text96.Text = CStr(bvol(id))
				End If
				
				If id = 33 Then
					Text97.Text = CStr(bdepth(id))
					Text98.Text = CStr(bout(id))
					Text99.Text = CStr(bvol(id))
				End If
				
				If id = 34 Then
					Text100.Text = CStr(bdepth(id))
					Text101.Text = CStr(bout(id))
					Text102.Text = CStr(bvol(id))
				End If
				
				If id = 35 Then
					Text103.Text = CStr(bdepth(id))
					Text104.Text = CStr(bout(id))
					Text105.Text = CStr(bvol(id))
				End If
				
				If id = 36 Then
					Text106.Text = CStr(bdepth(id))
					Text107.Text = CStr(bout(id))
					Text108.Text = CStr(bvol(id))
				End If
				
				If id = 37 Then
					Text109.Text = CStr(bdepth(id))
					Text110.Text = CStr(bout(id))
					Text111.Text = CStr(bvol(id))
				End If
				
				If id = 38 Then
					Text112.Text = CStr(bdepth(id))
					Text113.Text = CStr(bout(id))
					Text114.Text = CStr(bvol(id))
				End If
				
				If id = 39 Then
					Text115.Text = CStr(bdepth(id))
					Text116.Text = CStr(bout(id))
					Text117.Text = CStr(bvol(id))
				End If
				
				If id = 40 Then
					Text118.Text = CStr(bdepth(id))
					Text119.Text = CStr(bout(id))
					Text120.Text = CStr(bvol(id))
				End If
				
			Next id
			
		End If
		
	End Sub
	
    ''' <summary>
    ''' Accepts a stream number from 1 to 5. nistream is set to -99 on a format or range failure so
    ''' that the range message can be told apart from the empty-stream message.
    ''' </summary>
    Private Sub txtxna_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim nistream As Short
        If Not IsNumeric(txtxna.Text) Then
            nistream = -99
            Cancel = True
        ElseIf CDbl(txtxna.Text) < 1 Or CDbl(txtxna.Text) > 5 Then
            nistream = -99
            Cancel = True
        Else
            ' Fix truncates toward zero, so 2.7 selects stream 2 for the istream check.
            nistream = Fix(CDbl(txtxna.Text))
            ' A stream whose istream entry is 0 is refused, except when ProcessValue is 3.
            If istream(nistream) = 0 And ProcessValue <> 3 Then
                'obviously this stream (nistream) has not processed yet to compute the volume
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            If nistream = -99 Then
                MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Stream Number [" & CInt(nistream) & "] is Empty!", MsgBoxStyle.Exclamation)
            End If
        Else
            ' xna keeps the untruncated entry, so 2.7 is stored as 2.7 even though stream 2 was
            ' checked.
            xna = CDbl(txtxna.Text)
        End If
        ' Writing Cancel back keeps the focus in the box until the entry is accepted.
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text4.Validating
        ' Each cell handler follows the same pattern: it starts from the incoming Cancel, sets it
        ' on failure, and stores the value only on success. A rejected entry therefore leaves the
        ' previous array value in place.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text4.Text) Then
            Cancel = True
        ElseIf CDbl(Text4.Text) < 0.0# Or CDbl(Text4.Text) > 1000# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [0. to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(2) = CDbl(Text4.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text5.Text) Then
            Cancel = True
        ElseIf CDbl(Text5.Text) <= 0.0# Or CDbl(Text5.Text) > 99999.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(2) = CDbl(Text5.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text6.Text) Then
            Cancel = True
        ElseIf CDbl(Text6.Text) < 0.0# Or CDbl(Text6.Text) > 99999.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(2) = CDbl(Text6.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text7.Text) Then
            Cancel = True
        ElseIf CDbl(Text7.Text) < bdepth(2) Or CDbl(Text7.Text) > 1000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & bdepth(2) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(3) = CDbl(Text7.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text8.Text) Then
            Cancel = True
        ElseIf CDbl(Text8.Text) <= 0.0# Or CDbl(Text8.Text) > 99999.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(3) = CDbl(Text8.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text9.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text9.Text) Then
            Cancel = True
        ElseIf CDbl(Text9.Text) < bvol(2) Or CDbl(Text9.Text) > 99999.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin volume in range [" & bvol(2) & " to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bvol(3) = CDbl(Text9.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text10.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text10.Text) Then
            Cancel = True
        ElseIf CDbl(Text10.Text) < bdepth(3) Or CDbl(Text10.Text) > 1000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin depth in range [" & bdepth(3) & " to 1000.]", MsgBoxStyle.Exclamation)
        Else
            bdepth(4) = CDbl(Text10.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
	
	Private Sub text11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text11.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Text11.Text) Then
            Cancel = True
        ElseIf CDbl(Text11.Text) <= 0.0# Or CDbl(Text11.Text) > 99999.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            bout(4) = CDbl(Text11.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
End Class
