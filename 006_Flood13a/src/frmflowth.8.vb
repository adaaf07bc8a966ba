' Validates basin values typed into a chain of numbered text boxes and copies each accepted value
' into the shared arrays bdepth, bout and bvol. The boxes repeat in triples of depth, outflow and
' volume, filling rows 18 through 24 plus the depth of row 25, and each handler acts only when
' Enter is pressed. Depth and volume may not fall below the value already stored for the previous
' row, so rows are meant to be entered in order, while outflow only has to be positive. An
' accepted value moves focus to the next box in the chain, and a rejected one beeps, shows the
' allowed range and leaves focus where it is. The shared Cancel flag carries each handler's
' verdict and is reset at the start of every keystroke.
Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' WithEvents is what lets the Handles clauses below bind to these boxes; all three are outflow
	''' boxes in the chain.
	''' </summary>
	Public WithEvents Text53 As System.Windows.Forms.TextBox
	Public WithEvents Text56 As System.Windows.Forms.TextBox
	Public WithEvents Text59 As System.Windows.Forms.TextBox
	
	''' <summary>
	''' Depth for row 18 accepts a number from bdepth(17) up to 1000, both ends included, so depth
	''' never decreases from one row to the next. For example, with bdepth(17) at 4.5, entering 4
	''' beeps and reports the range [4.5 to 1000.], while entering 6 stores 6 in bdepth(18) and
	''' moves focus to Text53.
	''' </summary>
	Private Sub text52_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text52.KeyPress
		' Asc returns an Integer, and narrowing it into a Short relies on Option Strict Off.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is shared, so it is cleared first to stop a rejection from an earlier keystroke
		' or another box from carrying into this one.
		Cancel = False
		' Only Enter (code 13) triggers validation, and every other key passes through so the user
		' can type freely.
		If KeyAscii = 13 Then
			' IsNumeric runs first so that CDbl below only sees convertible text; an empty box
			' fails here and is rejected.
			If Not IsNumeric(Text52.Text) Then
				Cancel = True
			ElseIf CDbl(Text52.Text) < bdepth(17) Or CDbl(Text52.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				' Focus stays in this box after the warning, so the user can correct the value in
				' place.
				Beep()
				' The message reads its lower bound from the same bdepth(17) the check used, so
				' the two always agree.
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(17)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' This value becomes the lower bound for the next depth box, Text55.
				bdepth(18) = CDbl(Text52.Text)
				Text53.Focus()
			End If
		End If
		' KeyAscii is written back unchanged, so the character reaches the box as typed; only a
		' NUL character (code 0) is marked handled and swallowed.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 18 has no link to the previous row. Because the test uses &lt;= 0, zero
	''' itself is rejected; any positive value up to and including 99999 is accepted.
	''' </summary>
	Private Sub text53_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text53.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text53.Text) Then
				Cancel = True
			ElseIf CDbl(Text53.Text) <= 0 Or CDbl(Text53.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Stored at the same row index as the depth accepted in Text52.
				bout(18) = CDbl(Text53.Text)
				Text54.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 18 is bounded below by bvol(17) and above by 99999, so volume never shrinks
	''' from row to row. With bvol(17) at 250, 249 is rejected, while 250 is accepted and stored in
	''' bvol(18).
	''' </summary>
	Private Sub text54_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text54.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text54.Text) Then
				Cancel = True
			ElseIf CDbl(Text54.Text) < bvol(17) Or CDbl(Text54.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(17)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(18) then becomes the floor for Text57, the volume box of row 19.
				bvol(18) = CDbl(Text54.Text)
				Text55.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 19 is bounded below by bdepth(18). If Text52 was skipped by clicking past it,
	''' the bound is whatever bdepth(18) already held, not what Text52 displays.
	''' </summary>
	Private Sub text55_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text55.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text55.Text) Then
				Cancel = True
			ElseIf CDbl(Text55.Text) < bdepth(18) Or CDbl(Text55.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				' The range shown comes from bdepth(18) at the time of the keystroke, so it
				' reflects the last accepted depth of row 18.
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(18)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(19) = CDbl(Text55.Text)
				Text56.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 19 follows the same rule as Text53: greater than 0 and at most 99999.
	''' </summary>
	Private Sub text56_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text56.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text56.Text) Then
				Cancel = True
			ElseIf CDbl(Text56.Text) <= 0 Or CDbl(Text56.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Written to bout(19), next to the row-19 depth stored by Text55.
				bout(19) = CDbl(Text56.Text)
				Text57.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 19, with its floor taken from bvol(18) as stored by Text54.
	''' </summary>
	Private Sub text57_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text57.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text57.Text) Then
				Cancel = True
			ElseIf CDbl(Text57.Text) < bvol(18) Or CDbl(Text57.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(18)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(19) becomes the floor checked by Text60.
				bvol(19) = CDbl(Text57.Text)
				Text58.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 20, with its floor taken from bdepth(19) as stored by Text55.
	''' </summary>
	Private Sub text58_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text58.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text58.Text) Then
				Cancel = True
			ElseIf CDbl(Text58.Text) < bdepth(19) Or CDbl(Text58.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(19)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' Accepting here moves focus to Text59, the outflow box of the same row.
				bdepth(20) = CDbl(Text58.Text)
				Text59.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 20; positive values up to 99999 are accepted.
	''' </summary>
	Private Sub text59_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text59.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text59.Text) Then
				Cancel = True
			ElseIf CDbl(Text59.Text) <= 0 Or CDbl(Text59.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(20) = CDbl(Text59.Text)
				' Text60 is the volume box of the same row.
				Text60.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 20 must be at least bvol(19); with bvol(19) at 300, entering 300 is accepted
	''' and 299.9 is rejected.
	''' </summary>
	Private Sub text60_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text60.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text60.Text) Then
				Cancel = True
			ElseIf CDbl(Text60.Text) < bvol(19) Or CDbl(Text60.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(19)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(20) = CDbl(Text60.Text)
				' Focus moves on to the depth box of row 21.
				Text61.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 21, with its floor taken from bdepth(20) as stored by Text58.
	''' </summary>
	Private Sub text61_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text61.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text61.Text) Then
				Cancel = True
			ElseIf CDbl(Text61.Text) < bdepth(20) Or CDbl(Text61.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(20)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' bdepth(21) becomes the floor checked by Text64.
				bdepth(21) = CDbl(Text61.Text)
				Text62.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 21; entering 0 or anything above 99999 is rejected.
	''' </summary>
	Private Sub text62_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text62.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text62.Text) Then
				Cancel = True
			ElseIf CDbl(Text62.Text) <= 0 Or CDbl(Text62.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Written to bout(21) before focus moves to the row's volume box, Text63.
				bout(21) = CDbl(Text62.Text)
				Text63.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 21, with its floor taken from bvol(20) as stored by Text60.
	''' </summary>
	Private Sub text63_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text63.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text63.Text) Then
				Cancel = True
			ElseIf CDbl(Text63.Text) < bvol(20) Or CDbl(Text63.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(20)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(21) becomes the floor checked by Text66.
				bvol(21) = CDbl(Text63.Text)
				Text64.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 22, with its floor taken from bdepth(21) as stored by Text61; an equal depth
	''' is allowed because the test uses &lt; rather than &lt;=.
	''' </summary>
	Private Sub text64_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text64.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text64.Text) Then
				Cancel = True
			ElseIf CDbl(Text64.Text) < bdepth(21) Or CDbl(Text64.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(21)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' bdepth(22) becomes the floor checked by Text67.
				bdepth(22) = CDbl(Text64.Text)
				Text65.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 22; positive values up to 99999 are accepted.
	''' </summary>
	Private Sub text65_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text65.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text65.Text) Then
				Cancel = True
			ElseIf CDbl(Text65.Text) <= 0 Or CDbl(Text65.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Written to bout(22) before focus moves to the row's volume box, Text66.
				bout(22) = CDbl(Text65.Text)
				Text66.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 22, with its floor taken from bvol(21) as stored by Text63.
	''' </summary>
	Private Sub text66_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text66.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text66.Text) Then
				Cancel = True
			ElseIf CDbl(Text66.Text) < bvol(21) Or CDbl(Text66.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(21)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(22) becomes the floor checked by Text69.
				bvol(22) = CDbl(Text66.Text)
				Text67.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 23, with its floor taken from bdepth(22) as stored by Text64.
	''' </summary>
	Private Sub text67_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text67.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text67.Text) Then
				Cancel = True
			ElseIf CDbl(Text67.Text) < bdepth(22) Or CDbl(Text67.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(22)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' bdepth(23) becomes the floor checked by Text70.
				bdepth(23) = CDbl(Text67.Text)
				Text68.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 23; positive values up to 99999 are accepted.
	''' </summary>
	Private Sub text68_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text68.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text68.Text) Then
				Cancel = True
			ElseIf CDbl(Text68.Text) <= 0 Or CDbl(Text68.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Written to bout(23) before focus moves to the row's volume box, Text69.
				bout(23) = CDbl(Text68.Text)
				Text69.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 23, with its floor taken from bvol(22) as stored by Text66.
	''' </summary>
	Private Sub text69_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text69.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text69.Text) Then
				Cancel = True
			ElseIf CDbl(Text69.Text) < bvol(22) Or CDbl(Text69.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(22)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(23) becomes the floor checked by Text72.
				bvol(23) = CDbl(Text69.Text)
				Text70.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 24, with its floor taken from bdepth(23) as stored by Text67.
	''' </summary>
	Private Sub text70_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text70.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text70.Text) Then
				Cancel = True
			ElseIf CDbl(Text70.Text) < bdepth(23) Or CDbl(Text70.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(23)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' bdepth(24) becomes the floor checked by Text73.
				bdepth(24) = CDbl(Text70.Text)
				Text71.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Outflow for row 24; positive values up to 99999 are accepted.
	''' </summary>
	Private Sub text71_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text71.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text71.Text) Then
				Cancel = True
			ElseIf CDbl(Text71.Text) <= 0 Or CDbl(Text71.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Written to bout(24) before focus moves to the row's volume box, Text72.
				bout(24) = CDbl(Text71.Text)
				Text72.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Volume for row 24, with its floor taken from bvol(23) as stored by Text69.
	''' </summary>
	Private Sub text72_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text72.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text72.Text) Then
				Cancel = True
			ElseIf CDbl(Text72.Text) < bvol(23) Or CDbl(Text72.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & CStr(bvol(23)) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' bvol(24) is stored before focus moves to Text73, the depth box of row 25.
				bvol(24) = CDbl(Text72.Text)
				Text73.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Depth for row 25 is the last box handled in this file, with its floor taken from bdepth(24)
	''' as stored by Text70. For example, with bdepth(24) at 12, entering 11 is rejected, while 12
	''' or more, up to 1000, is accepted.
	''' </summary>
	Private Sub text73_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text73.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text73.Text) Then
				Cancel = True
			ElseIf CDbl(Text73.Text) < bdepth(24) Or CDbl(Text73.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & CStr(bdepth(24)) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' Stored in bdepth(25) before focus moves on to Text74.
				bdepth(25) = CDbl(Text73.Text)
				Text74.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
