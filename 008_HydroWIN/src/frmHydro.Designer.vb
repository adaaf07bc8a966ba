<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHYDRO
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
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents cmdGIS As System.Windows.Forms.Button
	Public WithEvents cmdLicense As System.Windows.Forms.Button
	Public WithEvents cmdHEC As System.Windows.Forms.Button
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents cmdAuth As System.Windows.Forms.Button
	Public WithEvents cmdSIMS As System.Windows.Forms.Button
	Public WithEvents cmdCOST As System.Windows.Forms.Button
	Public WithEvents cmdSCHEME As System.Windows.Forms.Button
	Public WithEvents cmdCBI As System.Windows.Forms.Button
	Public WithEvents cmdPLM As System.Windows.Forms.Button
	Public WithEvents cmdHELE2 As System.Windows.Forms.Button
	Public WithEvents cmdHELE1 As System.Windows.Forms.Button
	Public WithEvents cmdPipeflow As System.Windows.Forms.Button
	Public WithEvents cmdCH1 As System.Windows.Forms.Button
	Public WithEvents cmdFLOODSC5 As System.Windows.Forms.Button
	Public WithEvents cmdRATSC5 As System.Windows.Forms.Button
	Public WithEvents lblName As System.Windows.Forms.Label

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHYDRO))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdGIS = New System.Windows.Forms.Button
        Me.cmdLicense = New System.Windows.Forms.Button
        Me.cmdHEC = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdAuth = New System.Windows.Forms.Button
        Me.cmdSIMS = New System.Windows.Forms.Button
        Me.cmdCOST = New System.Windows.Forms.Button
        Me.cmdSCHEME = New System.Windows.Forms.Button
        Me.cmdCBI = New System.Windows.Forms.Button
        Me.cmdPLM = New System.Windows.Forms.Button
        Me.cmdHELE2 = New System.Windows.Forms.Button
        Me.cmdHELE1 = New System.Windows.Forms.Button
        Me.cmdPipeflow = New System.Windows.Forms.Button
        Me.cmdCH1 = New System.Windows.Forms.Button
        Me.cmdFLOODSC5 = New System.Windows.Forms.Button
        Me.cmdRATSC5 = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 3141
        '
        'cmdGIS
        '
        Me.cmdGIS.BackColor = System.Drawing.SystemColors.Window
        Me.cmdGIS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGIS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGIS.Location = New System.Drawing.Point(664, 16)
        Me.cmdGIS.Name = "cmdGIS"
        Me.cmdGIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGIS.Size = New System.Drawing.Size(41, 41)
        Me.cmdGIS.TabIndex = 16
        Me.cmdGIS.UseVisualStyleBackColor = False
        '
        'cmdLicense
        '
        Me.cmdLicense.BackColor = System.Drawing.SystemColors.Window
        Me.cmdLicense.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLicense.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLicense.Location = New System.Drawing.Point(584, 16)
        Me.cmdLicense.Name = "cmdLicense"
        Me.cmdLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLicense.Size = New System.Drawing.Size(41, 41)
        Me.cmdLicense.TabIndex = 15
        Me.cmdLicense.UseVisualStyleBackColor = False
        '
        'cmdHEC
        '
        Me.cmdHEC.BackColor = System.Drawing.SystemColors.Window
        Me.cmdHEC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHEC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHEC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHEC.Location = New System.Drawing.Point(624, 16)
        Me.cmdHEC.Name = "cmdHEC"
        Me.cmdHEC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHEC.Size = New System.Drawing.Size(41, 41)
        Me.cmdHEC.TabIndex = 14
        Me.cmdHEC.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Window
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(528, 16)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(41, 41)
        Me.cmdHelp.TabIndex = 13
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdAuth
        '
        Me.cmdAuth.BackColor = System.Drawing.SystemColors.Window
        Me.cmdAuth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAuth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAuth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAuth.Location = New System.Drawing.Point(472, 16)
        Me.cmdAuth.Name = "cmdAuth"
        Me.cmdAuth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAuth.Size = New System.Drawing.Size(41, 41)
        Me.cmdAuth.TabIndex = 12
        Me.cmdAuth.UseVisualStyleBackColor = False
        '
        'cmdSIMS
        '
        Me.cmdSIMS.BackColor = System.Drawing.SystemColors.Window
        Me.cmdSIMS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSIMS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSIMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSIMS.Location = New System.Drawing.Point(416, 16)
        Me.cmdSIMS.Name = "cmdSIMS"
        Me.cmdSIMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSIMS.Size = New System.Drawing.Size(41, 41)
        Me.cmdSIMS.TabIndex = 11
        Me.cmdSIMS.UseVisualStyleBackColor = False
        '
        'cmdCOST
        '
        Me.cmdCOST.BackColor = System.Drawing.SystemColors.Window
        Me.cmdCOST.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCOST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCOST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCOST.Location = New System.Drawing.Point(360, 16)
        Me.cmdCOST.Name = "cmdCOST"
        Me.cmdCOST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCOST.Size = New System.Drawing.Size(41, 41)
        Me.cmdCOST.TabIndex = 10
        Me.cmdCOST.UseVisualStyleBackColor = False
        '
        'cmdSCHEME
        '
        Me.cmdSCHEME.BackColor = System.Drawing.SystemColors.Window
        Me.cmdSCHEME.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSCHEME.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSCHEME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSCHEME.Location = New System.Drawing.Point(320, 16)
        Me.cmdSCHEME.Name = "cmdSCHEME"
        Me.cmdSCHEME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSCHEME.Size = New System.Drawing.Size(41, 41)
        Me.cmdSCHEME.TabIndex = 9
        Me.cmdSCHEME.UseVisualStyleBackColor = False
        '
        'cmdCBI
        '
        Me.cmdCBI.BackColor = System.Drawing.SystemColors.Window
        Me.cmdCBI.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBI.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBI.Location = New System.Drawing.Point(280, 16)
        Me.cmdCBI.Name = "cmdCBI"
        Me.cmdCBI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBI.Size = New System.Drawing.Size(41, 41)
        Me.cmdCBI.TabIndex = 8
        Me.cmdCBI.UseVisualStyleBackColor = False
        '
        'cmdPLM
        '
        Me.cmdPLM.BackColor = System.Drawing.SystemColors.Window
        Me.cmdPLM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPLM.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLM.Location = New System.Drawing.Point(240, 16)
        Me.cmdPLM.Name = "cmdPLM"
        Me.cmdPLM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPLM.Size = New System.Drawing.Size(41, 41)
        Me.cmdPLM.TabIndex = 7
        Me.cmdPLM.UseVisualStyleBackColor = False
        '
        'cmdHELE2
        '
        Me.cmdHELE2.BackColor = System.Drawing.SystemColors.Window
        Me.cmdHELE2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHELE2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHELE2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHELE2.Location = New System.Drawing.Point(200, 16)
        Me.cmdHELE2.Name = "cmdHELE2"
        Me.cmdHELE2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHELE2.Size = New System.Drawing.Size(41, 41)
        Me.cmdHELE2.TabIndex = 6
        Me.cmdHELE2.UseVisualStyleBackColor = False
        '
        'cmdHELE1
        '
        Me.cmdHELE1.BackColor = System.Drawing.SystemColors.Window
        Me.cmdHELE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHELE1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHELE1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHELE1.Location = New System.Drawing.Point(160, 16)
        Me.cmdHELE1.Name = "cmdHELE1"
        Me.cmdHELE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHELE1.Size = New System.Drawing.Size(41, 41)
        Me.cmdHELE1.TabIndex = 5
        Me.cmdHELE1.UseVisualStyleBackColor = False
        '
        'cmdPipeflow
        '
        Me.cmdPipeflow.BackColor = System.Drawing.SystemColors.Window
        Me.cmdPipeflow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPipeflow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPipeflow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPipeflow.Location = New System.Drawing.Point(120, 16)
        Me.cmdPipeflow.Name = "cmdPipeflow"
        Me.cmdPipeflow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPipeflow.Size = New System.Drawing.Size(41, 41)
        Me.cmdPipeflow.TabIndex = 4
        Me.cmdPipeflow.UseVisualStyleBackColor = False
        '
        'cmdCH1
        '
        Me.cmdCH1.BackColor = System.Drawing.SystemColors.Window
        Me.cmdCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCH1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCH1.Location = New System.Drawing.Point(80, 16)
        Me.cmdCH1.Name = "cmdCH1"
        Me.cmdCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCH1.Size = New System.Drawing.Size(41, 41)
        Me.cmdCH1.TabIndex = 3
        Me.cmdCH1.UseVisualStyleBackColor = False
        '
        'cmdFLOODSC5
        '
        Me.cmdFLOODSC5.BackColor = System.Drawing.SystemColors.Window
        Me.cmdFLOODSC5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFLOODSC5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFLOODSC5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFLOODSC5.Location = New System.Drawing.Point(40, 16)
        Me.cmdFLOODSC5.Name = "cmdFLOODSC5"
        Me.cmdFLOODSC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFLOODSC5.Size = New System.Drawing.Size(41, 41)
        Me.cmdFLOODSC5.TabIndex = 2
        Me.cmdFLOODSC5.UseVisualStyleBackColor = False
        '
        'cmdRATSC5
        '
        Me.cmdRATSC5.BackColor = System.Drawing.SystemColors.Window
        Me.cmdRATSC5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRATSC5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRATSC5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRATSC5.Location = New System.Drawing.Point(0, 16)
        Me.cmdRATSC5.Name = "cmdRATSC5"
        Me.cmdRATSC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRATSC5.Size = New System.Drawing.Size(41, 41)
        Me.cmdRATSC5.TabIndex = 1
        Me.cmdRATSC5.UseVisualStyleBackColor = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblName.Location = New System.Drawing.Point(0, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(705, 17)
        Me.lblName.TabIndex = 0
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmHYDRO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(710, 61)
        Me.Controls.Add(Me.cmdGIS)
        Me.Controls.Add(Me.cmdLicense)
        Me.Controls.Add(Me.cmdHEC)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdAuth)
        Me.Controls.Add(Me.cmdSIMS)
        Me.Controls.Add(Me.cmdCOST)
        Me.Controls.Add(Me.cmdSCHEME)
        Me.Controls.Add(Me.cmdCBI)
        Me.Controls.Add(Me.cmdPLM)
        Me.Controls.Add(Me.cmdHELE2)
        Me.Controls.Add(Me.cmdHELE1)
        Me.Controls.Add(Me.cmdPipeflow)
        Me.Controls.Add(Me.cmdCH1)
        Me.Controls.Add(Me.cmdFLOODSC5)
        Me.Controls.Add(Me.cmdRATSC5)
        Me.Controls.Add(Me.lblName)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(53, 104)
        Me.Name = "frmHYDRO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HydroSoft"
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
