<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLIST
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLIST))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmLIST
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Data Base Historian"
        Me.ClientSize = New System.Drawing.Size(249, 209)
        Me.Location = New System.Drawing.Point(186, 150)
        Me.ControlBox = False
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("frmLIST.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmLIST"
        '
        'cmdExit
        '
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.Size = New System.Drawing.Size(81, 33)
        Me.cmdExit.Location = New System.Drawing.Point(88, 168)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.CausesValidation = True
        Me.cmdExit.Enabled = True
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.TabStop = True
        Me.cmdExit.Name = "cmdExit"
        '
        'File1
        '
        Me.File1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.File1.Size = New System.Drawing.Size(233, 145)
        Me.File1.Location = New System.Drawing.Point(8, 8)
        Me.File1.Pattern = "??HIST??.*"
        Me.File1.TabIndex = 0
        Me.File1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.File1.Archive = True
        Me.File1.BackColor = System.Drawing.SystemColors.Window
        Me.File1.CausesValidation = True
        Me.File1.Enabled = True
        Me.File1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File1.Hidden = False
        Me.File1.Cursor = System.Windows.Forms.Cursors.Default
        Me.File1.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.File1.Normal = True
        Me.File1.ReadOnly = True
        Me.File1.System = False
        Me.File1.TabStop = True
        Me.File1.TopIndex = 0
        Me.File1.Visible = True
        Me.File1.Name = "File1"
        Me.Controls.Add(cmdExit)
        Me.Controls.Add(File1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
	End Sub
#End Region 
End Class
