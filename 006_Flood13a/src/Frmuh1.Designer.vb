<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH1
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
	Public WithEvents Optitm2 As System.Windows.Forms.RadioButton
	Public WithEvents Optitm1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Optksoil2 As System.Windows.Forms.RadioButton
	Public WithEvents Optksoil1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Optxoc2 As System.Windows.Forms.RadioButton
	Public WithEvents Optxoc1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Optda2 As System.Windows.Forms.RadioButton
	Public WithEvents Optda1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Optsg6 As System.Windows.Forms.RadioButton
	Public WithEvents Optsg5 As System.Windows.Forms.RadioButton
	Public WithEvents Optsg4 As System.Windows.Forms.RadioButton
	Public WithEvents Optsg3 As System.Windows.Forms.RadioButton
	Public WithEvents Optsg2 As System.Windows.Forms.RadioButton
	Public WithEvents Optsg1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Optlag2 As System.Windows.Forms.RadioButton
	Public WithEvents Optlag1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CmmJcNext As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUH1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Optitm2 = New System.Windows.Forms.RadioButton
        Me.Optitm1 = New System.Windows.Forms.RadioButton
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Optksoil2 = New System.Windows.Forms.RadioButton
        Me.Optksoil1 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Optxoc2 = New System.Windows.Forms.RadioButton
        Me.Optxoc1 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Optda2 = New System.Windows.Forms.RadioButton
        Me.Optda1 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Optsg6 = New System.Windows.Forms.RadioButton
        Me.Optsg5 = New System.Windows.Forms.RadioButton
        Me.Optsg4 = New System.Windows.Forms.RadioButton
        Me.Optsg3 = New System.Windows.Forms.RadioButton
        Me.Optsg2 = New System.Windows.Forms.RadioButton
        Me.Optsg1 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Optlag2 = New System.Windows.Forms.RadioButton
        Me.Optlag1 = New System.Windows.Forms.RadioButton
        Me.CmmJcNext = New System.Windows.Forms.Button
        Me.BacktoMainSt = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.Optitm2)
        Me.Frame6.Controls.Add(Me.Optitm1)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(304, 368)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(249, 98)
        Me.Frame6.TabIndex = 24
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Hydrograph Results Listing Options"
        '
        'Optitm2
        '
        Me.Optitm2.BackColor = System.Drawing.SystemColors.Control
        Me.Optitm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optitm2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optitm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optitm2.Location = New System.Drawing.Point(16, 48)
        Me.Optitm2.Name = "Optitm2"
        Me.Optitm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optitm2.Size = New System.Drawing.Size(227, 33)
        Me.Optitm2.TabIndex = 15
        Me.Optitm2.TabStop = True
        Me.Optitm2.Text = "List Runoff-hydrograph according to User-specified Time Limits"
        Me.Optitm2.UseVisualStyleBackColor = False
        '
        'Optitm1
        '
        Me.Optitm1.BackColor = System.Drawing.SystemColors.Control
        Me.Optitm1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optitm1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optitm1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optitm1.Location = New System.Drawing.Point(16, 24)
        Me.Optitm1.Name = "Optitm1"
        Me.Optitm1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optitm1.Size = New System.Drawing.Size(209, 17)
        Me.Optitm1.TabIndex = 14
        Me.Optitm1.TabStop = True
        Me.Optitm1.Text = "List Entire Runoff-hydrograph"
        Me.Optitm1.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Optksoil2)
        Me.Frame5.Controls.Add(Me.Optksoil1)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(304, 256)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(249, 106)
        Me.Frame5.TabIndex = 23
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Effective Rainfall Information Display Options"
        '
        'Optksoil2
        '
        Me.Optksoil2.BackColor = System.Drawing.SystemColors.Control
        Me.Optksoil2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optksoil2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optksoil2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optksoil2.Location = New System.Drawing.Point(16, 60)
        Me.Optksoil2.Name = "Optksoil2"
        Me.Optksoil2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optksoil2.Size = New System.Drawing.Size(225, 40)
        Me.Optksoil2.TabIndex = 13
        Me.Optksoil2.TabStop = True
        Me.Optksoil2.Text = "Include Effective Rainfall Information with Results"
        Me.Optksoil2.UseVisualStyleBackColor = False
        '
        'Optksoil1
        '
        Me.Optksoil1.BackColor = System.Drawing.SystemColors.Control
        Me.Optksoil1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optksoil1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optksoil1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optksoil1.Location = New System.Drawing.Point(16, 24)
        Me.Optksoil1.Name = "Optksoil1"
        Me.Optksoil1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optksoil1.Size = New System.Drawing.Size(225, 40)
        Me.Optksoil1.TabIndex = 12
        Me.Optksoil1.TabStop = True
        Me.Optksoil1.Text = "Omit Effective Rainfall Information from Results"
        Me.Optksoil1.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Optxoc2)
        Me.Frame4.Controls.Add(Me.Optxoc1)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(304, 152)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(249, 89)
        Me.Frame4.TabIndex = 22
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Precipitation Model Options"
        '
        'Optxoc2
        '
        Me.Optxoc2.BackColor = System.Drawing.SystemColors.Control
        Me.Optxoc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optxoc2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optxoc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optxoc2.Location = New System.Drawing.Point(16, 48)
        Me.Optxoc2.Name = "Optxoc2"
        Me.Optxoc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optxoc2.Size = New System.Drawing.Size(201, 35)
        Me.Optxoc2.TabIndex = 11
        Me.Optxoc2.TabStop = True
        Me.Optxoc2.Text = "Orange County Non-mountain Precipitation Data"
        Me.Optxoc2.UseVisualStyleBackColor = False
        '
        'Optxoc1
        '
        Me.Optxoc1.BackColor = System.Drawing.SystemColors.Control
        Me.Optxoc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optxoc1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optxoc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optxoc1.Location = New System.Drawing.Point(16, 24)
        Me.Optxoc1.Name = "Optxoc1"
        Me.Optxoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optxoc1.Size = New System.Drawing.Size(201, 17)
        Me.Optxoc1.TabIndex = 10
        Me.Optxoc1.TabStop = True
        Me.Optxoc1.Text = "User-entered Precipitation Data"
        Me.Optxoc1.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Optda2)
        Me.Frame3.Controls.Add(Me.Optda1)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(304, 40)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(249, 97)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Precipitation Depth-Area Factors Options"
        '
        'Optda2
        '
        Me.Optda2.BackColor = System.Drawing.SystemColors.Control
        Me.Optda2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optda2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optda2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optda2.Location = New System.Drawing.Point(16, 54)
        Me.Optda2.Name = "Optda2"
        Me.Optda2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optda2.Size = New System.Drawing.Size(201, 37)
        Me.Optda2.TabIndex = 9
        Me.Optda2.TabStop = True
        Me.Optda2.Text = "User-specified Depth-Area Factors and Precipitation Data"
        Me.Optda2.UseVisualStyleBackColor = False
        '
        'Optda1
        '
        Me.Optda1.BackColor = System.Drawing.SystemColors.Control
        Me.Optda1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optda1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optda1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optda1.Location = New System.Drawing.Point(16, 24)
        Me.Optda1.Name = "Optda1"
        Me.Optda1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optda1.Size = New System.Drawing.Size(201, 30)
        Me.Optda1.TabIndex = 8
        Me.Optda1.TabStop = True
        Me.Optda1.Text = "Sierra Madre/NOAA ATLAS values (Ref: County Hydrology Manual)"
        Me.Optda1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Optsg6)
        Me.Frame2.Controls.Add(Me.Optsg5)
        Me.Frame2.Controls.Add(Me.Optsg4)
        Me.Frame2.Controls.Add(Me.Optsg3)
        Me.Frame2.Controls.Add(Me.Optsg2)
        Me.Frame2.Controls.Add(Me.Optsg1)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(40, 160)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(201, 185)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Unit-Hydrograph ""S"" Graph Options"
        '
        'Optsg6
        '
        Me.Optsg6.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg6.Location = New System.Drawing.Point(16, 144)
        Me.Optsg6.Name = "Optsg6"
        Me.Optsg6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg6.Size = New System.Drawing.Size(177, 35)
        Me.Optsg6.TabIndex = 7
        Me.Optsg6.TabStop = True
        Me.Optsg6.Text = "Combination of Above S-graphs"
        Me.Optsg6.UseVisualStyleBackColor = False
        '
        'Optsg5
        '
        Me.Optsg5.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg5.Location = New System.Drawing.Point(16, 120)
        Me.Optsg5.Name = "Optsg5"
        Me.Optsg5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg5.Size = New System.Drawing.Size(177, 25)
        Me.Optsg5.TabIndex = 6
        Me.Optsg5.TabStop = True
        Me.Optsg5.Text = "Desert"
        Me.Optsg5.UseVisualStyleBackColor = False
        '
        'Optsg4
        '
        Me.Optsg4.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg4.Location = New System.Drawing.Point(16, 96)
        Me.Optsg4.Name = "Optsg4"
        Me.Optsg4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg4.Size = New System.Drawing.Size(177, 25)
        Me.Optsg4.TabIndex = 5
        Me.Optsg4.TabStop = True
        Me.Optsg4.Text = "Valley (Undeveloped)"
        Me.Optsg4.UseVisualStyleBackColor = False
        '
        'Optsg3
        '
        Me.Optsg3.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg3.Location = New System.Drawing.Point(16, 72)
        Me.Optsg3.Name = "Optsg3"
        Me.Optsg3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg3.Size = New System.Drawing.Size(177, 25)
        Me.Optsg3.TabIndex = 4
        Me.Optsg3.TabStop = True
        Me.Optsg3.Text = "Mountain"
        Me.Optsg3.UseVisualStyleBackColor = False
        '
        'Optsg2
        '
        Me.Optsg2.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg2.Location = New System.Drawing.Point(16, 48)
        Me.Optsg2.Name = "Optsg2"
        Me.Optsg2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg2.Size = New System.Drawing.Size(177, 25)
        Me.Optsg2.TabIndex = 3
        Me.Optsg2.TabStop = True
        Me.Optsg2.Text = "Foothill"
        Me.Optsg2.UseVisualStyleBackColor = False
        '
        'Optsg1
        '
        Me.Optsg1.BackColor = System.Drawing.SystemColors.Control
        Me.Optsg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optsg1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optsg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optsg1.Location = New System.Drawing.Point(16, 24)
        Me.Optsg1.Name = "Optsg1"
        Me.Optsg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optsg1.Size = New System.Drawing.Size(177, 25)
        Me.Optsg1.TabIndex = 2
        Me.Optsg1.TabStop = True
        Me.Optsg1.Text = "Valley (Developed)"
        Me.Optsg1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Optlag2)
        Me.Frame1.Controls.Add(Me.Optlag1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(40, 40)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(201, 89)
        Me.Frame1.TabIndex = 19
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Subarea LAG Time Options"
        '
        'Optlag2
        '
        Me.Optlag2.BackColor = System.Drawing.SystemColors.Control
        Me.Optlag2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optlag2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optlag2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optlag2.Location = New System.Drawing.Point(16, 48)
        Me.Optlag2.Name = "Optlag2"
        Me.Optlag2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optlag2.Size = New System.Drawing.Size(177, 25)
        Me.Optlag2.TabIndex = 1
        Me.Optlag2.TabStop = True
        Me.Optlag2.Text = "User-entered LAG time"
        Me.Optlag2.UseVisualStyleBackColor = False
        '
        'Optlag1
        '
        Me.Optlag1.BackColor = System.Drawing.SystemColors.Control
        Me.Optlag1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optlag1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optlag1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optlag1.Location = New System.Drawing.Point(16, 24)
        Me.Optlag1.Name = "Optlag1"
        Me.Optlag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optlag1.Size = New System.Drawing.Size(177, 25)
        Me.Optlag1.TabIndex = 0
        Me.Optlag1.TabStop = True
        Me.Optlag1.Text = "Corps of Engineers LAG formula"
        Me.Optlag1.UseVisualStyleBackColor = False
        '
        'CmmJcNext
        '
        Me.CmmJcNext.BackColor = System.Drawing.SystemColors.Control
        Me.CmmJcNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmmJcNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmmJcNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmmJcNext.Location = New System.Drawing.Point(226, 486)
        Me.CmmJcNext.Name = "CmmJcNext"
        Me.CmmJcNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmmJcNext.Size = New System.Drawing.Size(105, 33)
        Me.CmmJcNext.TabIndex = 16
        Me.CmmJcNext.Text = "OK"
        Me.CmmJcNext.UseVisualStyleBackColor = False
        '
        'BacktoMainSt
        '
        Me.BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
        Me.BacktoMainSt.CausesValidation = False
        Me.BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
        Me.BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BacktoMainSt.Location = New System.Drawing.Point(337, 486)
        Me.BacktoMainSt.Name = "BacktoMainSt"
        Me.BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMainSt.TabIndex = 17
        Me.BacktoMainSt.Text = "Cancel"
        Me.BacktoMainSt.UseVisualStyleBackColor = False
        '
        'End_Renamed
        '
        Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.End_Renamed.CausesValidation = False
        Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.End_Renamed.Location = New System.Drawing.Point(448, 486)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 18
        Me.End_Renamed.Text = "Exit"
        Me.End_Renamed.UseVisualStyleBackColor = False
        '
        'FrmUH1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(614, 531)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmmJcNext)
        Me.Controls.Add(Me.BacktoMainSt)
        Me.Controls.Add(Me.End_Renamed)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FrmUH1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subarea Runoff Hydrograph Options"
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
