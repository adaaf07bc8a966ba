<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmjunct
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
	Public WithEvents txtxn1 As System.Windows.Forms.TextBox
	Public WithEvents txtdelta1 As System.Windows.Forms.TextBox
	Public WithEvents txtd1 As System.Windows.Forms.TextBox
	Public WithEvents txtq1 As System.Windows.Forms.TextBox
	Public WithEvents txtfl3 As System.Windows.Forms.TextBox
	Public WithEvents txtdelta3 As System.Windows.Forms.TextBox
	Public WithEvents txtfl4 As System.Windows.Forms.TextBox
	Public WithEvents txtxn2 As System.Windows.Forms.TextBox
	Public WithEvents txtdelta4 As System.Windows.Forms.TextBox
	Public WithEvents txtxl As System.Windows.Forms.TextBox
	Public WithEvents txtd4 As System.Windows.Forms.TextBox
	Public WithEvents txtd3 As System.Windows.Forms.TextBox
	Public WithEvents txtd2 As System.Windows.Forms.TextBox
	Public WithEvents txtq3 As System.Windows.Forms.TextBox
	Public WithEvents BacktoMain As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button
	Public WithEvents continue_Renamed As System.Windows.Forms.Button
	Public WithEvents txtq5 As System.Windows.Forms.TextBox
	Public WithEvents txtq4 As System.Windows.Forms.TextBox
	Public WithEvents txtq2 As System.Windows.Forms.TextBox
	Public WithEvents LableDemo As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents LabelCBQ As System.Windows.Forms.Label
	Public WithEvents LabelCBOpen As System.Windows.Forms.Label
	Public WithEvents LabelCBApp As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents LabelUserInput As System.Windows.Forms.Label
	Public WithEvents LabelCBDepth As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmjunct))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtxn1 = New System.Windows.Forms.TextBox
		Me.txtdelta1 = New System.Windows.Forms.TextBox
		Me.txtd1 = New System.Windows.Forms.TextBox
		Me.txtq1 = New System.Windows.Forms.TextBox
		Me.txtfl3 = New System.Windows.Forms.TextBox
		Me.txtdelta3 = New System.Windows.Forms.TextBox
		Me.txtfl4 = New System.Windows.Forms.TextBox
		Me.txtxn2 = New System.Windows.Forms.TextBox
		Me.txtdelta4 = New System.Windows.Forms.TextBox
		Me.txtxl = New System.Windows.Forms.TextBox
		Me.txtd4 = New System.Windows.Forms.TextBox
		Me.txtd3 = New System.Windows.Forms.TextBox
		Me.txtd2 = New System.Windows.Forms.TextBox
		Me.txtq3 = New System.Windows.Forms.TextBox
		Me.BacktoMain = New System.Windows.Forms.Button
		Me.End_Renamed = New System.Windows.Forms.Button
		Me.continue_Renamed = New System.Windows.Forms.Button
		Me.txtq5 = New System.Windows.Forms.TextBox
		Me.txtq4 = New System.Windows.Forms.TextBox
		Me.txtq2 = New System.Windows.Forms.TextBox
		Me.LableDemo = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.LabelCBQ = New System.Windows.Forms.Label
		Me.LabelCBOpen = New System.Windows.Forms.Label
		Me.LabelCBApp = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.LabelUserInput = New System.Windows.Forms.Label
		Me.LabelCBDepth = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'txtxn1
		'
		Me.txtxn1.AcceptsReturn = True
		Me.txtxn1.BackColor = System.Drawing.SystemColors.Window
		Me.txtxn1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxn1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxn1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxn1.Location = New System.Drawing.Point(488, 136)
		Me.txtxn1.MaxLength = 0
		Me.txtxn1.Name = "txtxn1"
		Me.txtxn1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxn1.Size = New System.Drawing.Size(73, 20)
		Me.txtxn1.TabIndex = 6
		Me.txtxn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtdelta1
		'
		Me.txtdelta1.AcceptsReturn = True
		Me.txtdelta1.BackColor = System.Drawing.SystemColors.Window
		Me.txtdelta1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdelta1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdelta1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdelta1.Location = New System.Drawing.Point(376, 136)
		Me.txtdelta1.MaxLength = 0
		Me.txtdelta1.Name = "txtdelta1"
		Me.txtdelta1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdelta1.Size = New System.Drawing.Size(73, 20)
		Me.txtdelta1.TabIndex = 5
		Me.txtdelta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtd1
		'
		Me.txtd1.AcceptsReturn = True
		Me.txtd1.BackColor = System.Drawing.SystemColors.Window
		Me.txtd1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtd1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtd1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtd1.Location = New System.Drawing.Point(272, 136)
		Me.txtd1.MaxLength = 0
		Me.txtd1.Name = "txtd1"
		Me.txtd1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtd1.Size = New System.Drawing.Size(73, 20)
		Me.txtd1.TabIndex = 4
		Me.txtd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtq1
		'
		Me.txtq1.AcceptsReturn = True
		Me.txtq1.BackColor = System.Drawing.SystemColors.Window
		Me.txtq1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtq1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtq1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtq1.Location = New System.Drawing.Point(160, 136)
		Me.txtq1.MaxLength = 0
		Me.txtq1.Name = "txtq1"
		Me.txtq1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtq1.Size = New System.Drawing.Size(73, 20)
		Me.txtq1.TabIndex = 3
		Me.txtq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtfl3
		'
		Me.txtfl3.AcceptsReturn = True
		Me.txtfl3.BackColor = System.Drawing.SystemColors.Window
		Me.txtfl3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtfl3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtfl3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtfl3.Location = New System.Drawing.Point(592, 184)
		Me.txtfl3.MaxLength = 0
		Me.txtfl3.Name = "txtfl3"
		Me.txtfl3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtfl3.Size = New System.Drawing.Size(73, 20)
		Me.txtfl3.TabIndex = 10
		Me.txtfl3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtdelta3
		'
		Me.txtdelta3.AcceptsReturn = True
		Me.txtdelta3.BackColor = System.Drawing.SystemColors.Window
		Me.txtdelta3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdelta3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdelta3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdelta3.Location = New System.Drawing.Point(376, 184)
		Me.txtdelta3.MaxLength = 0
		Me.txtdelta3.Name = "txtdelta3"
		Me.txtdelta3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdelta3.Size = New System.Drawing.Size(73, 20)
		Me.txtdelta3.TabIndex = 9
		Me.txtdelta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtfl4
		'
		Me.txtfl4.AcceptsReturn = True
		Me.txtfl4.BackColor = System.Drawing.SystemColors.Window
		Me.txtfl4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtfl4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtfl4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtfl4.Location = New System.Drawing.Point(592, 226)
		Me.txtfl4.MaxLength = 0
		Me.txtfl4.Name = "txtfl4"
		Me.txtfl4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtfl4.Size = New System.Drawing.Size(73, 20)
		Me.txtfl4.TabIndex = 14
		Me.txtfl4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtxn2
		'
		Me.txtxn2.AcceptsReturn = True
		Me.txtxn2.BackColor = System.Drawing.SystemColors.Window
		Me.txtxn2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxn2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxn2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxn2.Location = New System.Drawing.Point(488, 88)
		Me.txtxn2.MaxLength = 0
		Me.txtxn2.Name = "txtxn2"
		Me.txtxn2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxn2.Size = New System.Drawing.Size(73, 20)
		Me.txtxn2.TabIndex = 2
		Me.txtxn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtdelta4
		'
		Me.txtdelta4.AcceptsReturn = True
		Me.txtdelta4.BackColor = System.Drawing.SystemColors.Window
		Me.txtdelta4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdelta4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdelta4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdelta4.Location = New System.Drawing.Point(376, 226)
		Me.txtdelta4.MaxLength = 0
		Me.txtdelta4.Name = "txtdelta4"
		Me.txtdelta4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdelta4.Size = New System.Drawing.Size(73, 20)
		Me.txtdelta4.TabIndex = 13
		Me.txtdelta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtxl
		'
		Me.txtxl.AcceptsReturn = True
		Me.txtxl.BackColor = System.Drawing.SystemColors.Window
		Me.txtxl.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxl.Location = New System.Drawing.Point(376, 304)
		Me.txtxl.MaxLength = 0
		Me.txtxl.Name = "txtxl"
		Me.txtxl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxl.Size = New System.Drawing.Size(73, 20)
		Me.txtxl.TabIndex = 16
		Me.txtxl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtd4
		'
		Me.txtd4.AcceptsReturn = True
		Me.txtd4.BackColor = System.Drawing.SystemColors.Window
		Me.txtd4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtd4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtd4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtd4.Location = New System.Drawing.Point(272, 226)
		Me.txtd4.MaxLength = 0
		Me.txtd4.Name = "txtd4"
		Me.txtd4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtd4.Size = New System.Drawing.Size(73, 20)
		Me.txtd4.TabIndex = 12
		Me.txtd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtd3
		'
		Me.txtd3.AcceptsReturn = True
		Me.txtd3.BackColor = System.Drawing.SystemColors.Window
		Me.txtd3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtd3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtd3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtd3.Location = New System.Drawing.Point(272, 184)
		Me.txtd3.MaxLength = 0
		Me.txtd3.Name = "txtd3"
		Me.txtd3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtd3.Size = New System.Drawing.Size(73, 20)
		Me.txtd3.TabIndex = 8
		Me.txtd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtd2
		'
		Me.txtd2.AcceptsReturn = True
		Me.txtd2.BackColor = System.Drawing.SystemColors.Window
		Me.txtd2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtd2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtd2.ForeColor = System.Drawing.Color.Red
		Me.txtd2.Location = New System.Drawing.Point(272, 88)
		Me.txtd2.MaxLength = 0
		Me.txtd2.Name = "txtd2"
		Me.txtd2.ReadOnly = True
		Me.txtd2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtd2.Size = New System.Drawing.Size(73, 20)
		Me.txtd2.TabIndex = 1
		Me.txtd2.TabStop = False
		Me.txtd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtq3
		'
		Me.txtq3.AcceptsReturn = True
		Me.txtq3.BackColor = System.Drawing.SystemColors.Window
		Me.txtq3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtq3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtq3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtq3.Location = New System.Drawing.Point(160, 184)
		Me.txtq3.MaxLength = 0
		Me.txtq3.Name = "txtq3"
		Me.txtq3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtq3.Size = New System.Drawing.Size(73, 20)
		Me.txtq3.TabIndex = 7
		Me.txtq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'BacktoMain
		'
		Me.BacktoMain.BackColor = System.Drawing.SystemColors.Control
		Me.BacktoMain.CausesValidation = False
		Me.BacktoMain.Cursor = System.Windows.Forms.Cursors.Default
		Me.BacktoMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BacktoMain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BacktoMain.Location = New System.Drawing.Point(304, 368)
		Me.BacktoMain.Name = "BacktoMain"
		Me.BacktoMain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
		Me.BacktoMain.TabIndex = 19
		Me.BacktoMain.Text = "Cancel"
		Me.BacktoMain.UseVisualStyleBackColor = False
		'
		'End_Renamed
		'
		Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.End_Renamed.CausesValidation = False
		Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.End_Renamed.Location = New System.Drawing.Point(427, 368)
		Me.End_Renamed.Name = "End_Renamed"
		Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
		Me.End_Renamed.TabIndex = 18
		Me.End_Renamed.Text = "Exit Program"
		Me.End_Renamed.UseVisualStyleBackColor = False
		'
		'continue_Renamed
		'
		Me.continue_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.continue_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.continue_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.continue_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.continue_Renamed.Location = New System.Drawing.Point(171, 368)
		Me.continue_Renamed.Name = "continue_Renamed"
		Me.continue_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
		Me.continue_Renamed.TabIndex = 17
		Me.continue_Renamed.Text = "Process Data"
		Me.continue_Renamed.UseVisualStyleBackColor = False
		'
		'txtq5
		'
		Me.txtq5.AcceptsReturn = True
		Me.txtq5.BackColor = System.Drawing.SystemColors.Window
		Me.txtq5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtq5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtq5.ForeColor = System.Drawing.Color.Red
		Me.txtq5.Location = New System.Drawing.Point(160, 272)
		Me.txtq5.MaxLength = 0
		Me.txtq5.Name = "txtq5"
		Me.txtq5.ReadOnly = True
		Me.txtq5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtq5.Size = New System.Drawing.Size(73, 20)
		Me.txtq5.TabIndex = 15
		Me.txtq5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtq4
		'
		Me.txtq4.AcceptsReturn = True
		Me.txtq4.BackColor = System.Drawing.SystemColors.Window
		Me.txtq4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtq4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtq4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtq4.Location = New System.Drawing.Point(160, 226)
		Me.txtq4.MaxLength = 0
		Me.txtq4.Name = "txtq4"
		Me.txtq4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtq4.Size = New System.Drawing.Size(73, 20)
		Me.txtq4.TabIndex = 11
		Me.txtq4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtq2
		'
		Me.txtq2.AcceptsReturn = True
		Me.txtq2.BackColor = System.Drawing.SystemColors.Window
		Me.txtq2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtq2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtq2.ForeColor = System.Drawing.Color.Red
		Me.txtq2.Location = New System.Drawing.Point(160, 88)
		Me.txtq2.MaxLength = 0
		Me.txtq2.Name = "txtq2"
		Me.txtq2.ReadOnly = True
		Me.txtq2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtq2.Size = New System.Drawing.Size(73, 20)
		Me.txtq2.TabIndex = 0
		Me.txtq2.TabStop = False
		Me.txtq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'LableDemo
		'
		Me.LableDemo.BackColor = System.Drawing.SystemColors.Control
		Me.LableDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LableDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LableDemo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LableDemo.ForeColor = System.Drawing.Color.Red
		Me.LableDemo.Location = New System.Drawing.Point(368, 8)
		Me.LableDemo.Name = "LableDemo"
		Me.LableDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LableDemo.Size = New System.Drawing.Size(105, 33)
		Me.LableDemo.TabIndex = 32
		Me.LableDemo.Text = "DEMO"
		Me.LableDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LableDemo.Visible = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(592, 46)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(73, 33)
		Me.Label7.TabIndex = 31
		Me.Label7.Text = "Flowline Elevation (feet)"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LabelCBQ
		'
		Me.LabelCBQ.BackColor = System.Drawing.SystemColors.Control
		Me.LabelCBQ.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelCBQ.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelCBQ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelCBQ.Location = New System.Drawing.Point(168, 46)
		Me.LabelCBQ.Name = "LabelCBQ"
		Me.LabelCBQ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelCBQ.Size = New System.Drawing.Size(57, 31)
		Me.LabelCBQ.TabIndex = 30
		Me.LabelCBQ.Text = "Flow Rate (cfs)"
		Me.LabelCBQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LabelCBOpen
		'
		Me.LabelCBOpen.BackColor = System.Drawing.SystemColors.Control
		Me.LabelCBOpen.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelCBOpen.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelCBOpen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelCBOpen.Location = New System.Drawing.Point(274, 46)
		Me.LabelCBOpen.Name = "LabelCBOpen"
		Me.LabelCBOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelCBOpen.Size = New System.Drawing.Size(51, 33)
		Me.LabelCBOpen.TabIndex = 29
		Me.LabelCBOpen.Text = "Diameter (inches)"
		Me.LabelCBOpen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LabelCBApp
		'
		Me.LabelCBApp.BackColor = System.Drawing.SystemColors.Control
		Me.LabelCBApp.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelCBApp.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelCBApp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelCBApp.Location = New System.Drawing.Point(486, 48)
		Me.LabelCBApp.Name = "LabelCBApp"
		Me.LabelCBApp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelCBApp.Size = New System.Drawing.Size(65, 31)
		Me.LabelCBApp.TabIndex = 28
		Me.LabelCBApp.Text = "Pipe Friction Factor"
		Me.LabelCBApp.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(373, 41)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(69, 81)
		Me.Label2.TabIndex = 27
		Me.Label2.Text = "Pipe Angle (degrees) with respect to Downstream Pipe"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 280)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(113, 17)
		Me.Label1.TabIndex = 26
		Me.Label1.Text = "Catch Basin"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(24, 142)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(113, 17)
		Me.Label4.TabIndex = 25
		Me.Label4.Text = "Upstream Pipe"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Black
		Me.Label6.Location = New System.Drawing.Point(24, 234)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(121, 17)
		Me.Label6.TabIndex = 24
		Me.Label6.Text = "Second Lateral Pipe"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(24, 188)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(113, 17)
		Me.Label5.TabIndex = 23
		Me.Label5.Text = "First Lateral Pipe"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(24, 96)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(113, 17)
		Me.Label3.TabIndex = 22
		Me.Label3.Text = "Downstream Pipe"
		'
		'LabelUserInput
		'
		Me.LabelUserInput.BackColor = System.Drawing.SystemColors.Control
		Me.LabelUserInput.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelUserInput.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelUserInput.Location = New System.Drawing.Point(12, 8)
		Me.LabelUserInput.Name = "LabelUserInput"
		Me.LabelUserInput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelUserInput.Size = New System.Drawing.Size(280, 13)
		Me.LabelUserInput.TabIndex = 20
		Me.LabelUserInput.Text = "--- Data Entry for Pipe Junction Losses ---"
		'
		'LabelCBDepth
		'
		Me.LabelCBDepth.BackColor = System.Drawing.SystemColors.Control
		Me.LabelCBDepth.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelCBDepth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelCBDepth.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelCBDepth.Location = New System.Drawing.Point(213, 312)
		Me.LabelCBDepth.Name = "LabelCBDepth"
		Me.LabelCBDepth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelCBDepth.Size = New System.Drawing.Size(184, 17)
		Me.LabelCBDepth.TabIndex = 21
		Me.LabelCBDepth.Text = "Length of Catch Basin (feet)"
		'
		'Frmjunct
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(683, 432)
		Me.Controls.Add(Me.txtxn1)
		Me.Controls.Add(Me.txtdelta1)
		Me.Controls.Add(Me.txtd1)
		Me.Controls.Add(Me.txtq1)
		Me.Controls.Add(Me.txtfl3)
		Me.Controls.Add(Me.txtdelta3)
		Me.Controls.Add(Me.txtfl4)
		Me.Controls.Add(Me.txtxn2)
		Me.Controls.Add(Me.txtdelta4)
		Me.Controls.Add(Me.txtxl)
		Me.Controls.Add(Me.txtd4)
		Me.Controls.Add(Me.txtd3)
		Me.Controls.Add(Me.txtd2)
		Me.Controls.Add(Me.txtq3)
		Me.Controls.Add(Me.BacktoMain)
		Me.Controls.Add(Me.End_Renamed)
		Me.Controls.Add(Me.continue_Renamed)
		Me.Controls.Add(Me.txtq5)
		Me.Controls.Add(Me.txtq4)
		Me.Controls.Add(Me.txtq2)
		Me.Controls.Add(Me.LableDemo)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.LabelCBQ)
		Me.Controls.Add(Me.LabelCBOpen)
		Me.Controls.Add(Me.LabelCBApp)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.LabelUserInput)
		Me.Controls.Add(Me.LabelCBDepth)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "Frmjunct"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pipe Junction Losses"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
