<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmFlood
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
	Public WithEvents Optuh1 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh2 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh3 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh4 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh5 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh6 As System.Windows.Forms.RadioButton
	Public WithEvents Optuh7 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Optln As System.Windows.Forms.RadioButton
	Public WithEvents Optuh As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Optrain2 As System.Windows.Forms.RadioButton
	Public WithEvents Optrain1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents OptConvert As System.Windows.Forms.RadioButton
	Public WithEvents OptLAPRE1 As System.Windows.Forms.RadioButton
	Public WithEvents OptExtend As System.Windows.Forms.RadioButton
	Public WithEvents OptExec As System.Windows.Forms.RadioButton
	Public WithEvents OptEdit As System.Windows.Forms.RadioButton
	Public WithEvents OptNew As System.Windows.Forms.RadioButton
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Model As System.Windows.Forms.GroupBox
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents Cmmexit As System.Windows.Forms.Button
	Public WithEvents optMetric2 As System.Windows.Forms.RadioButton
	Public WithEvents optImperial As System.Windows.Forms.RadioButton
	Public WithEvents optMetric1 As System.Windows.Forms.RadioButton
	Public WithEvents Units As System.Windows.Forms.GroupBox
	Public WithEvents cmmContinue As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFlood))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Optuh1 = New System.Windows.Forms.RadioButton
        Me.Optuh2 = New System.Windows.Forms.RadioButton
        Me.Optuh3 = New System.Windows.Forms.RadioButton
        Me.Optuh4 = New System.Windows.Forms.RadioButton
        Me.Optuh5 = New System.Windows.Forms.RadioButton
        Me.Optuh6 = New System.Windows.Forms.RadioButton
        Me.Optuh7 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Optln = New System.Windows.Forms.RadioButton
        Me.Optuh = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Optrain2 = New System.Windows.Forms.RadioButton
        Me.Optrain1 = New System.Windows.Forms.RadioButton
        Me.Model = New System.Windows.Forms.GroupBox
        Me.OptConvert = New System.Windows.Forms.RadioButton
        Me.OptLAPRE1 = New System.Windows.Forms.RadioButton
        Me.OptExtend = New System.Windows.Forms.RadioButton
        Me.OptExec = New System.Windows.Forms.RadioButton
        Me.OptEdit = New System.Windows.Forms.RadioButton
        Me.OptNew = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.Cmmexit = New System.Windows.Forms.Button
        Me.Units = New System.Windows.Forms.GroupBox
        Me.optMetric2 = New System.Windows.Forms.RadioButton
        Me.optImperial = New System.Windows.Forms.RadioButton
        Me.optMetric1 = New System.Windows.Forms.RadioButton
        Me.cmmContinue = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Model.SuspendLayout()
        Me.Units.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Optuh1)
        Me.Frame1.Controls.Add(Me.Optuh2)
        Me.Frame1.Controls.Add(Me.Optuh3)
        Me.Frame1.Controls.Add(Me.Optuh4)
        Me.Frame1.Controls.Add(Me.Optuh5)
        Me.Frame1.Controls.Add(Me.Optuh6)
        Me.Frame1.Controls.Add(Me.Optuh7)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(352, 27)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(334, 200)
        Me.Frame1.TabIndex = 27
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "County/City Module Options"
        '
        'Optuh1
        '
        Me.Optuh1.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh1.Location = New System.Drawing.Point(16, 24)
        Me.Optuh1.Name = "Optuh1"
        Me.Optuh1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh1.Size = New System.Drawing.Size(207, 17)
        Me.Optuh1.TabIndex = 8
        Me.Optuh1.TabStop = True
        Me.Optuh1.Text = "Kern County"
        Me.Optuh1.UseVisualStyleBackColor = False
        '
        'Optuh2
        '
        Me.Optuh2.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh2.Location = New System.Drawing.Point(16, 48)
        Me.Optuh2.Name = "Optuh2"
        Me.Optuh2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh2.Size = New System.Drawing.Size(207, 17)
        Me.Optuh2.TabIndex = 9
        Me.Optuh2.TabStop = True
        Me.Optuh2.Text = "Orange County"
        Me.Optuh2.UseVisualStyleBackColor = False
        '
        'Optuh3
        '
        Me.Optuh3.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh3.Location = New System.Drawing.Point(16, 72)
        Me.Optuh3.Name = "Optuh3"
        Me.Optuh3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh3.Size = New System.Drawing.Size(207, 17)
        Me.Optuh3.TabIndex = 10
        Me.Optuh3.TabStop = True
        Me.Optuh3.Text = "Riverside County"
        Me.Optuh3.UseVisualStyleBackColor = False
        '
        'Optuh4
        '
        Me.Optuh4.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh4.Location = New System.Drawing.Point(16, 96)
        Me.Optuh4.Name = "Optuh4"
        Me.Optuh4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh4.Size = New System.Drawing.Size(207, 17)
        Me.Optuh4.TabIndex = 11
        Me.Optuh4.TabStop = True
        Me.Optuh4.Text = "San Bernardino County"
        Me.Optuh4.UseVisualStyleBackColor = False
        '
        'Optuh5
        '
        Me.Optuh5.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh5.Location = New System.Drawing.Point(16, 120)
        Me.Optuh5.Name = "Optuh5"
        Me.Optuh5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh5.Size = New System.Drawing.Size(207, 17)
        Me.Optuh5.TabIndex = 12
        Me.Optuh5.TabStop = True
        Me.Optuh5.Text = "San Diego County"
        Me.Optuh5.UseVisualStyleBackColor = False
        '
        'Optuh6
        '
        Me.Optuh6.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh6.Location = New System.Drawing.Point(16, 144)
        Me.Optuh6.Name = "Optuh6"
        Me.Optuh6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh6.Size = New System.Drawing.Size(207, 17)
        Me.Optuh6.TabIndex = 13
        Me.Optuh6.TabStop = True
        Me.Optuh6.Text = "San Joaquin County"
        Me.Optuh6.UseVisualStyleBackColor = False
        '
        'Optuh7
        '
        Me.Optuh7.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh7.Location = New System.Drawing.Point(16, 168)
        Me.Optuh7.Name = "Optuh7"
        Me.Optuh7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh7.Size = New System.Drawing.Size(207, 17)
        Me.Optuh7.TabIndex = 14
        Me.Optuh7.TabStop = True
        Me.Optuh7.Text = "City of Coalinga"
        Me.Optuh7.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Optln)
        Me.Frame3.Controls.Add(Me.Optuh)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 324)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(334, 89)
        Me.Frame3.TabIndex = 26
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Unit Hydrograph/Flood Routing Modeling Options"
        '
        'Optln
        '
        Me.Optln.BackColor = System.Drawing.SystemColors.Control
        Me.Optln.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optln.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optln.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optln.Location = New System.Drawing.Point(16, 56)
        Me.Optln.Name = "Optln"
        Me.Optln.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optln.Size = New System.Drawing.Size(233, 17)
        Me.Optln.TabIndex = 7
        Me.Optln.TabStop = True
        Me.Optln.Text = "Link-Node Runoff Hydrograph Module"
        Me.Optln.UseVisualStyleBackColor = False
        '
        'Optuh
        '
        Me.Optuh.BackColor = System.Drawing.SystemColors.Control
        Me.Optuh.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optuh.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optuh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optuh.Location = New System.Drawing.Point(16, 24)
        Me.Optuh.Name = "Optuh"
        Me.Optuh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optuh.Size = New System.Drawing.Size(233, 25)
        Me.Optuh.TabIndex = 6
        Me.Optuh.TabStop = True
        Me.Optuh.Text = "Single Area Unit Hydrograph Module"
        Me.Optuh.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Optrain2)
        Me.Frame2.Controls.Add(Me.Optrain1)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 438)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(674, 68)
        Me.Frame2.TabIndex = 25
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Subarea Rainfall Modeling Options"
        '
        'Optrain2
        '
        Me.Optrain2.BackColor = System.Drawing.SystemColors.Control
        Me.Optrain2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optrain2.Enabled = False
        Me.Optrain2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optrain2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optrain2.Location = New System.Drawing.Point(356, 22)
        Me.Optrain2.Name = "Optrain2"
        Me.Optrain2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optrain2.Size = New System.Drawing.Size(312, 28)
        Me.Optrain2.TabIndex = 19
        Me.Optrain2.TabStop = True
        Me.Optrain2.Text = "User-Entered Rainfall Data (24-hour duration maximum)"
        Me.Optrain2.UseVisualStyleBackColor = False
        '
        'Optrain1
        '
        Me.Optrain1.BackColor = System.Drawing.SystemColors.Control
        Me.Optrain1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optrain1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optrain1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optrain1.Location = New System.Drawing.Point(16, 22)
        Me.Optrain1.Name = "Optrain1"
        Me.Optrain1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optrain1.Size = New System.Drawing.Size(401, 28)
        Me.Optrain1.TabIndex = 18
        Me.Optrain1.TabStop = True
        Me.Optrain1.Text = "Selected County Design Storm Patterns (5-day storm maximum)"
        Me.Optrain1.UseVisualStyleBackColor = False
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Control
        Me.Model.Controls.Add(Me.OptConvert)
        Me.Model.Controls.Add(Me.OptLAPRE1)
        Me.Model.Controls.Add(Me.OptExtend)
        Me.Model.Controls.Add(Me.OptExec)
        Me.Model.Controls.Add(Me.OptEdit)
        Me.Model.Controls.Add(Me.OptNew)
        Me.Model.Controls.Add(Me.Label1)
        Me.Model.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Model.Location = New System.Drawing.Point(12, 27)
        Me.Model.Name = "Model"
        Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Model.Size = New System.Drawing.Size(334, 274)
        Me.Model.TabIndex = 23
        Me.Model.TabStop = False
        Me.Model.Text = "Unit Hydrograph/Flood Routing Program Options"
        '
        'OptConvert
        '
        Me.OptConvert.BackColor = System.Drawing.SystemColors.Control
        Me.OptConvert.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptConvert.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptConvert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptConvert.Location = New System.Drawing.Point(16, 169)
        Me.OptConvert.Name = "OptConvert"
        Me.OptConvert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptConvert.Size = New System.Drawing.Size(281, 66)
        Me.OptConvert.TabIndex = 5
        Me.OptConvert.TabStop = True
        Me.OptConvert.Text = "Make New FLOODSCx FILE: Convert ALL Translation and Convex routing Algorithm link" & _
            "s to Muskingum Routing Links; Convert ALL Subarea Unit Hydrographs to INSTANTANE" & _
            "OUS Unit Hydrographs"
        Me.OptConvert.UseVisualStyleBackColor = False
        '
        'OptLAPRE1
        '
        Me.OptLAPRE1.BackColor = System.Drawing.SystemColors.Control
        Me.OptLAPRE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptLAPRE1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptLAPRE1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptLAPRE1.Location = New System.Drawing.Point(16, 112)
        Me.OptLAPRE1.Name = "OptLAPRE1"
        Me.OptLAPRE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptLAPRE1.Size = New System.Drawing.Size(289, 49)
        Me.OptLAPRE1.TabIndex = 4
        Me.OptLAPRE1.TabStop = True
        Me.OptLAPRE1.Text = "Make NEW LAPRE1 FILE: Convert FLOODSCx Data File for Input into LAPRE1/HEC-1"
        Me.OptLAPRE1.UseVisualStyleBackColor = False
        '
        'OptExtend
        '
        Me.OptExtend.BackColor = System.Drawing.SystemColors.Control
        Me.OptExtend.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptExtend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExtend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptExtend.Location = New System.Drawing.Point(16, 90)
        Me.OptExtend.Name = "OptExtend"
        Me.OptExtend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptExtend.Size = New System.Drawing.Size(281, 17)
        Me.OptExtend.TabIndex = 3
        Me.OptExtend.TabStop = True
        Me.OptExtend.Text = "Extend an Existing Data File"
        Me.OptExtend.UseVisualStyleBackColor = False
        '
        'OptExec
        '
        Me.OptExec.BackColor = System.Drawing.SystemColors.Control
        Me.OptExec.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptExec.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptExec.Location = New System.Drawing.Point(16, 46)
        Me.OptExec.Name = "OptExec"
        Me.OptExec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptExec.Size = New System.Drawing.Size(305, 17)
        Me.OptExec.TabIndex = 1
        Me.OptExec.TabStop = True
        Me.OptExec.Text = "Execute an Existing Data File"
        Me.OptExec.UseVisualStyleBackColor = False
        '
        'OptEdit
        '
        Me.OptEdit.BackColor = System.Drawing.SystemColors.Control
        Me.OptEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptEdit.Location = New System.Drawing.Point(16, 68)
        Me.OptEdit.Name = "OptEdit"
        Me.OptEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptEdit.Size = New System.Drawing.Size(289, 17)
        Me.OptEdit.TabIndex = 2
        Me.OptEdit.TabStop = True
        Me.OptEdit.Text = "Edit an Existing Data File"
        Me.OptEdit.UseVisualStyleBackColor = False
        '
        'OptNew
        '
        Me.OptNew.BackColor = System.Drawing.SystemColors.Control
        Me.OptNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptNew.Location = New System.Drawing.Point(16, 24)
        Me.OptNew.Name = "OptNew"
        Me.OptNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptNew.Size = New System.Drawing.Size(281, 17)
        Me.OptNew.TabIndex = 0
        Me.OptNew.TabStop = True
        Me.OptNew.Text = "Start a New Data File"
        Me.OptNew.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(24, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(281, 33)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "(Note: The Last Option is NOT available for Riverside and San Diego County Method" & _
            "s)"
        '
        'Cmmexit
        '
        Me.Cmmexit.BackColor = System.Drawing.SystemColors.Control
        Me.Cmmexit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmmexit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmmexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmmexit.Location = New System.Drawing.Point(581, 529)
        Me.Cmmexit.Name = "Cmmexit"
        Me.Cmmexit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmmexit.Size = New System.Drawing.Size(105, 33)
        Me.Cmmexit.TabIndex = 21
        Me.Cmmexit.Text = "Exit"
        Me.Cmmexit.UseVisualStyleBackColor = False
        '
        'Units
        '
        Me.Units.BackColor = System.Drawing.SystemColors.Control
        Me.Units.Controls.Add(Me.optMetric2)
        Me.Units.Controls.Add(Me.optImperial)
        Me.Units.Controls.Add(Me.optMetric1)
        Me.Units.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Units.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Units.Location = New System.Drawing.Point(352, 256)
        Me.Units.Name = "Units"
        Me.Units.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Units.Size = New System.Drawing.Size(334, 157)
        Me.Units.TabIndex = 22
        Me.Units.TabStop = False
        Me.Units.Text = "Units of Measurement"
        '
        'optMetric2
        '
        Me.optMetric2.BackColor = System.Drawing.SystemColors.Control
        Me.optMetric2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMetric2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMetric2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMetric2.Location = New System.Drawing.Point(16, 68)
        Me.optMetric2.Name = "optMetric2"
        Me.optMetric2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMetric2.Size = New System.Drawing.Size(134, 33)
        Me.optMetric2.TabIndex = 16
        Me.optMetric2.TabStop = True
        Me.optMetric2.Text = "Metric Units with Hectare as Area Units"
        Me.optMetric2.UseVisualStyleBackColor = False
        '
        'optImperial
        '
        Me.optImperial.BackColor = System.Drawing.SystemColors.Control
        Me.optImperial.Cursor = System.Windows.Forms.Cursors.Default
        Me.optImperial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optImperial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optImperial.Location = New System.Drawing.Point(16, 124)
        Me.optImperial.Name = "optImperial"
        Me.optImperial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optImperial.Size = New System.Drawing.Size(100, 17)
        Me.optImperial.TabIndex = 17
        Me.optImperial.TabStop = True
        Me.optImperial.Text = "Imperial Units"
        Me.optImperial.UseVisualStyleBackColor = False
        '
        'optMetric1
        '
        Me.optMetric1.BackColor = System.Drawing.SystemColors.Control
        Me.optMetric1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMetric1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMetric1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMetric1.Location = New System.Drawing.Point(16, 24)
        Me.optMetric1.Name = "optMetric1"
        Me.optMetric1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMetric1.Size = New System.Drawing.Size(151, 33)
        Me.optMetric1.TabIndex = 15
        Me.optMetric1.TabStop = True
        Me.optMetric1.Text = "Metric Units with Square Kilometers as Area Units"
        Me.optMetric1.UseVisualStyleBackColor = False
        '
        'cmmContinue
        '
        Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
        Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmContinue.Location = New System.Drawing.Point(470, 529)
        Me.cmmContinue.Name = "cmmContinue"
        Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
        Me.cmmContinue.TabIndex = 20
        Me.cmmContinue.Text = "OK"
        Me.cmmContinue.UseVisualStyleBackColor = False
        '
        'FrmFlood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(701, 612)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.Cmmexit)
        Me.Controls.Add(Me.Units)
        Me.Controls.Add(Me.cmmContinue)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FrmFlood"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contoso Hydrology - FLOODSCx Program"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Frame1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Model.ResumeLayout(False)
        Me.Units.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
