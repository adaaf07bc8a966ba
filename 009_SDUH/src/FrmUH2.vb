' Collects one storm and watershed case: ID, storm frequency, area, 6- and 24-hour rainfall,
' adjusted curve number, lag and a unit-interval option. Each box is checked against a fixed
' range, and accepted text is copied into shared Module1 fields. Each box is checked twice: its
' KeyPress handler runs the check when Enter is pressed and moves focus to the next box, and its
' Validating handler runs it again when focus leaves, cancelling the move on a bad value. Entering
' the lag also relabels the six interval options through dlag so that one is marked as
' recommended. Continue rechecks all shared values in a fixed order, writes them to sduh.xyz,
' hides the form, shows Form1, calls SDUH and opens the file in WordPad.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class FrmUH2
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' File name and number shared by Command1 and cmmContinue; fnum is taken fresh from FreeFile
	''' before each open, so a number is used for only one open/close pair.
	''' </summary>
	Dim fname As Object
	Dim fnum As Short
	Dim Textline As Object
	Dim xlag1 As Double
	''' <summary>
	''' Lower and upper bounds shared by every validator; each handler sets both before testing and
	''' uses the same pair in its message, so the values only mean something inside the handler that
	''' set them.
	''' </summary>
	Dim temp1 As Double
	Dim temp2 As Double
	
	''' <summary>
	''' Closes FrmRENSAVIA, which the load handler shows beside this form, then this form, and End
	''' stops the whole application.
	''' </summary>
	Private Sub cmdExit_Click()
		FrmRENSAVIA.Close()
		Me.Close()
		
		Me.Close()
		End
	End Sub

    ''' <summary>
    ''' Removes any sduh.xyz in the current directory, then ends the application.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        fnum = FreeFile()
        fname = "sduh.xyz"

        ' Opening for Output creates sduh.xyz if it is absent or empties it if it exists, so the
        ' Kill that follows always finds a file to delete instead of raising an error when none
        ' existed.
        FileOpen(fnum, fname, OpenMode.Output)
        FileClose(fnum)
        Kill(fname)

        Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
        End

    End Sub


    ''' <summary>
    ''' Reads the interval choice from the six option buttons, then checks the shared values in a
    ''' fixed order and stops at the first failure with a beep and a message; the input file is
    ''' written and the run started only when all checks pass.
    ''' </summary>
    Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click

        Dim rout As Object
        Dim pout As Object
        Dim uaa As Double
        Dim ubb As Double
        Dim ucc As Double
        Dim udd As Double
        Dim uee As Double
        Dim uff As Double
        Dim ugg As Double

        ' Each checked button overwrites xktype, so with none checked xktype keeps whatever it
        ' held before, and only a value below 1 is rejected further down.
        If Optktype1.Checked = True Then
            xktype = 1
        End If
        If Optktype2.Checked = True Then
            xktype = 2
        End If
        If Optktype3.Checked = True Then
            xktype = 3
        End If
        If Optktype4.Checked = True Then
            xktype = 4
        End If
        If Optktype5.Checked = True Then
            xktype = 5
        End If
        If Optktype6.Checked = True Then
            xktype = 6
        End If

        id = Textid.Text
        ' The nested order is year, area, r6, r24, cn, xlag, xktype. For example, with year 10,
        ' area 5, r6 2.5 and r24 2.5, the r24 test fires because 2.5 <= 2.5, and nothing after it
        ' is checked.
        Select Case year_Renamed
            Case Is < 1
                Beep()
                MsgBox("Warning: Storm Frequency is not entered or less than minimum", MsgBoxStyle.Exclamation)

            Case Else
                Select Case area
                    Case Is < 0.1
                        Beep()
                        MsgBox("Warning: Watershed Area is not entered or less than minimum", MsgBoxStyle.Exclamation)
                    Case Else
                        Select Case r6
                            Case Is < 0.1
                                Beep()
                                MsgBox("Warning: 6-hr Rainfall is not entered or less than minimum", MsgBoxStyle.Exclamation)
                            Case Else
                                Select Case r24
                                    ' The minimum here is the current r6, so r24 has to be
                                    ' strictly larger; an entry equal to r6 passes the Validating
                                    ' handler but is stopped at this point.
                                    Case Is <= r6
                                        Beep()
                                        MsgBox("Warning: 24-hour Rainfall is not entered or must be greater than the 6-hour rainfall (" _
                                                & r6 & ")", MsgBoxStyle.Exclamation)
                                    Case Else
                                        Select Case cn
                                            Case Is < 20
                                                Beep()
                                                MsgBox("Warning: Adjusted Curve Number is not entered or less than minimum", MsgBoxStyle.Exclamation)
                                            Case Else
                                                Select Case xlag
                                                    Case Is < 0.1
                                                        Beep()
                                                        MsgBox("Warning: Watershed Lag is not entered or less than minimum", MsgBoxStyle.Exclamation)

                                                    Case Else
                                                        Select Case xktype
                                                            Case Is < 1
                                                                Beep()
                                                                MsgBox("Please Select an Unit-Interval Model", MsgBoxStyle.Exclamation)

                                                            Case Else

                                                                ' Output mode truncates any earlier sduh.xyz; the
                                                                ' relative name resolves against the current
                                                                ' directory, the same folder the load handler reads
                                                                ' its bitmap from.
                                                                fname = "sduh.xyz"
                                                                fnum = FreeFile()
                                                                FileOpen(fnum, fname, OpenMode.Output)
                                                                ' One value per line in this order: id, year, area,
                                                                ' r6, r24, cn, xlag, xktype. Any reader that takes
                                                                ' the file by position depends on this order.
                                                                PrintLine(fnum, id)
                                                                PrintLine(fnum, year_Renamed)
                                                                PrintLine(fnum, area)
                                                                PrintLine(fnum, r6)
                                                                PrintLine(fnum, r24)
                                                                PrintLine(fnum, cn)
                                                                PrintLine(fnum, xlag)
                                                                PrintLine(fnum, xktype)
                                                                ' The file is closed before SDUH runs and before
                                                                ' WordPad opens it, so all eight lines are written
                                                                ' to disk first.
                                                                FileClose(fnum)

                                                                Me.Hide()
                                                                Form1.Show()

                                                                ' rout is passed with pout to SDUH; the shown code
                                                                ' sets only rout, to 10.
                                                                rout = 10

                                                                Call SDUH(rout, pout)

                                                                ' wordpath is put in front of the WordPad command,
                                                                ' and sduh.xyz is passed as its argument; Shell
                                                                ' returns without waiting for the editor to close.
                                                                Shell(wordpath & "wordpad sduh.xyz", AppWinStyle.NormalFocus)

                                                        End Select


                                                End Select
                                        End Select
                                End Select
                        End Select
                End Select
        End Select

    End Sub


    Private Sub FrmUH2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' *** Load Button Picture

        Dim picname As String

        Dim gag As New Compatibility.VB6.FixedLengthString(20)

        ' The bitmap is looked up in the current directory, not the program folder. Backslashes
        ' are swapped for the platform separator so the same path works where the separator is
        ' '/'; Image.FromFile throws if the file is absent.
        picname = CurDir()
        picname = picname & "\" & "aesbutton1.bmp"
        Picture1.Image = Image.FromFile(Replace(picname, "\", IO.Path.DirectorySeparatorChar))

        ' FindWordPad runs here, before any Continue click can reach the Shell call that uses
        ' wordpath.
        Call FindWordPad()

        FrmRENSAVIA.Show()

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the year box. Select Case True takes the first true case, so
    ''' IsNumeric is tested before CDbl and non-numeric text never reaches the conversion. Example:
    ''' 0.5 is below 1.01, so Cancel keeps focus in the box and the message reads "range [1.01 to
    ''' 1000]".
    ''' </summary>
    Private Sub textyear_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Textyear.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp1 = 1.01
        temp2 = 1000
        Select Case True
            Case Not IsNumeric(Textyear.Text)
                Cancel = True
            Case CDbl(Textyear.Text) < temp1 Or
                  CDbl(Textyear.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter storm frequency in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            ' Only accepted text is stored; with Option Strict Off the string is converted
            ' implicitly to the field's type.
            Module1.year_Renamed = Textyear.Text
        End If
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Same range check as the year box, here over 0.1 to 10 inclusive.
    ''' </summary>
    Private Sub txtlag_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtlag.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp1 = 0.1
        temp2 = 10
        Select Case True
            Case Not IsNumeric(txtlag.Text)
                Cancel = True
            Case CDbl(txtlag.Text) < temp1 Or
                 CDbl(txtlag.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter watershed Lag time in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            Module1.xlag = txtlag.Text
        End If
        ' dlag is called after the If block whether or not the entry was accepted, so after a
        ' rejected entry it relabels from the xlag value stored earlier.
        Call dlag(xlag)
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Accepts 0.1 to 500; exactly 0.1 or 500 passes because both ends are tested with strict &lt;
    ''' and &gt;.
    ''' </summary>
    Private Sub txtarea_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtarea.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp1 = 0.1
        temp2 = 500
        Select Case True
            Case Not IsNumeric(txtarea.Text)
                Cancel = True
            Case CDbl(txtarea.Text) < temp1 Or
                 CDbl(txtarea.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter watershed area in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            Module1.area = txtarea.Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Accepts 0.1 to 10 inclusive. The 24-hour checks read Module1.r6, so a value stored here
    ''' shifts the lower bound for the 24-hour box.
    ''' </summary>
    Private Sub textr6_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Textr6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp1 = 0.1
        temp2 = 10
        Select Case True
            Case Not IsNumeric(Textr6.Text)
                Cancel = True
            Case CDbl(Textr6.Text) < temp1 Or
                 CDbl(Textr6.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter 6-hr rainfall in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            Module1.r6 = Textr6.Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub textr24_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Textr24.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        ' The lower bound is the stored 6-hour value, so this check depends on the r6 box having
        ' been accepted first; with r6 at 2.5 it accepts 2.5 through 25.
        temp1 = Module1.r6
        temp2 = 25
        Select Case True
            Case Not IsNumeric(Textr24.Text)
                Cancel = True
            Case CDbl(Textr24.Text) < temp1 Or
                 CDbl(Textr24.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter 24-hr rainfall in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            Module1.r24 = Textr24.Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Accepts a curve number from 20 to 100 inclusive, the same minimum cmmContinue tests.
    ''' </summary>
    Private Sub Txtcn_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtcn.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        temp1 = 20
        temp2 = 100
        Select Case True
            Case Not IsNumeric(Txtcn.Text)
                Cancel = True
            Case CDbl(Txtcn.Text) < temp1 Or
                 CDbl(Txtcn.Text) > temp2
                Cancel = True
        End Select
        If Cancel = True Then
            Beep()
            MsgBox("Please enter adjusted curve number in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
        Else
            Module1.cn = Txtcn.Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Relabels the six interval buttons and marks one as recommended by lag band: up to 1 gives 5
    ''' minutes, over 1 to 1.5 gives 10, over 1.5 to 2 gives 15, over 2 to 3 gives 20, over 3 to 6
    ''' gives 30, and over 6 gives 60. For a lag of 2.4 the fourth band matches, so the 20-minute
    ''' button is marked.
    ''' </summary>
    Private Sub dlag(ByRef xxlag As Double)

        Select Case True
            Case xxlag <= 1
                Optktype1.Text = "5-Minutes  <==Recommended"
                Optktype2.Text = "10-Minutes"
                Optktype3.Text = "15-Minutes"
                Optktype4.Text = "20-Minutes"
                Optktype5.Text = "30-Minutes"
                Optktype6.Text = "60-Minutes"
                ' The check moves onto the recommended button only when xktype is 3; any other
                ' stored choice leaves the checked button as it is.
                If xktype = 3 Then Optktype1.Checked = True
            Case xxlag > 1 And xxlag <= 1.5
                Optktype1.Text = "5-Minutes"
                Optktype2.Text = "10-Minutes  <==Recommended"
                Optktype3.Text = "15-Minutes"
                Optktype4.Text = "20-Minutes"
                Optktype5.Text = "30-Minutes"
                Optktype6.Text = "60-Minutes"
                If xktype = 3 Then Optktype2.Checked = True
            Case xxlag > 1.5 And xxlag <= 2
                Optktype1.Text = "5-Minutes"
                Optktype2.Text = "10-Minutes"
                Optktype3.Text = "15-Minutes  <==Recommended"
                Optktype4.Text = "20-Minutes"
                Optktype5.Text = "30-Minutes"
                Optktype6.Text = "60-Minutes"
                If xktype = 3 Then Optktype3.Checked = True
            Case xxlag > 2 And xxlag <= 3
                Optktype1.Text = "5-Minutes"
                Optktype2.Text = "10-Minutes"
                Optktype3.Text = "15-Minutes"
                Optktype4.Text = "20-Minutes  <==Recommended"
                Optktype5.Text = "30-Minutes"
                Optktype6.Text = "60-Minutes"
                If xktype = 3 Then Optktype4.Checked = True
            Case xxlag > 3 And xxlag <= 6
                Optktype1.Text = "5-Minutes"
                Optktype2.Text = "10-Minutes"
                Optktype3.Text = "15-Minutes"
                Optktype4.Text = "20-Minutes"
                Optktype5.Text = "30-Minutes  <==Recommended"
                Optktype6.Text = "60-Minutes"
                If xktype = 3 Then Optktype5.Checked = True
            Case xxlag > 6
                Optktype1.Text = "5-Minutes"
                Optktype2.Text = "10-Minutes"
                Optktype3.Text = "15-Minutes"
                Optktype4.Text = "20-Minutes"
                Optktype5.Text = "30-Minutes"
                Optktype6.Text = "60-Minutes  <==Recommended"
                If xktype = 3 Then Optktype6.Checked = True

            ' Every real lag matches one band above; only a value that fails every comparison,
            ' such as NaN, lands here and leaves the labels unchanged.
            Case Else

        End Select

    End Sub


    ''' <summary>
    ''' Enter (code 13) stores the ID text in id and moves focus to the year box; the ID is not
    ''' range-checked.
    ''' </summary>
    Private Sub textid_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Textid.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            id = Textid.Text
            Textyear.Focus()
        End If
        ' Writing KeyAscii back and marking a zero as handled would let this handler swallow a key
        ' by setting it to 0; since it stays as typed, every key still reaches the box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On Enter, repeats the year range check from the Validating handler. Only on success does it
    ''' store the value and move to the area box; a bad value leaves focus in place with the same
    ''' message.
    ''' </summary>
    Private Sub textyear_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Textyear.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = 1.01
            temp2 = 1000
            Select Case True
                Case Not IsNumeric(Textyear.Text)
                    cancel1 = True
                Case CDbl(Textyear.Text) < temp1 Or
                    CDbl(Textyear.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter storm frequency in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.year_Renamed = Textyear.Text
                txtarea.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On Enter, checks the lag and stores it if it lies in 0.1 to 10. Focus is not moved, because
    ''' lag is the last box in the Enter chain id, year, area, r6, r24, cn, lag.
    ''' </summary>
    Private Sub txtlag_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtlag.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = 0.1
            temp2 = 10
            Select Case True
                Case Not IsNumeric(txtlag.Text)
                    cancel1 = True
                Case CDbl(txtlag.Text) < temp1 Or
                        CDbl(txtlag.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter subarea Lag time in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.xlag = txtlag.Text
            End If
            ' dlag runs on every Enter, after the store, so the recommendation follows the lag
            ' just accepted, or the earlier one if this entry failed.
            Call dlag(xlag)
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On Enter, stores an area in 0.1 to 500 and moves to the 6-hour rainfall box.
    ''' </summary>
    Private Sub txtarea_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtarea.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = 0.1
            temp2 = 500
            Select Case True
                Case Not IsNumeric(txtarea.Text)
                    cancel1 = True
                Case CDbl(txtarea.Text) < temp1 Or
                        CDbl(txtarea.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter watershed area in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.area = txtarea.Text
                Textr6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On Enter, stores a 6-hour rainfall in 0.1 to 10 and moves to the 24-hour box, where the
    ''' stored value becomes the lower bound.
    ''' </summary>
    Private Sub textr6_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Textr6.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = 0.1
            temp2 = 10
            Select Case True
                Case Not IsNumeric(Textr6.Text)
                    cancel1 = True
                Case CDbl(Textr6.Text) < temp1 Or
                        CDbl(Textr6.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter 6-hr rainfall in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.r6 = Textr6.Text
                Textr24.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On Enter, requires r6 &lt; value &lt;= 25. The lower end is tested with &lt;=, so with r6 at
    ''' 2.5 an entry of 2.5 is refused, and the message opens with "(" to show that end is excluded.
    ''' </summary>
    Private Sub Textr24_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Textr24.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = Module1.r6
            temp2 = 25
            Select Case True
                Case Not IsNumeric(Textr24.Text)
                    cancel1 = True
                Case CDbl(Textr24.Text) <= temp1 Or
                        CDbl(Textr24.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter 24-hr rainfall in range (" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.r24 = Textr24.Text
                Txtcn.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On Enter, stores a curve number in 20 to 100 and moves to the lag box, the last box in the
    ''' chain.
    ''' </summary>
    Private Sub Txtcn_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtcn.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim cancel1 As Object
        cancel1 = False
        If KeyAscii = 13 Then
            temp1 = 20
            temp2 = 100
            Select Case True
                Case Not IsNumeric(Txtcn.Text)
                    cancel1 = True
                Case CDbl(Txtcn.Text) < temp1 Or
                        CDbl(Txtcn.Text) > temp2
                    cancel1 = True
            End Select
            If CBool(cancel1) = True Then
                Beep()
                MsgBox("Please enter adjusted curve number in range [" & temp1 & " to " & temp2 & "]", MsgBoxStyle.Exclamation)
            Else
                Module1.cn = Txtcn.Text
                txtlag.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

End Class
