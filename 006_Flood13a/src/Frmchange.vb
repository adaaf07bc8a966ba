' Loads the stored data for one flood element, lets the user change its upstream and downstream
' node numbers, and then reopens the form for that element's kind. On load it calls FLD03 with 37
' and ksum. It then reads fld03.zzz from g_path, where the third value, kvar, decides which shared
' variables the rest of the file fills. After reading, the file is closed and deleted. Node edits
' are checked on Validating and on Enter and stored in zn1 and zn2, and Continue shows the form
' chosen by kvar.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Frmchange
	Inherits System.Windows.Forms.Form
	Dim fname As Object
	Dim fnum As Short
	Dim Textline As Object
	Private Sub cmdExit_Click()
		' Close is followed by End, which stops the whole application rather than only this form.
		Me.Close()
		End
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Opening each file for Output creates it if it is absent, so the Kill that follows always
		' finds a file to delete.
		fnum = FreeFile
		fname = g_path & "fld03.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		' After both scratch files are gone, End terminates the program.
		Me.Close()
		End
		
	End Sub
	
	''' <summary>
	''' Each kvar test stands alone: the values 30 to 39 share one form and 51 to 59 share another.
	''' A kvar matching no test, such as 3 or 45, makes the click do nothing.
	''' </summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		'back up to calling program
		
		If kvar = 1 Then
			Me.Hide()
			Me.Close()
			FrmUH1.Show()
		End If
		If kvar = 2 Then
			Me.Hide()
			Me.Close()
			frmflowby.Show()
		End If
		If kvar > 29 And kvar < 40 Then
			Me.Hide()
			Me.Close()
			frmflowth.Show()
		End If
		If kvar = 4 Then
			Me.Hide()
			Me.Close()
			frmpipe.Show()
		End If
		If kvar > 50 And kvar < 60 Then
			Me.Hide()
			Me.Close()
			frmchannel.Show()
		End If
		If kvar = 6 Then
			Me.Hide()
			Me.Close()
			frmzero.Show()
		End If
		If kvar = 7 Then
			Me.Hide()
			Me.Close()
			frmadd.Show()
		End If
		If kvar = 8 Then
			Me.Hide()
			Me.Close()
			frmdivert.Show()
		End If
		If kvar = 9 Then
			Me.Hide()
			Me.Close()
			frmmove.Show()
		End If
		If kvar = 10 Then
			Me.Hide()
			Me.Close()
			frmuser.Show()
		End If
		If kvar = 11 Then
			Me.Hide()
			Me.Close()
			frmview.Show()
		End If
	End Sub
	
	Private Sub Frmchange_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ua, ub, uc, ud As Object
		Dim uintj, ixk, xkosum As Double
		
		' The read below expects FLD03 to have left fld03.zzz in g_path, so this call must come
		' first.
		ua = 37 : ub = ksum
		FLD03(ua, ub)
		
		fname = g_path & "fld03.zzz"
		fnum = FreeFile
		FileOpen(fnum, fname, OpenMode.Input)
		'*******************
		'READ DATA from OFP
		'*******************
		Input(fnum, zn1)
		Input(fnum, zn2)
		' kvar selects the record layout, so every branch below must read its fields in exactly
		' the order the file holds them.
		Input(fnum, kvar)
		If kvar = 1 Then
			Input(fnum, xktype)
			Input(fnum, xl)
			' The single-line If puts both assignments in the Then part. For example, xl = -3
			' gives xlag 3 and olag 2, while a non-negative xl only sets olag to 1.
			If xl < 0 Then xlag = -1 * xl : olag = 2 Else olag = 1
			Input(fnum, xlca)
			Input(fnum, hh)
			Input(fnum, xn)
			Input(fnum, area)
			Input(fnum, vsl)
			Input(fnum, xkode1)
			Input(fnum, bascon)
			Input(fnum, slp)
			Input(fnum, r5)
			Input(fnum, r30)
			Input(fnum, r1)
			Input(fnum, r3)
			Input(fnum, r6)
			Input(fnum, r24)
			Input(fnum, xksoil)
			Input(fnum, pv1)
			Input(fnum, pf)
			Input(fnum, pm)
			Input(fnum, pv2)
			Input(fnum, time1)
			Input(fnum, time2)
			
			Input(fnum, fx5)
			Input(fnum, fx30)
			Input(fnum, fx1)
			Input(fnum, fx3)
			Input(fnum, fx6)
			Input(fnum, fx24)
			Input(fnum, daopt)
			' daopt carries an option code in its integer part and one digit in its first decimal.
			' For example, 2.3 gives daopt 2 and xoc 3, and Math.Round absorbs float error such as
			' 2.9999.
			xoc = daopt - Fix(daopt)
			daopt = Fix(daopt)
			xoc = Math.Round(xoc * 10)
			
			Input(fnum, xna)
			Input(fnum, cn)
			Input(fnum, xkstorm)
			Input(fnum, slope)
			Input(fnum, fm)
		End If
		If kvar = 2 Then
			Input(fnum, xna)
			Input(fnum, xnb)
			Input(fnum, qcap)
			Input(fnum, time1)
			Input(fnum, time2)
			Input(fnum, fby)
			Input(fnum, qe1)
			Input(fnum, qp1)
			Input(fnum, qe2)
			Input(fnum, qp2)
			Input(fnum, qe3)
			Input(fnum, qp3)
			Input(fnum, qe4)
			Input(fnum, qp4)
			Input(fnum, qe5)
			Input(fnum, qp5)
			
			' uintj, ixk and xkosum are locals read only to step past these fields.
			Input(fnum, uintj)
			Input(fnum, ixk)
			Input(fnum, xkosum) '   xkosum unused
		End If
		If kvar > 29 And kvar < 40 Then
			Dim i As Object
			Input(fnum, xna)
			Input(fnum, deads)
			Input(fnum, s0)
			Input(fnum, nbasin)
			' Exactly 40 triples are read whatever nbasin holds, so the file has a fixed block and
			' the arrays must accept index 40.
			For i = 1 To 40
				Input(fnum, bdepth(i))
				Input(fnum, bout(i))
				Input(fnum, bvol(i))
			Next i
			Input(fnum, v0)
			Input(fnum, time1)
			Input(fnum, time2)
			Input(fnum, xinf)
			
			Input(fnum, uintj)
			Input(fnum, ixk)
			Input(fnum, xkosum) '   xkosum unused
		End If
		If kvar = 4 Then
			Input(fnum, xna)
			Input(fnum, xlp)
			Input(fnum, xnp)
			Input(fnum, e1)
			Input(fnum, e2)
			Input(fnum, diam)
			Input(fnum, time1)
			Input(fnum, time2)
		End If
		If kvar > 50 And kvar < 60 Then
			Input(fnum, xna)
			Input(fnum, xkopt)
			Input(fnum, cinp)
			Input(fnum, v0)
			Input(fnum, bb)
			Input(fnum, z)
			Input(fnum, e1)
			Input(fnum, e2)
			Input(fnum, xl)
			Input(fnum, xn)
			Input(fnum, time1)
			Input(fnum, time2)
			Input(fnum, xinf)
			Input(fnum, xx)
			Input(fnum, xv0)
			Input(fnum, uintj)
			Input(fnum, ixk)
		End If
		If kvar = 6 Then
			Input(fnum, xna)
		End If
		If kvar = 7 Then
			Input(fnum, xna)
			Input(fnum, xnb)
		End If
		If kvar = 8 Then
			Input(fnum, xna)
			Input(fnum, xnb)
			Input(fnum, pb)
			Input(fnum, time1)
			Input(fnum, time2)
		End If
		If kvar = 9 Then
			Input(fnum, xna)
			Input(fnum, delt)
			Input(fnum, time1)
			Input(fnum, time2)
		End If
		If kvar = 10 Then
			Dim i As Object
			Input(fnum, xmm)
			' A fixed 100 pairs are read, so useri and userf must accept index 100.
			For i = 1 To 100
				Input(fnum, useri(i))
				Input(fnum, userf(i))
			Next i
			Input(fnum, time1)
			Input(fnum, time2)
			Input(fnum, xna)
			' xna packs the node in its integer part and an area in four decimals. For example,
			' 12.0035 gives xarea 35 and xna 12.
			xarea = xna - Fix(xna)
			xarea = 10000 * xarea
			xarea = Math.Round(xarea, 2)
			xna = Fix(xna)
		End If
		If kvar = 11 Then
			Input(fnum, xna)
			Input(fnum, time1)
			Input(fnum, time2)
		End If
		FileClose(fnum)
		' The file is deleted after reading, so loading this form again depends on FLD03 writing
		' it anew.
		Kill(fname)
		
		txtzn1.Text = CStr(zn1)
		txtzn2.Text = CStr(zn2)
		
	End Sub
	
	''' <summary>
	''' A value that is not numeric or lies outside 0 to 9999.99 cancels the focus change and shows
	''' a message. Only a valid value reaches zn1.
	''' </summary>
	Private Sub txtzn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtzn1.Text) Then
			Cancel = True
		Else
			If CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
				Cancel = True
			End If
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
		Else
			zn1 = CDbl(txtzn1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtzn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtzn2.Text) Then
			Cancel = True
		Else
			If CDbl(txtzn2.Text) < 0 Or CDbl(txtzn2.Text) > 9999.99 Then
				Cancel = True
			End If
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter downstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
		Else
			zn2 = CDbl(txtzn2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Pressing Enter runs the same range check as Validating and, on success, stores zn1 and moves
	''' focus to the downstream box. The key character is passed back unchanged.
	''' </summary>
	Private Sub txtzn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn1.KeyPress
		Dim Cancel As Boolean
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = Keys.Enter Then
			If Not IsNumeric(txtzn1.Text) Then
				Cancel = True
			Else
				If CDbl(txtzn1.Text) < 0 Or CDbl(txtzn1.Text) > 9999.99 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter upstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
			Else
				zn1 = CDbl(txtzn1.Text)
				txtzn2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Enter checks the downstream node the same way, stores zn2, and moves focus to the Continue
	''' button.
	''' </summary>
	Private Sub txtzn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress
		Dim Cancel As Boolean
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = Keys.Enter Then
			If Not IsNumeric(txtzn2.Text) Then
				Cancel = True
			Else
				If CDbl(txtzn2.Text) < 0 Or CDbl(txtzn2.Text) > 9999.99 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream node number in range [0. to 9999.99]", MsgBoxStyle.Exclamation)
			Else
				zn2 = CDbl(txtzn2.Text)
				cmmContinue.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
