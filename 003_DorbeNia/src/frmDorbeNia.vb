' Shows a text file, named by the module-level g_strFileName, in pages of 17 lines, and can print
' it. The field it holds the current page index. Each navigation handler changes it and then calls
' ReadABit, which rereads the file from the start, shows that page and enables or disables the
' navigation buttons to match. The load handler shows page 0 first and then lays out the controls.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Friend Class frmDorbeNia
	Inherits System.Windows.Forms.Form

    Const copyright As String = "Copyright (c) 1996-2013 Norvale Systems Ltd.   All Rights Reserved"


    'word to begin reading file at for this page
	Dim it As Integer


    Public Sub ReadABit()

        Dim strT As String

        If it = 0 Then 'disable BOF cmd button
            cmdUP.Enabled = False
            cmdBOF.Enabled = False
        Else
            cmdUP.Enabled = True
            cmdBOF.Enabled = True
        End If

        'load 17 lines of g_strFileName

        Dim kl, ku As Integer
        ' For it = 2 this gives kl = 35 and ku = 51, the lines shown.
        kl = (it * 17) + 1
        ku = (it * 17) + 17

        Dim lker As String
        ' Put before every line, so the shown text starts with an empty line.
        lker = vbCrLf

        Dim RedFile As String
        RedFile = modDorbeNia.g_strFileName
        Dim tot(ku) As String
        Dim outt As Integer
        Dim gelx As Integer

        FileOpen(1, RedFile, OpenMode.Input)
        ' Reads it+1 batches of 17 lines into the same slots, keeping only the last batch. This
        ' skips the lines of earlier pages. For it = 2, three batches are read and only the third
        ' is kept.
        For gelx = 0 To it

            For outt = kl To ku

                ' Checked before each read, so a short last page stops cleanly and leaves Down and
                ' End disabled.
                If EOF(1) = True Then

                    cmdDOWN.Enabled = False 'disable down button at end of file
                    cmdEOF.Enabled = False 'disable down button at end of file
                    GoTo DoneReading
                Else
                    cmdDOWN.Enabled = True
                    cmdEOF.Enabled = True
                End If

                tot(outt) = LineInput(1)
                If gelx = it Then strT = strT & lker & tot(outt)
            Next outt

        Next gelx

        ' Covers a file that ends exactly on a page boundary, where the loop finishes without
        ' meeting end of file inside it.
        If EOF(1) = True Then
            cmdDOWN.Enabled = False 'disable down button at end of file
            cmdEOF.Enabled = False 'disable down button at end of file
        End If

DoneReading:

        'try monospaced font
        txtFILE.Font = VB6.FontChangeName(txtFILE.Font, "Courier New")

        txtFILE.Text = strT
        ' Both paths reach here, so file number 1 is always closed.
        FileClose(1)

    End Sub


	Private Sub cmdBOF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBOF.Click
		
		' Goes back five pages, but never below page 0.
		If it > 5 Then
			it = it - 5
		Else : it = 0
		End If
		
		
		ReadABit()
		
	End Sub
	
	Private Sub cmdDOWN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDOWN.Click
		
		it = it + 1
		
		
		ReadABit()
		
	End Sub
	
	Private Sub cmdEOF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEOF.Click
		
		Dim n As Integer
		' Moves ahead at most five pages. It stops early once ReadABit has disabled Down at end of
		' file.
		For n = 1 To 5
			If Not cmdDOWN.Enabled Then Exit For
			it = it + 1
			ReadABit()
		Next n
		
	
		ReadABit()
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		it = 0
		
		End
		
	End Sub
	
	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
		
        Dim Printer As New Printer
        Dim strPrint As String
        Dim REDFILE As String
        Dim FNUM As Short

        REDFILE = modDorbeNia.g_strFileName

        ' A free number avoids clashing with the fixed file number 1 used by ReadABit.
        FNUM = FreeFile()
        FileOpen(FNUM, REDFILE, OpenMode.Input)
        Try

        Do While Not EOF(FNUM)

            strPrint = LineInput(FNUM)

            ' Gives each printed line the same left offset, in the printer's scale units.
            Printer.CurrentX = 750
            Printer.Print(strPrint)

        Loop

		Printer.EndDoc()
        Finally
		' Runs even if printing throws, so the file handle is released.
		FileClose(FNUM)
        End Try


	End Sub
	
	Private Sub cmdUP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUP.Click
		
		it = it - 1

		ReadABit()
		
	End Sub
	
	Private Sub frmDorbeNia_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		ReadABit()

        Me.Text = "Norvale Information File"

        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)

        'size txtFile to fill size of form
        Me.txtFILE.SetBounds(0, 0, VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width)), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.ClientRectangle.Height) - 975))

        Dim formHeight As Object = VB6.PixelsToTwipsY(Me.ClientRectangle.Height)
        Dim formWidth As Object = VB6.PixelsToTwipsX(Me.ClientRectangle.Width)

        ' Y simplifies to formHeight - 847.5 twips. For a 6000-twip client area that is 5152.5,
        ' inside the 975-twip strip below the text box. X puts the box at 1/8 of the free width,
        ' and the next line uses 7/8.
        picTextForm.SetBounds(VB6.TwipsToPixelsX((formWidth - VB6.PixelsToTwipsX(Me.picTextForm.Width)) / 8), VB6.TwipsToPixelsY((formHeight - (formHeight - 975)) / 2 + ((formHeight - 975) - 360)), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
        picTextForm2.SetBounds(VB6.TwipsToPixelsX(7 * (formWidth - VB6.PixelsToTwipsX(Me.picTextForm.Width)) / 8), VB6.TwipsToPixelsY((formHeight - (formHeight - 975)) / 2 + ((formHeight - 975) - 360)), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

    End Sub
End Class
