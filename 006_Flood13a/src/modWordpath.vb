Option Strict Off
Option Explicit On
Module modWordpath
	
	Public wordpath As String
	
	Function FileExists2(ByRef strFile As String) As Short
	'--------------------------------------------------
	    'Purpose:     Function checks for the existence of the requested file.
	    'Arguments:   The complete filename (with path)
	    'Returns:     1 if the file exists and is not empty, 0 if it is empty, -1 if it does not exist.
	    
		On Error Resume Next
		
		Dim lngTemp As Integer
		' Under On Error Resume Next, a failing FileLen leaves this value unchanged, so -1 means
		' the file is missing.
		lngTemp = -1
		lngTemp = FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar)) 'lngTemp will equal -1 if the file does not exist.
		If lngTemp = 0 Then
			FileExists2 = 0
		ElseIf lngTemp > 0 Then 
			FileExists2 = 1
		Else
			FileExists2 = -1
		End If
		
		Exit Function
		
	End Function
	
	''' <summary>
	''' Checks two fixed locations in order. wordpath always ends with a backslash so a file name
	''' can be appended.
	''' </summary>
	Public Sub FindWordPad()
		Dim strFile As String
		
		strFile = "C:\Program Files\Accessories\wordpad.exe"
		' Only 1 is accepted, so a zero-length file counts as not found.
		If FileExists2(strFile) = 1 Then ' = true
			wordpath = Replace("C:\Program Files\Accessories\", "\", IO.Path.DirectorySeparatorChar)
		Else 
			'On Windows NT 4, it is located elsewhere.
			strFile = "C:\Program Files\Windows NT\Accessories\wordpad.exe"
			If FileExists2(strFile) = 1 Then ' = true
				wordpath = Replace("C:\Program Files\Windows NT\Accessories\", "\", IO.Path.DirectorySeparatorChar)
			Else 
				MsgBox("Software cannot locate wordpath for this machine... please contact Hydrolab Support")
				wordpath = "c:\"
			End If
		End If
	End Sub
End Module
