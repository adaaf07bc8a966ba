Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time focus tries to leave the S3 box, and keeps StGhike in step with what the box
    ''' accepts. Worked case: "0.3" passes IsNumeric but is above 0.25, so the box beeps, shows the
    ''' message, keeps focus, and leaves StGhike unchanged. "0.25" and "0.0001" both pass, because
    ''' the comparisons are strict and both ends of the range are allowed.
    ''' </summary>
    Private Sub fraJ1TextJcS3_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcS3.Validating
		' Starting from e.Cancel keeps a cancel already set by an earlier handler; this handler
		' can only add a rejection, never lift one.
		Dim Cancel As Boolean = e.Cancel
		
		' An empty or non-numeric box fails IsNumeric here. The ElseIf is only reached after
		' IsNumeric passed, so CDbl is never handed text it cannot convert.
		If Not IsNumeric(fraJ1TextJcS3.Text) Then
			Cancel = True
		ElseIf CDbl(fraJ1TextJcS3.Text) < 0.0001 Or CDbl(fraJ1TextJcS3.Text) > 0.25 Then 
			Cancel = True
		End If
		
		' When g_bCancel is set, this handler lets focus leave whatever the box holds and stores
		' nothing. It then clears the flag, so only this one validation is skipped. The range
		' result computed above is discarded in that case.
		If g_bCancel Then
			e.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		
		' Setting e.Cancel to True below keeps focus in this box. A rejected entry leaves the
		' stored value at whatever was last accepted.
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
		Else
			' The shared value changes only on an accepted entry, and never while g_bCancel is
			' set.
			StGhike = CDbl(fraJ1TextJcS3.Text)
		End If
		e.Cancel = Cancel
	End Sub
	
    ''' <summary>
    ''' Checks the D3 box against 3 to X and stores StGutter on success. X is set per call from
    ''' UnitsValue, so the same text can pass or fail depending on it. For example, "500" is
    ''' rejected with UnitsValue 0 (500 &gt; 240) and accepted with UnitsValue 1 (500 &lt;= 6000).
    ''' Both bounds are inclusive, so "3" and "240" pass under UnitsValue 0.
    ''' </summary>
    Private Sub fraJ1TextJcD3_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcD3.Validating
		Dim Cancel As Boolean = e.Cancel
		
		Dim X As Double
		
        ' The upper limit depends on UnitsValue: 240 when it is 0, and 6000 for any other value.
        ' The lower limit of 3 is the same in both cases.
        If UnitsValue = 0 Then X = 240 Else X = 6000
		
		If Not IsNumeric(fraJ1TextJcD3.Text) Then
			Cancel = True
        ElseIf CDbl(fraJ1TextJcD3.Text) < 3 Or CDbl(fraJ1TextJcD3.Text) > X Then
			Cancel = True
		End If
		
		' This branch sets e.Cancel to False outright rather than leaving it alone. So it also
		' clears a cancel that arrived with the event, and it does so whether the text passed or
		' failed the checks above.
		If g_bCancel Then
			e.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		
        If Cancel Then
            Beep()
            ' The message is picked by UnitsValue so that it quotes the same upper limit used in
            ' the check above.
            If UnitsValue = 0 Then MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
            If UnitsValue = 1 Then MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
        Else
            StGutter = CDbl(fraJ1TextJcD3.Text)
        End If
        e.Cancel = Cancel

	End Sub
	
    ''' <summary>
    ''' Uses the same UnitsValue-dependent limits as the D3 handler and the D1 KeyPress handler, and
    ''' stores into ChannelBase. If a limit here changes, those other two checks and their message
    ''' texts must change with it, or Enter and focus-leave will accept different ranges.
    ''' </summary>
    Private Sub fraJ1TextJcD1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcD1.Validating
        Dim Cancel As Boolean = e.Cancel

        Dim X As Double

        If UnitsValue = 0 Then X = 240 Else X = 6000

        ' IsNumeric is tested first, so the two CDbl calls in the ElseIf only ever see convertible
        ' text. Or does not short-circuit, but both conversions are safe once IsNumeric has
        ' passed.
        If Not IsNumeric(fraJ1TextJcD1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcD1.Text) < 3 Or CDbl(fraJ1TextJcD1.Text) > X Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            If UnitsValue = 0 Then MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
            If UnitsValue = 1 Then MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
        Else
            ChannelBase = CDbl(fraJ1TextJcD1.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
	
    ''' <summary>
    ''' Accepts -100 through 10000 inclusive and stores StIwidth. Negative entries such as "-50"
    ''' pass, while "-100.5" is rejected. The same range is used for the Fl1 box.
    ''' </summary>
    Private Sub fraJ1TextJcFl3_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcFl3.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcFl3.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcFl3.Text) < -100 Or CDbl(fraJ1TextJcFl3.Text) > 10000 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
        Else
            StIwidth = CDbl(fraJ1TextJcFl3.Text)
        End If
        e.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Holds the same 0.0001 to 0.25 range as the S3 box, but stores into ChannelQ. The S1 KeyPress
    ''' handler repeats this check on Enter, so the two must be kept identical.
    ''' </summary>
    Private Sub fraJ1TextJcS1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcS1.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcS1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcS1.Text) < 0.0001 Or CDbl(fraJ1TextJcS1.Text) > 0.25 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0001 to .25]", MsgBoxStyle.Exclamation)
        Else
            ChannelQ = CDbl(fraJ1TextJcS1.Text)
        End If
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Accepts 0 to 100 inclusive, zero included, and stores ChannelZ1. The same range is repeated
    ''' in the Depth2 KeyPress handler.
    ''' </summary>
    Private Sub fraJ1TextJcDepth2_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcDepth2.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcDepth2.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcDepth2.Text) < 0 Or CDbl(fraJ1TextJcDepth2.Text) > 100 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ChannelZ1 = CDbl(fraJ1TextJcDepth2.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
    ''' <summary>
    ''' Accepts 0 to 100 inclusive and stores ChannelDepth. This is the focus-leave counterpart of
    ''' the Depth1 KeyPress check, so Tab or a mouse click gets the same range as Enter.
    ''' </summary>
    Private Sub fraJ1TextJcDepth1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcDepth1.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcDepth1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcDepth1.Text) < 0 Or CDbl(fraJ1TextJcDepth1.Text) > 100 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ChannelDepth = CDbl(fraJ1TextJcDepth1.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
    ''' <summary>
    ''' The lower test is &lt;= 0, so zero itself is rejected here. For example, "0" fails and shows
    ''' the message, while "0.5" is accepted into ChannelZ2. This differs from the QQ3 check, which
    ''' lets zero through.
    ''' </summary>
    Private Sub fraJ1TextJcQQ1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcQQ1.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcQQ1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcQQ1.Text) <= 0 Or CDbl(fraJ1TextJcQQ1.Text) > 10000 Then
            Cancel = True
        End If

        ' g_bCancel is shared by every Validating handler in this class. Whichever handler runs
        ' first after it is set consumes it, and the handlers that run after that validate
        ' normally.
        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ChannelZ2 = CDbl(fraJ1TextJcQQ1.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
	''' <summary>
	''' Accepts .008 to .9999 inclusive and stores ChannelSlope. "1" is rejected because it exceeds
	''' .9999, and ".005" is rejected because it is below .008.
	''' </summary>
	Private Sub fraJ1TextJcXn1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcXn1.Validating
		Dim Cancel As Boolean = e.Cancel
		
		If Not IsNumeric(fraJ1TextJcXn1.Text) Then
			Cancel = True
		ElseIf CDbl(fraJ1TextJcXn1.Text) < 0.008 Or CDbl(fraJ1TextJcXn1.Text) > 0.9999 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			e.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation)
		Else
			ChannelSlope = CDbl(fraJ1TextJcXn1.Text)
		End If
		e.Cancel = Cancel
	End Sub
	
    ''' <summary>
    ''' Accepts -100 through 10000 and stores ChannelMannings. The Fl1 KeyPress handler repeats the
    ''' same range when Enter is pressed.
    ''' </summary>
    Private Sub fraJ1TextJcFL1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcFl1.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcFl1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcFl1.Text) < -100 Or CDbl(fraJ1TextJcFl1.Text) > 10000 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ChannelMannings = CDbl(fraJ1TextJcFl1.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
    ''' <summary>
    ''' Uses the same .008 to .9999 range as the Xn1 box, but writes StXlip.
    ''' </summary>
    Private Sub fraJ1TextJcXn3_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcXn3.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcXn3.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcXn3.Text) < 0.008 Or CDbl(fraJ1TextJcXn3.Text) > 0.9999 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation)
        Else
            StXlip = CDbl(fraJ1TextJcXn3.Text)
        End If
        e.Cancel = Cancel
    End Sub
	
    ''' <summary>
    ''' Caps at 89, one below the Ang3 box's cap of 90, and stores the result in StXwidth. For
    ''' example, "90" is rejected here but accepted in Ang3.
    ''' </summary>
    Private Sub fraJ1TextJcAng1_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcAng1.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcAng1.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcAng1.Text) < 0 Or CDbl(fraJ1TextJcAng1.Text) > 89 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 89]", MsgBoxStyle.Exclamation)
        Else
            StXwidth = CDbl(fraJ1TextJcAng1.Text)
        End If
        e.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Accepts 0 to 90 inclusive and stores into Ang3, a name shared with nothing else in this
    ''' class except this handler.
    ''' </summary>
    Private Sub fraJ1TextJcAng3_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcAng3.Validating
        Dim Cancel As Boolean = e.Cancel

        If Not IsNumeric(fraJ1TextJcAng3.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcAng3.Text) < 0 Or CDbl(fraJ1TextJcAng3.Text) > 90 Then
            Cancel = True
        End If

        If g_bCancel Then
            e.Cancel = False
            g_bCancel = False
            Exit Sub
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 90]", MsgBoxStyle.Exclamation)
        Else
            Ang3 = CDbl(fraJ1TextJcAng3.Text)
        End If
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Enter on this box validates and stores as its Validating handler does, then advances focus.
    ''' Calling Focus on the next box normally raises this box's Validating handler as focus leaves,
    ''' so the range is checked and the value stored a second time.
    ''' </summary>
    Private Sub fraJ1TextJcDepth1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcDepth1.KeyPress
        Dim i As Short
        ' Cancel stays Nothing unless a check fails. With Option Strict Off, If Nothing is read as
        ' False, so a valid entry takes the Else branch.
        Dim Cancel As Object
        ' Code 13 is the carriage return sent by the Enter key; every other key skips the checks.
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcDepth1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcDepth1.Text) < 0 Or CDbl(fraJ1TextJcDepth1.Text) > 100 Then
                Cancel = True
            End If
            ' A failed check leaves focus here; the user must correct the text and press Enter
            ' again to move on.
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                ChannelDepth = CDbl(fraJ1TextJcDepth1.Text)
                ' Enter moves focus only after a valid entry, so a rejected value keeps the user
                ' in place. The chain is Depth1, Depth2, QQ1, D1, Xn1, S1, Fl1, Ang1, QQ3, then D3
                ' or the Next button.
                fraJ1TextJcDepth2.Focus()
            End If
        End If
        ' The character is written back unchanged. Handled is set only when the key was NUL, so
        ' Enter and ordinary keys still reach the box.
        eventArgs.KeyChar = Chr(i)
        ' Only a NUL character is swallowed. Enter itself is passed through to the text box after
        ' the checks above.
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same 0 to 100 check as the Depth2 Validating handler. On success it stores ChannelZ1 and
    ''' moves focus to QQ1.
    ''' </summary>
    Private Sub fraJ1TextJcDepth2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcDepth2.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcDepth2.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcDepth2.Text) < 0 Or CDbl(fraJ1TextJcDepth2.Text) > 100 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                ChannelZ1 = CDbl(fraJ1TextJcDepth2.Text)
                fraJ1TextJcQQ1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Repeats the QQ1 rule that zero is rejected (&lt;= 0). On success it stores ChannelZ2 and
    ''' moves focus to D1.
    ''' </summary>
    Private Sub fraJ1TextJcQQ1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcQQ1.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcQQ1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcQQ1.Text) <= 0 Or CDbl(fraJ1TextJcQQ1.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ChannelZ2 = CDbl(fraJ1TextJcQQ1.Text)
                fraJ1TextJcD1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Validating handler, X is declared here but assigned only when Enter is pressed,
    ''' since other keys never read it.
    ''' </summary>
    Private Sub fraJ1TextJcD1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcD1.KeyPress
        Dim i As Short
        Dim X As Double
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            ' The limit is picked inside the Enter branch, so it follows the UnitsValue in force
            ' at the moment Enter is pressed.
            If UnitsValue = 0 Then X = 240 Else X = 6000
            If Not IsNumeric(fraJ1TextJcD1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcD1.Text) < 3 Or CDbl(fraJ1TextJcD1.Text) > X Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                If UnitsValue = 0 Then MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
                If UnitsValue = 1 Then MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
            Else
                ChannelBase = CDbl(fraJ1TextJcD1.Text)
                ' Xn1 follows D1 in the Enter chain.
                fraJ1TextJcXn1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same .008 to .9999 check as Xn1's Validating handler. On success it stores ChannelSlope and
    ''' moves focus to S1.
    ''' </summary>
    Private Sub fraJ1TextJcXn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcXn1.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcXn1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcXn1.Text) < 0.008 Or CDbl(fraJ1TextJcXn1.Text) > 0.9999 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation)
            Else
                ChannelSlope = CDbl(fraJ1TextJcXn1.Text)
                fraJ1TextJcS1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
    ''' <summary>
    ''' Same 0.0001 to 0.25 check as S1's Validating handler. On success it stores ChannelQ and
    ''' moves focus to Fl1.
    ''' </summary>
    Private Sub fraJ1TextJcS1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcS1.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcS1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcS1.Text) < 0.0001 Or CDbl(fraJ1TextJcS1.Text) > 0.25 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0001 to .25]", MsgBoxStyle.Exclamation)
            Else
                ChannelQ = CDbl(fraJ1TextJcS1.Text)
                fraJ1TextJcFl1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same -100 to 10000 check as Fl1's Validating handler. On success it stores ChannelMannings
    ''' and moves focus to Ang1.
    ''' </summary>
    Private Sub fraJ1TextJcFL1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcFl1.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcFl1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcFl1.Text) < -100 Or CDbl(fraJ1TextJcFl1.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ChannelMannings = CDbl(fraJ1TextJcFl1.Text)
                fraJ1TextJcAng1.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same 0 to 89 check as Ang1's Validating handler. On success it stores StXwidth and hands
    ''' focus to QQ3.
    ''' </summary>
    Private Sub fraJ1TextJcAng1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcAng1.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcAng1.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcAng1.Text) < 0 Or CDbl(fraJ1TextJcAng1.Text) > 89 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 89]", MsgBoxStyle.Exclamation)
            Else
                StXwidth = CDbl(fraJ1TextJcAng1.Text)
                ' QQ3 is next in the chain. Its own handler decides whether focus goes on to D3 or
                ' to the Next button.
                fraJ1TextJcQQ3.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter on QQ3 both stores StCurb and decides whether the second group of boxes (D3, Xn3, S3,
    ''' Fl3, Ang3) is shown. Zero is inside the allowed 0 to 10000 range here, and zero is exactly
    ''' the value that hides the group. For example, "0" hides the five boxes and jumps to Next,
    ''' while "2.5" shows them and moves into D3.
    ''' </summary>
    Private Sub fraJ1TextJcQQ3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcQQ3.KeyPress
        Dim i As Short
        Dim Cancel As Object
        i = Asc(eventArgs.KeyChar)
        If i = 13 Then
            If Not IsNumeric(fraJ1TextJcQQ3.Text) Then
                Cancel = True
            ElseIf CDbl(fraJ1TextJcQQ3.Text) < 0 Or CDbl(fraJ1TextJcQQ3.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation)
                ' Exit Sub skips the KeyChar write-back below. Because this key is Enter, not NUL,
                ' that write-back would not have set Handled anyway.
                Exit Sub
            Else
                StCurb = CDbl(fraJ1TextJcQQ3.Text)
            End If
            ' This runs only after an accepted entry, so visibility follows the StCurb just
            ' stored from the text in the box.
            If StCurb = 0 Then
                ' With Option Strict Off, the string "False" is converted to Boolean at run time.
                ' Hiding these five boxes also takes them out of the tab path.
                fraJ1TextJcD3.Visible = "False"
                ' These five assignments must stay paired with the five in the Else branch. Any
                ' box added to one list and not the other would stay hidden, or stay shown, after
                ' StCurb changes.
                fraJ1TextJcXn3.Visible = "False"
                fraJ1TextJcS3.Visible = "False"
                fraJ1TextJcFl3.Visible = "False"
                fraJ1TextJcAng3.Visible = "False"
                ' With the second group hidden, focus skips straight to the Next button.
                fraJ1CmmJcNext.Focus()
            Else
                ' Visibility is reset on every accepted Enter, so changing StCurb from 0 to a
                ' non-zero value brings back boxes that an earlier Enter hid.
                fraJ1TextJcD3.Visible = "True"
                fraJ1TextJcXn3.Visible = "True"
                fraJ1TextJcS3.Visible = "True"
                fraJ1TextJcFl3.Visible = "True"
                fraJ1TextJcAng3.Visible = "True"
                ' With the group shown, focus continues into its first field, D3.
                fraJ1TextJcD3.Focus()
            End If
        End If
        ' Reached for every key except a rejected Enter, which left earlier through Exit Sub.
        eventArgs.KeyChar = Chr(i)
        If i = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    
	
End Class
