' Windows form with a tooltip and six public buttons, plus the Win32 constants, structures and
' kernel32, user32 and shell32 declarations needed to start another program and wait on it.
' CreateProcessBynum fills a PROCESS_INFORMATION with process and thread handles. Those handles
' can be waited on with WaitForSingleObject or WaitForInputIdle and must then be released with
' CloseHandle. ShellExecute opens a file or program through the shell instead.
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base Form is built before InitializeComponent, so the designer setup works on a
		' complete form.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit Dispose; during finalization they may
		' already be finalized.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' This runs for both values of Disposing, so the base form always frees its own resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents allows Handles clauses on this form to attach to the buttons' events.
	''' </summary>
	Public WithEvents cmdExtra2 As System.Windows.Forms.Button
	Public WithEvents cmdExtra1 As System.Windows.Forms.Button
	Public WithEvents cmdVIEWIDS As System.Windows.Forms.Button
	Public WithEvents cmdDBH As System.Windows.Forms.Button
	Public WithEvents cmdDBM As System.Windows.Forms.Button
	Public WithEvents cmdHelp As System.Windows.Forms.Button
#End Region

	Private Const copyright As String = "Copyright (c) 1996-2013 Contoso Ltd.   All Rights Reserved"

	''' <summary>
	''' OpenProcess needs this access right before its handle can be passed to WaitForSingleObject.
	''' </summary>
	Private Const SYNCHRONIZE As Integer = &H100000
	''' <summary>
	''' Passed as dwMilliseconds, -1 is 0xFFFFFFFF, meaning wait with no timeout.
	''' </summary>
	Private Const INFINITE As Integer = -1
	'Process creation flags.
	Private Const DEBUG_PROCESS As Integer = &H1
	Private Const DEBUG_ONLY_THIS_PROCESS As Integer = &H2
	Private Const CREATE_SUSPENDED As Integer = &H4
	Private Const DETACHED_PROCESS As Integer = &H8
	Private Const CREATE_NEW_CONSOLE As Integer = &H10
	''' <summary>
	''' These flags combine with Or; for example, CREATE_NEW_CONSOLE Or NORMAL_PRIORITY_CLASS gives
	''' &amp;H30.
	''' </summary>
	Private Const NORMAL_PRIORITY_CLASS As Integer = &H20
	Private Const IDLE_PRIORITY_CLASS As Integer = &H40
	Private Const HIGH_PRIORITY_CLASS As Integer = &H80
	Private Const REALTIME_PRIORITY_CLASS As Integer = &H100
	Private Const CREATE_NEW_PROCESS_GROUP As Integer = &H200
	Private Const CREATE_NO_WINDOW As Integer = &H8000000
	''' <summary>
	''' WaitForSingleObject results; -1 is 0xFFFFFFFF, so it compares equal to the Integer result.
	''' </summary>
	Private Const WAIT_FAILED As Short = -1
	Private Const WAIT_OBJECT_0 As Short = 0
	Private Const WAIT_ABANDONED As Integer = &H80
	Private Const WAIT_ABANDONED_0 As Integer = &H80
	Private Const WAIT_TIMEOUT As Integer = &H102
	Private Const SW_SHOW As Short = 5

	'These are the Win32 API functions and structures this
	'form uses.
	Private Structure PROCESS_INFORMATION
		Dim hProcess As Integer
		Dim hThread As Integer
		Dim dwProcessID As Integer
		Dim dwThreadID As Integer
	End Structure
	''' <summary>
	''' Win32 requires cb to hold this structure's size before the structure is passed to
	''' CreateProcess.
	''' </summary>
	Private Structure STARTUPINFO
		Dim cb As Integer
		Dim lpReserved As String
		Dim lpDesktop As String
		Dim lpTitle As String
		Dim dwX As Integer
		Dim dwY As Integer
		Dim dwXSize As Integer
		Dim dwYSize As Integer
		Dim dwXCountChars As Integer
		Dim dwYCountChars As Integer
		Dim dwFillAttribute As Integer
		Dim dwFlags As Integer
		Dim wShowWindow As Short
		Dim cbReserved2 As Short
		Dim lpReserved2 As Integer
		Dim hStdInput As Integer
		Dim hStdOutput As Integer
		Dim hStdError As Integer
	End Structure

	Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
	Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
	Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
	''' <summary>
	''' A nonzero result means success; otherwise no handles were filled in.
	''' </summary>
	Private Declare Function CreateProcessBynum Lib "kernel32" Alias "CreateProcessA" (ByVal lpApplicationName As String, ByVal lpCommandLine As String, ByVal lpProcessAttributes As Integer, ByVal lpThreadAttributes As Integer, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByRef lpEnvironment As Object, ByVal lpCurrentDirectory As String, ByRef lpStartupInfo As STARTUPINFO, ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer
	Private Declare Function WaitForInputIdle Lib "user32" (ByVal hProcess As Integer, ByVal dwMilliseconds As Integer) As Integer
	''' <summary>
	''' A return value above 32 means success; 32 or less is an error code.
	''' </summary>
	Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

End Class
