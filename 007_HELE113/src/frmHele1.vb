' Declares part of a Windows Forms window class: a tooltip, separate open, save, font, color and
' print dialogs, a constant notice string, and form-level fields shared across the class's other
' partial parts.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CommonDialog1Font As System.Windows.Forms.FontDialog
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Public CommonDialog1Print As System.Windows.Forms.PrintDialog
#End Region
    Const copyright As String = "Copyright (c) 2007-2013 Sample Hydraulics Co.   All Rights Reserved"
    ''' <summary>
    ''' These fields belong to the form instance, so their values persist between calls to its
    ''' members.
    ''' </summary>
    Dim fname As String
    Dim fnum As Short
    Dim textline As String
    Dim Ierr As Short
    Dim Kexit As Short
End Class
