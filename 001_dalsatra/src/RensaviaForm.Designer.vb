<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class RensaviaForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents cmmExit As System.Windows.Forms.Button
    Public WithEvents Verifcation As System.Windows.Forms.Button
    Public WithEvents TxtSCH As System.Windows.Forms.TextBox
    Public WithEvents TxtWSPG As System.Windows.Forms.TextBox
    Public WithEvents TxtMORA As System.Windows.Forms.TextBox
    Public WithEvents TxtPLM As System.Windows.Forms.TextBox
    Public WithEvents CbiTextBox As System.Windows.Forms.TextBox
    Public WithEvents TxtCOST As System.Windows.Forms.TextBox
    Public WithEvents TxtPPRO As System.Windows.Forms.TextBox
    Public WithEvents TxtCH1 As System.Windows.Forms.TextBox
    Public WithEvents TxtPIPE As System.Windows.Forms.TextBox
    Public WithEvents TxtHELE2 As System.Windows.Forms.TextBox
    Public WithEvents TxtHELE1 As System.Windows.Forms.TextBox
    Public WithEvents TxtFLSD As System.Windows.Forms.TextBox
    Public WithEvents FlrvTextBox As System.Windows.Forms.TextBox
    Public WithEvents TxtFLCL As System.Windows.Forms.TextBox
    Public WithEvents FlsjTextBox As System.Windows.Forms.TextBox
    Public WithEvents FlknTextBox As System.Windows.Forms.TextBox
    Public WithEvents FlsbTextBox As System.Windows.Forms.TextBox
    Public WithEvents TxtFLOC As System.Windows.Forms.TextBox
    Public WithEvents UhsdTextBox As System.Windows.Forms.TextBox
    Public WithEvents UhrvTextBox As System.Windows.Forms.TextBox
    Public WithEvents UhclTextBox As System.Windows.Forms.TextBox
    Public WithEvents UhsjTextBox As System.Windows.Forms.TextBox
    Public WithEvents UhknTextBox As System.Windows.Forms.TextBox
    Public WithEvents UhsbTextBox As System.Windows.Forms.TextBox
    Public WithEvents TxtUHOC As System.Windows.Forms.TextBox
    Public WithEvents TxtRatOC As System.Windows.Forms.TextBox
    Public WithEvents TxtRATHEC1 As System.Windows.Forms.TextBox
    Public WithEvents TxtRatSD As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
