' Shows the text of the results file 1234.tmp in the Hele1 path and decides where the user goes
' next. The load handler reads the whole file into Text1. The exit buttons delete that file first,
' then either return to FrmHele1, or, depending on the shared Kbanout flag that Command1 sets,
' open FrmSavenPrint or end the program.
Option Strict Off
Option Explicit On
Friend Partial Class FrmOutput
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim length As Short
		Dim WhatFcn As Short
		' Kbanout gates HELE102 so it runs once until the flag is reset elsewhere; WhatFcn is
		' never assigned here, so it is passed as its default 0.
		If Kbanout = 0 Then 
			length = 3
			HELE102(length, WhatFcn)
			Kbanout = 1
		End If
		Me.Hide()
		FrmBanner.Show()
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim ff As String
		Dim aStr As String
		ff = "1234.tmp"
		aStr = g_strHele1Path & ff
		If FileExists2(aStr) > - 1 Then 
			Kill(aStr)
		End If
		Me.Hide()
		FrmHele1.Show()
		Me.Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim ff As String
		Dim aStr As String
		ff = "1234.tmp"
		aStr = g_strHele1Path & ff
		If FileExists2(aStr) > - 1 Then 
			Kill(aStr)
		End If
		If Kbanout = 1 Then 
			FrmSavenPrint.Show()
			Me.Close()
		Else
			End
		End If
	End Sub
	
	Private Sub FrmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim FFN, OutputString As String
		Dim iFileNo2 As Short
		Text1.Text = " "
		OutputString = " "
		iFileNo2 = FreeFile
		FFN = g_strHele1Path & "1234.tmp"
		If FileExists2(FFN) < 1 Then 
			MsgBox("Error locating output results file [" & FFN & "].  Please contact Brightwater Software.")
			Exit Sub
		End If
		FileOpen(iFileNo2, FFN, OpenMode.Input)
		OutputString = InputString(iFileNo2, LOF(iFileNo2))
		FileClose(iFileNo2)
		Text1.Text = OutputString
	End Sub
End Class
