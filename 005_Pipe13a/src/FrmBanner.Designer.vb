<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBanner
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
    Public WithEvents TxtLine1 As System.Windows.Forms.TextBox
    Public WithEvents TxtLine2 As System.Windows.Forms.TextBox
    Public WithEvents TxtLine3 As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmBanner))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TxtLine1 = New System.Windows.Forms.TextBox
        Me.TxtLine2 = New System.Windows.Forms.TextBox
        Me.TxtLine3 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Output Banner"
        Me.ClientSize = New System.Drawing.Size(576, 274)
        Me.Location = New System.Drawing.Point(241, 239)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "FrmBanner"
        Me.TxtLine1.AutoSize = False
        Me.TxtLine1.Size = New System.Drawing.Size(433, 25)
        Me.TxtLine1.Location = New System.Drawing.Point(96, 72)
        Me.TxtLine1.MaxLength = 70
        Me.TxtLine1.TabIndex = 0
        Me.TxtLine1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLine1.AcceptsReturn = True
        Me.TxtLine1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtLine1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLine1.CausesValidation = True
        Me.TxtLine1.Enabled = True
        Me.TxtLine1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLine1.HideSelection = True
        Me.TxtLine1.ReadOnly = False
        Me.TxtLine1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLine1.MultiLine = False
        Me.TxtLine1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLine1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtLine1.TabStop = True
        Me.TxtLine1.Visible = True
        Me.TxtLine1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtLine1.Name = "TxtLine1"
        Me.TxtLine2.AutoSize = False
        Me.TxtLine2.Size = New System.Drawing.Size(433, 25)
        Me.TxtLine2.Location = New System.Drawing.Point(96, 116)
        Me.TxtLine2.MaxLength = 70
        Me.TxtLine2.TabIndex = 1
        Me.TxtLine2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLine2.AcceptsReturn = True
        Me.TxtLine2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtLine2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLine2.CausesValidation = True
        Me.TxtLine2.Enabled = True
        Me.TxtLine2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLine2.HideSelection = True
        Me.TxtLine2.ReadOnly = False
        Me.TxtLine2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLine2.MultiLine = False
        Me.TxtLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLine2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtLine2.TabStop = True
        Me.TxtLine2.Visible = True
        Me.TxtLine2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtLine2.Name = "TxtLine2"
        Me.TxtLine3.AutoSize = False
        Me.TxtLine3.Size = New System.Drawing.Size(433, 25)
        Me.TxtLine3.Location = New System.Drawing.Point(96, 160)
        Me.TxtLine3.MaxLength = 70
        Me.TxtLine3.TabIndex = 2
        Me.TxtLine3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLine3.AcceptsReturn = True
        Me.TxtLine3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtLine3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLine3.CausesValidation = True
        Me.TxtLine3.Enabled = True
        Me.TxtLine3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLine3.HideSelection = True
        Me.TxtLine3.ReadOnly = False
        Me.TxtLine3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLine3.MultiLine = False
        Me.TxtLine3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLine3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtLine3.TabStop = True
        Me.TxtLine3.Visible = True
        Me.TxtLine3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtLine3.Name = "TxtLine3"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.Text = "OK"
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.Size = New System.Drawing.Size(73, 33)
        Me.Command1.Location = New System.Drawing.Point(264, 224)
        Me.Command1.TabIndex = 3
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        Me.Label2.Text = "Line 1:"
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.Location = New System.Drawing.Point(32, 76)
        Me.Label2.TabIndex = 7
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label3.Text = "Line 2:"
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.Location = New System.Drawing.Point(32, 120)
        Me.Label3.TabIndex = 6
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        Me.Label4.Text = "Line 3:"
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.Location = New System.Drawing.Point(32, 164)
        Me.Label4.TabIndex = 5
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        Me.Label1.Text = "Problem Descriptions:"
        Me.Label1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Size = New System.Drawing.Size(289, 25)
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(TxtLine1)
        Me.Controls.Add(TxtLine2)
        Me.Controls.Add(TxtLine3)
        Me.Controls.Add(Command1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
