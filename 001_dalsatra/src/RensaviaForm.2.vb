' Loads a saved set of 35 entries from a fixed text file into this form's text boxes, and keeps
' the shared array model in step with which boxes hold text. On load, after the DALSATRA call, the
' array is cleared. Each pair of file lines then sets one text box and its model slot, and one
' last line goes to Kban. After that, each TextChanged handler rewrites its slot as 1 when its box
' holds non-blank text and as 0 when it is blank, so user edits reach model with no separate save
' step. The exit button closes the form and then ends the whole application.
Option Strict Off
Option Explicit On
Partial Friend Class RensaviaForm
	Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "
#End Region 

    ''' <summary>
    ''' Close raises the form's closing events first. The End statement that follows then stops the
    ''' whole program at once, not just this form, so nothing after it in this handler ever runs.
    ''' </summary>
    Private Sub cmmExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmExit.Click
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Reads the file as fixed-order pairs: a numeric line, then the display text for one box. The
    ''' file must hold at least 71 lines, which are 35 pairs plus one value for Kban. Lines after
    ''' the 71st are never read. The box and slot that each pair belongs to are set only by the
    ''' order of the blocks below.
    ''' </summary>
    Private Sub FrmRENSAVIA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim I As Short
        Dim dato As Double
        ' dato2 is an Object, so under Option Strict Off the string from LineInput can go straight
        ' into a Text property or be converted to Double without explicit casts.
        Dim dato2 As Object
        Dim replica As Short
        Dim archivo As String
        Dim archcode As Short
        Dim flag As Short
        replica = 1
        ' replica is set to 1 just before this call. Whatever DALSATRA does with it finishes
        ' before the file is opened.
        DALSATRA(replica)
        ' model must accept indexes 1 to 50. Slots 36 to 50 are only zeroed here, and slots 1
        ' to 35 are overwritten from the file below. This loop runs after DALSATRA, so any
        ' value that call left in model(1..50) is discarded.
        For I = 1 To 50
            model(I) = 0
        Next I
        flag = 0
        ' FreeFile returns the next file number not in use, so this handle cannot collide with
        ' another file opened through the same number-based file functions.
        archcode = FreeFile
        archivo = “c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ”
        ' Input mode opens the file read-only. If the file does not exist, FileOpen throws, and
        ' none of the boxes, slots or Kban are loaded.
        FileOpen(archcode, archivo, OpenMode.Input)

        ' The first line of each pair is the numeric value. Assigning it to the Double dato
        ' converts the text as a number, the same as the explicit CDbl used from slot 4 on. A line
        ' that is not a number throws InvalidCastException.
        dato2 = LineInput(archcode)
        dato = dato2
        dato2 = LineInput(archcode)
        ' Setting Text can raise TxtRatOC_TextChanged, which briefly writes 1 or 0 into model(1).
        ' The assignment two lines down runs later, so its value is the one that remains.
        TxtRatOC.Text = dato2
        ' A zero value blanks the box even when the file gave it text, so a zero record always
        ' shows as an empty box.
        If dato = 0 Then TxtRatOC.Text = “”
        ' The slot takes the file's number, not the handler's 0/1 flag, so values other than 1
        ' survive loading. CInt rounds halves to the nearest even integer: 2.5 gives 2 and 3.5
        ' gives 4. A value of 0.4 passes the zero test above, so the box keeps its text, yet CInt
        ' gives 0, leaving the slot at 0 while the box shows text. A value too large for CInt
        ' throws OverflowException.
        model(1) = CInt(dato)

        dato2 = LineInput(archcode)
        dato = dato2
        dato2 = LineInput(archcode)
        TxtRatSB.Text = dato2
        If dato = 0 Then TxtRatSB.Text = “”
        ' If the file gives a nonzero value with an empty text line, the box stays empty while the
        ' slot stays nonzero, because the handler's 0 is overwritten here.
        model(2) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = dato2
        dato2 = LineInput(archcode)
        TxtRatKN.Text = dato2
        If dato = 0 Then TxtRatKN.Text = “”
        model(3) = CInt(dato)
        dato2 = LineInput(archcode)
        ' From this block on, CDbl is written out; it behaves the same as the implicit conversion
        ' used in the first three blocks.
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatSJ.Text = dato2
        If dato = 0 Then TxtRatSJ.Text = “”
        model(4) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatCL.Text = dato2
        If dato = 0 Then TxtRatCL.Text = “”
        model(5) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatMora.Text = dato2
        If dato = 0 Then TxtRatMora.Text = “”
        model(6) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatLA.Text = dato2
        If dato = 0 Then TxtRatLA.Text = “”
        model(7) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatRV.Text = dato2
        If dato = 0 Then TxtRatRV.Text = “”
        model(8) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRatSD.Text = dato2
        If dato = 0 Then TxtRatSD.Text = “”
        model(9) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtRATHEC1.Text = dato2
        If dato = 0 Then TxtRATHEC1.Text = “”
        model(10) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtUHOC.Text = dato2
        If dato = 0 Then TxtUHOC.Text = “”
        model(11) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        ' Each block reads the next two lines, so inserting or removing a block shifts every later
        ' slot and requires the same change in the file layout.
        UhsbTextBox.Text = dato2
        If dato = 0 Then UhsbTextBox.Text = “”
        model(12) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        UhknTextBox.Text = dato2
        If dato = 0 Then UhknTextBox.Text = “”
        model(13) = CInt(dato)

        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        UhsjTextBox.Text = dato2
        If dato = 0 Then UhsjTextBox.Text = “”
        model(14) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        UhclTextBox.Text = dato2
        If dato = 0 Then UhclTextBox.Text = “”
        model(15) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        UhrvTextBox.Text = dato2
        If dato = 0 Then UhrvTextBox.Text = “”
        model(16) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        UhsdTextBox.Text = dato2
        If dato = 0 Then UhsdTextBox.Text = “”
        model(17) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtFLOC.Text = dato2
        If dato = 0 Then TxtFLOC.Text = “”
        model(18) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        FlsbTextBox.Text = dato2
        If dato = 0 Then FlsbTextBox.Text = “”
        model(19) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        FlknTextBox.Text = dato2
        If dato = 0 Then FlknTextBox.Text = “”
        model(20) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        FlsjTextBox.Text = dato2
        If dato = 0 Then FlsjTextBox.Text = “”
        model(21) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtFLCL.Text = dato2
        If dato = 0 Then TxtFLCL.Text = “”
        model(22) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        FlrvTextBox.Text = dato2
        If dato = 0 Then FlrvTextBox.Text = “”
        model(23) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtFLSD.Text = dato2
        If dato = 0 Then TxtFLSD.Text = “”
        model(24) = CInt(dato)
        ' Blocks for slots 25 to 35 follow the same pattern; each box here also has a handler that
        ' writes the same slot number.
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtCH1.Text = dato2
        If dato = 0 Then TxtCH1.Text = “”
        model(25) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtHELE1.Text = dato2
        If dato = 0 Then TxtHELE1.Text = “”
        model(26) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtHELE2.Text = dato2
        If dato = 0 Then TxtHELE2.Text = “”
        model(27) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtPIPE.Text = dato2
        If dato = 0 Then TxtPIPE.Text = “”
        model(28) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtPPRO.Text = dato2
        If dato = 0 Then TxtPPRO.Text = “”
        model(29) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtCOST.Text = dato2
        If dato = 0 Then TxtCOST.Text = “”
        model(30) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        CbiTextBox.Text = dato2
        If dato = 0 Then CbiTextBox.Text = “”
        model(31) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtPLM.Text = dato2
        If dato = 0 Then TxtPLM.Text = “”
        model(32) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtMORA.Text = dato2
        If dato = 0 Then TxtMORA.Text = “”
        model(33) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtWSPG.Text = dato2
        If dato = 0 Then TxtWSPG.Text = “”
        model(34) = CInt(dato)
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        dato2 = LineInput(archcode)
        TxtSCH.Text = dato2
        If dato = 0 Then TxtSCH.Text = “”
        model(35) = CInt(dato)
        ' The 71st line is read as a number only; it has no text partner and no box.
        dato2 = LineInput(archcode)
        dato = CDbl(dato2)
        ' Kban gets the same CInt rounding as the slots. It is read right after the 35th pair, so
        ' changing the pair count changes which line lands here.
        Kban = CInt(dato)
        ' Releases the file number obtained from FreeFile. It is reached only when every read
        ' above has succeeded.
        FileClose(archcode)
    End Sub
    ''' <summary>
    ''' Each handler below follows one rule: trimmed text with any characters sets its slot to 1,
    ''' and blank text sets 0. For example, "  " trims to an empty string, so Len gives 0 and the
    ''' slot becomes 0. If a box loaded with 3 is edited, its slot becomes 1, so the file's larger
    ''' values do not survive an edit.
    ''' </summary>
    Private Sub TxtRatSD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatSD.TextChanged
        If Len(Trim(TxtRatSD.Text)) > 0 Then
            model(9) = 1
        Else
            model(9) = 0
        End If
    End Sub
    ''' <summary>
    ''' The method name differs from the control name. The Handles clause is what ties this handler
    ''' to CbiTextBox and so to slot 31.
    ''' </summary>
    Private Sub TxtCBI_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CbiTextBox.TextChanged
        If Len(Trim(CbiTextBox.Text)) > 0 Then
            model(31) = 1
        Else
            model(31) = 0
        End If
    End Sub
    ''' <summary>
    ''' Slot 25 matches the load block for TxtCH1. Keeping this index equal to the load order means
    ''' loading and editing write the same slot.
    ''' </summary>
    Private Sub TxtCH1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCH1.TextChanged
        If Len(Trim(TxtCH1.Text)) > 0 Then
            model(25) = 1
        Else
            model(25) = 0
        End If
    End Sub
    Private Sub TxtCOST_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCOST.TextChanged
        If Len(Trim(TxtCOST.Text)) > 0 Then
            model(30) = 1
        Else
            model(30) = 0
        End If
    End Sub
    Private Sub TxtFLCL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtFLCL.TextChanged
        If Len(Trim(TxtFLCL.Text)) > 0 Then
            model(22) = 1
        Else
            model(22) = 0
        End If
    End Sub
    ''' <summary>
    ''' Here too the method name differs from the control name, and Handles FlknTextBox is what
    ''' connects this handler, to slot 20.
    ''' </summary>
    Private Sub TxtFLKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FlknTextBox.TextChanged
        If Len(Trim(FlknTextBox.Text)) > 0 Then
            model(20) = 1
        Else
            model(20) = 0
        End If
    End Sub
    Private Sub TxtFLOC_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtFLOC.TextChanged
        If Len(Trim(TxtFLOC.Text)) > 0 Then
            model(18) = 1
        Else
            model(18) = 0
        End If
    End Sub
    ''' <summary>
    ''' FlrvTextBox writes slot 23, between TxtFLCL at 22 and TxtFLSD at 24, in the same order the
    ''' load reads them.
    ''' </summary>
    Private Sub TxtFLRV_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FlrvTextBox.TextChanged
        If Len(Trim(FlrvTextBox.Text)) > 0 Then
            model(23) = 1
        Else
            model(23) = 0
        End If
    End Sub
    Private Sub TxtFLSB_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FlsbTextBox.TextChanged
        If Len(Trim(FlsbTextBox.Text)) > 0 Then
            model(19) = 1
        Else
            model(19) = 0
        End If
    End Sub
    Private Sub TxtFLSD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtFLSD.TextChanged
        If Len(Trim(TxtFLSD.Text)) > 0 Then
            model(24) = 1
        Else
            model(24) = 0
        End If
    End Sub
    Private Sub TxtFLSJ_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FlsjTextBox.TextChanged
        If Len(Trim(FlsjTextBox.Text)) > 0 Then
            model(21) = 1
        Else
            model(21) = 0
        End If
    End Sub
    Private Sub TxtHELE1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtHELE1.TextChanged
        If Len(Trim(TxtHELE1.Text)) > 0 Then
            model(26) = 1
        Else
            model(26) = 0
        End If
    End Sub
    Private Sub TxtHELE2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtHELE2.TextChanged
        If Len(Trim(TxtHELE2.Text)) > 0 Then
            model(27) = 1
        Else
            model(27) = 0
        End If
    End Sub
    ''' <summary>
    ''' TxtMORA writes slot 33, while TxtRatMora writes slot 6, so these two similarly named boxes
    ''' are separate entries.
    ''' </summary>
    Private Sub TxtMORA_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMORA.TextChanged
        If Len(Trim(TxtMORA.Text)) > 0 Then
            model(33) = 1
        Else
            model(33) = 0
        End If
    End Sub
    Private Sub TxtPIPE_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPIPE.TextChanged
        If Len(Trim(TxtPIPE.Text)) > 0 Then
            model(28) = 1
        Else
            model(28) = 0
        End If
    End Sub
    Private Sub TxtPLM_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPLM.TextChanged
        If Len(Trim(TxtPLM.Text)) > 0 Then
            model(32) = 1
        Else
            model(32) = 0
        End If
    End Sub
    Private Sub TxtPPRO_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPPRO.TextChanged
        If Len(Trim(TxtPPRO.Text)) > 0 Then
            model(29) = 1
        Else
            model(29) = 0
        End If
    End Sub
    Private Sub TxtRatCL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatCL.TextChanged
        If Len(Trim(TxtRatCL.Text)) > 0 Then
            model(5) = 1
        Else
            model(5) = 0
        End If
    End Sub
    ''' <summary>
    ''' TxtRATHEC1 writes slot 10, the last of the first group of ten boxes that the load fills in
    ''' order.
    ''' </summary>
    Private Sub TxtRATHEC1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRATHEC1.TextChanged
        If Len(Trim(TxtRATHEC1.Text)) > 0 Then
            model(10) = 1
        Else
            model(10) = 0
        End If
    End Sub
    Private Sub TxtRatKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatKN.TextChanged
        If Len(Trim(TxtRatKN.Text)) > 0 Then
            model(3) = 1
        Else
            model(3) = 0
        End If
    End Sub
    Private Sub TxtRatLA_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatLA.TextChanged
        If Len(Trim(TxtRatLA.Text)) > 0 Then
            model(7) = 1
        Else
            model(7) = 0
        End If
    End Sub
    Private Sub TxtRatMora_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatMora.TextChanged
        If Len(Trim(TxtRatMora.Text)) > 0 Then
            model(6) = 1
        Else
            model(6) = 0
        End If
    End Sub
    Private Sub TxtRatOC_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatOC.TextChanged
        If Len(Trim(TxtRatOC.Text)) > 0 Then
            model(1) = 1
        Else
            model(1) = 0
        End If
    End Sub
    Private Sub TxtRatRV_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatRV.TextChanged
        If Len(Trim(TxtRatRV.Text)) > 0 Then
            model(8) = 1
        Else
            model(8) = 0
        End If
    End Sub
    Private Sub TxtRatSB_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatSB.TextChanged
        If Len(Trim(TxtRatSB.Text)) > 0 Then
            model(2) = 1
        Else
            model(2) = 0
        End If
    End Sub
    Private Sub TxtRatSJ_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRatSJ.TextChanged
        If Len(Trim(TxtRatSJ.Text)) > 0 Then
            model(4) = 1
        Else
            model(4) = 0
        End If
    End Sub
    ''' <summary>
    ''' Slot 35 is the last slot the file fills. Kban, read after it, has no box and no handler.
    ''' </summary>
    Private Sub TxtSCH_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSCH.TextChanged
        If Len(Trim(TxtSCH.Text)) > 0 Then
            model(35) = 1
        Else
            model(35) = 0
        End If
    End Sub
    ''' <summary>
    ''' UhclTextBox is tied to slot 15. The method name again differs from the control, so go by the
    ''' Handles clause when tracing slots.
    ''' </summary>
    Private Sub TxtUHCL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhclTextBox.TextChanged
        If Len(Trim(UhclTextBox.Text)) > 0 Then
            model(15) = 1
        Else
            model(15) = 0
        End If
    End Sub
    Private Sub TxtUHKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhknTextBox.TextChanged
        If Len(Trim(UhknTextBox.Text)) > 0 Then
            model(13) = 1
        Else
            model(13) = 0
        End If
    End Sub
    Private Sub TxtUHOC_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtUHOC.TextChanged
        If Len(Trim(TxtUHOC.Text)) > 0 Then
            model(11) = 1
        Else
            model(11) = 0
        End If
    End Sub
    Private Sub TxtUHRV_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhrvTextBox.TextChanged
        If Len(Trim(UhrvTextBox.Text)) > 0 Then
            model(16) = 1
        Else
            model(16) = 0
        End If
    End Sub
    Private Sub TxtUHSB_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhsbTextBox.TextChanged
        If Len(Trim(UhsbTextBox.Text)) > 0 Then
            model(12) = 1
        Else
            model(12) = 0
        End If
    End Sub
    ''' <summary>
    ''' UhsdTextBox writes slot 17, the last in the group that the load fills from slots 11 to 17.
    ''' </summary>
    Private Sub TxtUHSD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhsdTextBox.TextChanged
        If Len(Trim(UhsdTextBox.Text)) > 0 Then
            model(17) = 1
        Else
            model(17) = 0
        End If
    End Sub
    Private Sub TxtUHSJ_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UhsjTextBox.TextChanged
        If Len(Trim(UhsjTextBox.Text)) > 0 Then
            model(14) = 1
        Else
            model(14) = 0
        End If
    End Sub
    ''' <summary>
    ''' Across all these handlers, each slot from 1 to 35 is written by exactly one box. Slots 36 to
    ''' 50 keep the zero set at load.
    ''' </summary>
    Private Sub TxtWSPG_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWSPG.TextChanged
        If Len(Trim(TxtWSPG.Text)) > 0 Then
            model(34) = 1
        Else
            model(34) = 0
        End If
    End Sub

End Class
