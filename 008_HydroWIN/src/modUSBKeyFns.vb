Option Strict Off
Option Explicit On
Module modUSBKeyFns
	' The self-tests of the SafeNet USB-key drivers and of the Visual Fortran run-time files, twins of
	' CheckLPTKeyDrivers, and the USB-key poll. Here the key is a device that is never present: the poll
	' says so and unlocks nothing.

	Private Function CheckFiles(ByVal Files() As String, ByVal AllPresent As String) As String
		Dim fname As String, CheckDriverFiles As String = ""
		Dim PleaseInstallAgain As Boolean
		Dim i As Short
		For i = 0 To UBound(Files)
			fname = Files(i)
			CheckDriverFiles = CheckDriverFiles & fname & ": "
			Select Case fileexists(fname)
				Case -1
					CheckDriverFiles = CheckDriverFiles & "FILE NOT FOUND"
					PleaseInstallAgain = True
				Case 0
					CheckDriverFiles = CheckDriverFiles & "FILE SIZE ZERO"
					PleaseInstallAgain = True
				Case 1
					CheckDriverFiles = CheckDriverFiles & "OK"
			End Select
			CheckDriverFiles = CheckDriverFiles & vbCrLf
		Next
		If PleaseInstallAgain Then
			CheckFiles = CheckDriverFiles & vbCrLf & "Please click INSTALL to restore the missing file(s); " & _
				"when complete, please reboot your computer, and re-run the SELF TEST."
		Else
			CheckFiles = CheckDriverFiles & vbCrLf & AllPresent
		End If
	End Function

	Public Function CheckUSBKeyDrivers() As String
		CheckUSBKeyDrivers = CheckFiles(New String() {"C:\Program Files\Common Files\SafeNet Sentinel\Sentinel System Driver\sntnlusb.inf", _
			winDir & "system32\drivers\sntnlusb.sys"}, "All SuperPro USB driver files are present.")
	End Function

	Public Function CheckVFDrivers() As String
		CheckVFDrivers = CheckFiles(New String() {winDir & "system32\DFORRT.DLL", winDir & "system32\DFORMD.DLL"}, _
			"All Visual Fortran driver files are present.")
	End Function

	Public Sub CheckUSBKeys()
		Debug.Print(CStr(Now) & " -- USB key not present")
	End Sub
End Module
