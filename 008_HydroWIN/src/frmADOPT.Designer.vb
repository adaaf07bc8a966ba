<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmADOPT
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmADOPT))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmADOPT
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "MPD SCENARIO is completed!"
        Me.ClientSize = New System.Drawing.Size(406, 129)
        Me.Location = New System.Drawing.Point(80, 99)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShowInTaskbar = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmADOPT"
        '
        'Command3
        '
        Me.Command3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Text = "ABANDON"
        Me.Command3.Size = New System.Drawing.Size(81, 33)
        Me.Command3.Location = New System.Drawing.Point(272, 80)
        Me.Command3.TabIndex = 3
        Me.Command3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.CausesValidation = True
        Me.Command3.Enabled = True
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.TabStop = True
        Me.Command3.Name = "Command3"
        '
        'Command2
        '
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Text = "REJECT"
        Me.Command2.Size = New System.Drawing.Size(81, 33)
        Me.Command2.Location = New System.Drawing.Point(160, 80)
        Me.Command2.TabIndex = 2
        Me.Command2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.CausesValidation = True
        Me.Command2.Enabled = True
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.TabStop = True
        Me.Command2.Name = "Command2"
        '
        'Command1
        '
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Text = "ADOPT"
        Me.Command1.Size = New System.Drawing.Size(81, 33)
        Me.Command1.Location = New System.Drawing.Point(48, 80)
        Me.Command1.TabIndex = 1
        Me.Command1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Text = "YOU now have a fully built MPD SCENARIO.  Do YOU wish to ADOPT it, REJECT it, or" & _
            " ABANDON it?"
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Size = New System.Drawing.Size(361, 33)
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'frmADOPT
        '
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
