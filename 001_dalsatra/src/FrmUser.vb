''' <summary>
''' When Kban is 1, loads four text boxes from DALSATRA.YYY; the exit button writes them back in the
''' same order, then hides this form and shows RensaviaForm.
''' </summary>
Friend Class FrmUser

	Private Sub FrmUser_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		If Kban = 1 Then ' Read banner
			Dim rHan As Short, rFil As String
			rHan = FreeFile
			rFil = "DALSATRA.YYY"
            FileOpen(rHan, rFil, OpenMode.Input)
			' LineInput throws at end of file if the file has fewer than four lines.
			Text1.Text = LineInput(rHan)
			Text2.Text = LineInput(rHan)
			Text3.Text = LineInput(rHan)
			Text4.Text = LineInput(rHan)
			FileClose(rHan)
		End If

	End Sub

	Private Sub PrcoessnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrcoessnExit.Click
		Dim wHan As Short, wFil As String
		wHan = FreeFile
		wFil = "DALSATRA.YYY"
		' Output mode replaces earlier contents, so the file holds just these four lines.
		FileOpen(wHan, wFil, OpenMode.Output)
		PrintLine(wHan, Text1.Text)
		PrintLine(wHan, Text2.Text)
		PrintLine(wHan, Text3.Text)
		PrintLine(wHan, Text4.Text)
		FileClose(wHan) ' Save banner
        Me.Hide()
        RensaviaForm.Show()
	End Sub
End Class
