Option Strict Off
Option Explicit On
''' <summary>
''' Precipitation page of the subarea hydrograph step for kkuh 3/13, which FrmUH1 sets to county
''' precipitation (xoc 2) with no design-depth formula in FrmUH2a: the six point rainfall depths
''' r5..r24 and, for user depth-area factors (daopt 2), fx5..fx24.
''' </summary>
Friend Class FrmUH1c
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows LabelDemo when kautho gives zero for kkuh; when ProcessValue is 3, the boxes are
	''' filled from the stored shared values, and otherwise they start empty.
	''' </summary>
	Private Sub FrmUH1c_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		' The factor boxes are shown only for daopt 2. While they are hidden, FrmUH2.Range passes
		' them without a check, and cmmContinue skips the factor test.
		Frame2.Visible = (daopt = 2)
		If ProcessValue = 3 Then
			Txtr5.Text = r5 : Txtr30.Text = r30 : Txtr1.Text = r1
			Txtr3.Text = r3 : Txtr6.Text = r6 : Txtr24.Text = r24
			Txtfx5.Text = fx5 : Txtfx30.Text = fx30 : Txtfx1.Text = fx1
			Txtfx3.Text = fx3 : Txtfx6.Text = fx6 : Txtfx24.Text = fx24
		End If
	End Sub

	''' <summary>Range check of one box; each depth and factor must be at least the one before.</summary>
	Private Function Check(ByVal t As System.Windows.Forms.TextBox) As Boolean
		' Each lower bound is the value stored for the box before, not that box's current text, so
		' the order of entry matters. For example, with fx5 stored as 0.8, typing 0.7 in Txtfx30
		' is refused with the range [0.8 to 1].
		Select Case t.Name
			' The top here is fixed at 50 rather than FrmUH2.DepthTop.
			Case "Txtr5", "Txtr30", "Txtr1", "Txtr3", "Txtr6", "Txtr24" : Return FrmUH2.Rainfall(t, 50.0#)
			Case "Txtfx5" : Return FrmUH2.Range(t, 0.001, 1.0#, "depth-area factor", fx5)
			Case "Txtfx30" : Return FrmUH2.Range(t, fx5, 1.0#, "depth-area factor", fx30)
			Case "Txtfx1" : Return FrmUH2.Range(t, fx30, 1.0#, "depth-area factor", fx1)
			Case "Txtfx3" : Return FrmUH2.Range(t, fx1, 1.0#, "depth-area factor", fx3)
			Case "Txtfx6" : Return FrmUH2.Range(t, fx3, 1.0#, "depth-area factor", fx6)
			Case "Txtfx24" : Return FrmUH2.Range(t, fx6, 1.0#, "depth-area factor", fx24)
		End Select
	End Function

	''' <summary>
	''' Cancelling the event keeps the focus in a box whose value failed the check.
	''' </summary>
	Private Sub Txt_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtr5.Validating, Txtr30.Validating, Txtr1.Validating, Txtr3.Validating, Txtr6.Validating, Txtr24.Validating, Txtfx5.Validating, Txtfx30.Validating, Txtfx1.Validating, Txtfx3.Validating, Txtfx6.Validating, Txtfx24.Validating
		If Not Check(eventSender) Then eventArgs.Cancel = True
	End Sub

	''' <summary>
	''' Enter runs the same check; EnterKey moves to the next control only when the check passes,
	''' and it always marks the key handled.
	''' </summary>
	Private Sub Txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtr5.KeyPress, Txtr30.KeyPress, Txtr1.KeyPress, Txtr3.KeyPress, Txtr6.KeyPress, Txtr24.KeyPress, Txtfx5.KeyPress, Txtfx30.KeyPress, Txtfx1.KeyPress, Txtfx3.KeyPress, Txtfx6.KeyPress, Txtfx24.KeyPress
		If eventArgs.KeyChar = Chr(13) Then FrmUH2.EnterKey(Me, eventSender, eventArgs, Check(eventSender))
	End Sub

	''' <summary>Re-checks the stored values, then opens FrmUH2.</summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		' Repeats the chain because a box never left is never validated. A zero r5 (never entered)
		' or any depth below the one before stops here.
		If r5 < 0.01 Or r30 < r5 Or r1 < r30 Or r3 < r1 Or r6 < r3 Or r24 < r6 Then
			Beep()
			MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Frame2.Visible limits this test to daopt 2, the same condition as in Load.
		If Frame2.Visible And (fx5 < 0.001 Or fx30 < fx5 Or fx1 < fx30 Or fx3 < fx1 Or fx6 < fx3 Or fx24 < fx6) Then
			Beep()
			MsgBox("Warning: Depth-Area Factors are not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Hides rather than closes, so FrmUH2's Back can show this page again for kkuh 3 or 13
		' with its values still in place.
		Me.Hide()
		FrmUH2.Show()
	End Sub

	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Hide()
		' Goes back to FrmUH1a when its Used reports true, otherwise to FrmUH1.
		If FrmUH1a.Used() Then FrmUH1a.Show() Else FrmUH1.Show()
	End Sub

	''' <summary>
	''' Cancel resets kko and closes every subarea page through FrmUH2.CloseAll before returning to
	''' FrmFlood.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		kko = 0
		FrmUH2.CloseAll()
		FrmFlood.Show()
	End Sub

	''' <summary>
	''' End stops the whole application, not just this form.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
		End
	End Sub
End Class
