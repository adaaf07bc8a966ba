<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRENSAVIA
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdAuthorize As System.Windows.Forms.Button
    Public WithEvents cmdLicense As System.Windows.Forms.Button
    Public WithEvents cmdINFO As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdGIS As System.Windows.Forms.Button
    Public WithEvents cmdHydroLINK As System.Windows.Forms.Button
    Public WithEvents cmdHEC As System.Windows.Forms.Button
    Public WithEvents cmdHydroSoft As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRENSAVIA))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdAuthorize = New System.Windows.Forms.Button
        Me.cmdLicense = New System.Windows.Forms.Button
        Me.cmdINFO = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdGIS = New System.Windows.Forms.Button
        Me.cmdHydroLINK = New System.Windows.Forms.Button
        Me.cmdHEC = New System.Windows.Forms.Button
        Me.cmdHydroSoft = New System.Windows.Forms.Button
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "HydroWIN"
        Me.ClientSize = New System.Drawing.Size(527, 466)
        Me.Location = New System.Drawing.Point(66, 23)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("frmRENSAVIA.Icon"), System.Drawing.Icon)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        Me.Name = "frmRENSAVIA"
        Me.cmdAuthorize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdAuthorize.Size = New System.Drawing.Size(121, 33)
        Me.cmdAuthorize.Location = New System.Drawing.Point(8, 296)
        Me.cmdAuthorize.TabIndex = 8
        Me.cmdAuthorize.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAuthorize.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAuthorize.CausesValidation = True
        Me.cmdAuthorize.Enabled = True
        Me.cmdAuthorize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAuthorize.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAuthorize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAuthorize.TabStop = True
        Me.cmdAuthorize.Name = "cmdAuthorize"
        Me.cmdLicense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdLicense.Size = New System.Drawing.Size(121, 33)
        Me.cmdLicense.Location = New System.Drawing.Point(8, 376)
        Me.cmdLicense.TabIndex = 7
        Me.cmdLicense.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLicense.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLicense.CausesValidation = True
        Me.cmdLicense.Enabled = True
        Me.cmdLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLicense.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLicense.TabStop = True
        Me.cmdLicense.Name = "cmdLicense"
        Me.cmdINFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdINFO.Size = New System.Drawing.Size(121, 33)
        Me.cmdINFO.Location = New System.Drawing.Point(8, 336)
        Me.cmdINFO.TabIndex = 6
        Me.cmdINFO.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdINFO.BackColor = System.Drawing.SystemColors.Control
        Me.cmdINFO.CausesValidation = True
        Me.cmdINFO.Enabled = True
        Me.cmdINFO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdINFO.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdINFO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdINFO.TabStop = True
        Me.cmdINFO.Name = "cmdINFO"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdExit.Size = New System.Drawing.Size(121, 33)
        Me.cmdExit.Location = New System.Drawing.Point(8, 416)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.CausesValidation = True
        Me.cmdExit.Enabled = True
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.TabStop = True
        Me.cmdExit.Name = "cmdExit"
        Me.cmdGIS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdGIS.Size = New System.Drawing.Size(121, 33)
        Me.cmdGIS.Location = New System.Drawing.Point(8, 256)
        Me.cmdGIS.TabIndex = 4
        Me.cmdGIS.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGIS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGIS.CausesValidation = True
        Me.cmdGIS.Enabled = True
        Me.cmdGIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGIS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGIS.TabStop = True
        Me.cmdGIS.Name = "cmdGIS"
        Me.cmdHydroLINK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHydroLINK.Size = New System.Drawing.Size(121, 33)
        Me.cmdHydroLINK.Location = New System.Drawing.Point(8, 216)
        Me.cmdHydroLINK.TabIndex = 3
        Me.cmdHydroLINK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHydroLINK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHydroLINK.CausesValidation = True
        Me.cmdHydroLINK.Enabled = True
        Me.cmdHydroLINK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHydroLINK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHydroLINK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHydroLINK.TabStop = True
        Me.cmdHydroLINK.Name = "cmdHydroLINK"
        Me.cmdHEC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHEC.Size = New System.Drawing.Size(121, 33)
        Me.cmdHEC.Location = New System.Drawing.Point(8, 176)
        Me.cmdHEC.TabIndex = 2
        Me.cmdHEC.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHEC.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHEC.CausesValidation = True
        Me.cmdHEC.Enabled = True
        Me.cmdHEC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHEC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHEC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHEC.TabStop = True
        Me.cmdHEC.Name = "cmdHEC"
        Me.cmdHydroSoft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHydroSoft.Size = New System.Drawing.Size(121, 33)
        Me.cmdHydroSoft.Location = New System.Drawing.Point(8, 136)
        Me.cmdHydroSoft.TabIndex = 1
        Me.cmdHydroSoft.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHydroSoft.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHydroSoft.CausesValidation = True
        Me.cmdHydroSoft.Enabled = True
        Me.cmdHydroSoft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHydroSoft.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHydroSoft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHydroSoft.TabStop = True
        Me.cmdHydroSoft.Name = "cmdHydroSoft"
        Me.Text1.AutoSize = False
        Me.Text1.BackColor = System.Drawing.Color.Blue
        Me.Text1.Size = New System.Drawing.Size(17, 17)
        Me.Text1.Location = New System.Drawing.Point(14, 44)
        Me.Text1.TabIndex = 0
        Me.Text1.Visible = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.AcceptsReturn = True
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Text1.CausesValidation = True
        Me.Text1.Enabled = True
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.HideSelection = True
        Me.Text1.ReadOnly = False
        Me.Text1.Maxlength = 0
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.MultiLine = False
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Text1.TabStop = True
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text1.Name = "Text1"
        Me.Label1.Text = "keeping this form in the project purely because it has the HydroWIN logo icon...  o" & _
            "nce I get around to assigning the icon to another form, delete this"
        Me.Label1.Size = New System.Drawing.Size(313, 89)
        Me.Label1.Location = New System.Drawing.Point(176, 88)
        Me.Label1.TabIndex = 9
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Image1.Size = New System.Drawing.Size(121, 122)
        Me.Image1.Location = New System.Drawing.Point(8, 8)
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Enabled = True
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.Image1.Visible = True
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Image1.Name = "Image1"
        Me.Controls.Add(cmdAuthorize)
        Me.Controls.Add(cmdLicense)
        Me.Controls.Add(cmdINFO)
        Me.Controls.Add(cmdExit)
        Me.Controls.Add(cmdGIS)
        Me.Controls.Add(cmdHydroLINK)
        Me.Controls.Add(cmdHEC)
        Me.Controls.Add(cmdHydroSoft)
        Me.Controls.Add(Text1)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Image1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
