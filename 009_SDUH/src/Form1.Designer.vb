Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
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
    Public WithEvents Cmmexit As System.Windows.Forms.Button
    Public WithEvents Cmmnew As System.Windows.Forms.Button
    Public WithEvents Cmmreuse As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Cmmexit = New System.Windows.Forms.Button()
        Me.Cmmnew = New System.Windows.Forms.Button()
        Me.Cmmreuse = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'Form1
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Program Options"
        Me.ClientSize = New System.Drawing.Size(312, 213)
        Me.Location = New System.Drawing.Point(385, 374)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Form1"
        '
        'Cmmexit
        '
        Me.Cmmexit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmmexit.Text = "Exit Program"
        Me.Cmmexit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmmexit.Size = New System.Drawing.Size(169, 34)
        Me.Cmmexit.Location = New System.Drawing.Point(72, 144)
        Me.Cmmexit.TabIndex = 2
        Me.Cmmexit.BackColor = System.Drawing.SystemColors.Control
        Me.Cmmexit.CausesValidation = True
        Me.Cmmexit.Enabled = True
        Me.Cmmexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmmexit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmmexit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmmexit.TabStop = True
        Me.Cmmexit.Name = "Cmmexit"
        '
        'Cmmnew
        '
        Me.Cmmnew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmmnew.Text = "Start a New Problem"
        Me.Cmmnew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmmnew.Size = New System.Drawing.Size(169, 34)
        Me.Cmmnew.Location = New System.Drawing.Point(72, 88)
        Me.Cmmnew.TabIndex = 1
        Me.Cmmnew.BackColor = System.Drawing.SystemColors.Control
        Me.Cmmnew.CausesValidation = True
        Me.Cmmnew.Enabled = True
        Me.Cmmnew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmmnew.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmmnew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmmnew.TabStop = True
        Me.Cmmnew.Name = "Cmmnew"
        '
        'Cmmreuse
        '
        Me.Cmmreuse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cmmreuse.Text = "Re-Use Previous Problem's Information"
        Me.Cmmreuse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmmreuse.Size = New System.Drawing.Size(169, 34)
        Me.Cmmreuse.Location = New System.Drawing.Point(72, 32)
        Me.Cmmreuse.TabIndex = 0
        Me.Cmmreuse.BackColor = System.Drawing.SystemColors.Control
        Me.Cmmreuse.CausesValidation = True
        Me.Cmmreuse.Enabled = True
        Me.Cmmreuse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmmreuse.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmmreuse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmmreuse.TabStop = True
        Me.Cmmreuse.Name = "Cmmreuse"
        Me.Controls.Add(Cmmexit)
        Me.Controls.Add(Cmmnew)
        Me.Controls.Add(Cmmreuse)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
