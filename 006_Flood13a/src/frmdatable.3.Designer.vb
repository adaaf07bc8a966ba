Partial Class frmdatable
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Text91 = New System.Windows.Forms.TextBox
		Me.Text92 = New System.Windows.Forms.TextBox
		Me.Text94 = New System.Windows.Forms.TextBox
		Me.Text95 = New System.Windows.Forms.TextBox
		Me.Text97 = New System.Windows.Forms.TextBox
		Me.Text98 = New System.Windows.Forms.TextBox
		Me.Text100 = New System.Windows.Forms.TextBox
		Me.Text101 = New System.Windows.Forms.TextBox
		Me.Text103 = New System.Windows.Forms.TextBox
		Me.Text104 = New System.Windows.Forms.TextBox
		Me.Text106 = New System.Windows.Forms.TextBox
		Me.Text107 = New System.Windows.Forms.TextBox
		Me.Text109 = New System.Windows.Forms.TextBox
		Me.Text110 = New System.Windows.Forms.TextBox
		Me.Text112 = New System.Windows.Forms.TextBox
		Me.Text113 = New System.Windows.Forms.TextBox
		Me.Text115 = New System.Windows.Forms.TextBox
		Me.Text116 = New System.Windows.Forms.TextBox
		Me.Text118 = New System.Windows.Forms.TextBox
		Me.Text119 = New System.Windows.Forms.TextBox
		Me.Text120 = New System.Windows.Forms.TextBox
		Me.Text117 = New System.Windows.Forms.TextBox
		Me.Text114 = New System.Windows.Forms.TextBox
		Me.Text111 = New System.Windows.Forms.TextBox
		Me.Text108 = New System.Windows.Forms.TextBox
		Me.Text105 = New System.Windows.Forms.TextBox
		Me.Text102 = New System.Windows.Forms.TextBox
		Me.Text99 = New System.Windows.Forms.TextBox
		Me.Text96 = New System.Windows.Forms.TextBox
		Me.Text93 = New System.Windows.Forms.TextBox
		Me.BacktoMainSt = New System.Windows.Forms.Button
		Me.Text63 = New System.Windows.Forms.TextBox
		Me.Text66 = New System.Windows.Forms.TextBox
		Me.Text69 = New System.Windows.Forms.TextBox
		Me.Text72 = New System.Windows.Forms.TextBox
		Me.Text75 = New System.Windows.Forms.TextBox
		Me.Text78 = New System.Windows.Forms.TextBox
		Me.Text81 = New System.Windows.Forms.TextBox
		Me.Text84 = New System.Windows.Forms.TextBox
		Me.Text87 = New System.Windows.Forms.TextBox
		Me.Text90 = New System.Windows.Forms.TextBox
		Me.Text32 = New System.Windows.Forms.TextBox
		Me.Text35 = New System.Windows.Forms.TextBox
		Me.Text38 = New System.Windows.Forms.TextBox
		Me.Text41 = New System.Windows.Forms.TextBox
		Me.Text44 = New System.Windows.Forms.TextBox
		Me.Text47 = New System.Windows.Forms.TextBox
		Me.Text50 = New System.Windows.Forms.TextBox
		Me.Text53 = New System.Windows.Forms.TextBox
		Me.Text56 = New System.Windows.Forms.TextBox
		Me.Text59 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Text10 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Text12 = New System.Windows.Forms.TextBox
		Me.Text13 = New System.Windows.Forms.TextBox
		Me.Text14 = New System.Windows.Forms.TextBox
		Me.Text15 = New System.Windows.Forms.TextBox
		Me.Text16 = New System.Windows.Forms.TextBox
		Me.Text17 = New System.Windows.Forms.TextBox
		Me.Text18 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Text19 = New System.Windows.Forms.TextBox
		Me.Text20 = New System.Windows.Forms.TextBox
		Me.Text21 = New System.Windows.Forms.TextBox
		Me.Text22 = New System.Windows.Forms.TextBox
		Me.Text23 = New System.Windows.Forms.TextBox
		Me.Text24 = New System.Windows.Forms.TextBox
		Me.Text25 = New System.Windows.Forms.TextBox
		Me.Text26 = New System.Windows.Forms.TextBox
		Me.Text27 = New System.Windows.Forms.TextBox
		Me.Text28 = New System.Windows.Forms.TextBox
		Me.Text29 = New System.Windows.Forms.TextBox
		Me.Text30 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Text89 = New System.Windows.Forms.TextBox
		Me.Text88 = New System.Windows.Forms.TextBox
		Me.Text60 = New System.Windows.Forms.TextBox
		Me.Text86 = New System.Windows.Forms.TextBox
		Me.Text85 = New System.Windows.Forms.TextBox
		Me.Text57 = New System.Windows.Forms.TextBox
		Me.Text83 = New System.Windows.Forms.TextBox
		Me.Text82 = New System.Windows.Forms.TextBox
		Me.Text54 = New System.Windows.Forms.TextBox
		Me.Text80 = New System.Windows.Forms.TextBox
		Me.Text79 = New System.Windows.Forms.TextBox
		Me.Text51 = New System.Windows.Forms.TextBox
		Me.Text77 = New System.Windows.Forms.TextBox
		Me.Text76 = New System.Windows.Forms.TextBox
		Me.Text48 = New System.Windows.Forms.TextBox
		Me.Text74 = New System.Windows.Forms.TextBox
		Me.Text73 = New System.Windows.Forms.TextBox
		Me.Text45 = New System.Windows.Forms.TextBox
		Me.Text71 = New System.Windows.Forms.TextBox
		Me.Text70 = New System.Windows.Forms.TextBox
		Me.Text42 = New System.Windows.Forms.TextBox
		Me.Text68 = New System.Windows.Forms.TextBox
		Me.Text67 = New System.Windows.Forms.TextBox
		Me.Text39 = New System.Windows.Forms.TextBox
		Me.Text65 = New System.Windows.Forms.TextBox
		Me.Text64 = New System.Windows.Forms.TextBox
		Me.Text36 = New System.Windows.Forms.TextBox
		Me.Text62 = New System.Windows.Forms.TextBox
		Me.Text61 = New System.Windows.Forms.TextBox
		Me.Text33 = New System.Windows.Forms.TextBox
		Me.Text58 = New System.Windows.Forms.TextBox
		Me.Text55 = New System.Windows.Forms.TextBox
		Me.Text52 = New System.Windows.Forms.TextBox
		Me.Text49 = New System.Windows.Forms.TextBox
		Me.Text37 = New System.Windows.Forms.TextBox
		Me.Text46 = New System.Windows.Forms.TextBox
		Me.Text43 = New System.Windows.Forms.TextBox
		Me.Text40 = New System.Windows.Forms.TextBox
		Me.Text34 = New System.Windows.Forms.TextBox
		Me.Text31 = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Text91
		'
		Me.Text91.AcceptsReturn = True
		Me.Text91.BackColor = System.Drawing.SystemColors.Window
		Me.Text91.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text91.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text91.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text91.Location = New System.Drawing.Point(648, 109)
		Me.Text91.MaxLength = 0
		Me.Text91.Name = "Text91"
		Me.Text91.ReadOnly = True
		Me.Text91.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text91.Size = New System.Drawing.Size(57, 20)
		Me.Text91.TabIndex = 90
		Me.Text91.TabStop = False
		Me.Text91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text92
		'
		Me.Text92.AcceptsReturn = True
		Me.Text92.BackColor = System.Drawing.SystemColors.Window
		Me.Text92.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text92.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text92.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text92.Location = New System.Drawing.Point(714, 109)
		Me.Text92.MaxLength = 0
		Me.Text92.Name = "Text92"
		Me.Text92.ReadOnly = True
		Me.Text92.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text92.Size = New System.Drawing.Size(57, 20)
		Me.Text92.TabIndex = 91
		Me.Text92.TabStop = False
		Me.Text92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text94
		'
		Me.Text94.AcceptsReturn = True
		Me.Text94.BackColor = System.Drawing.SystemColors.Window
		Me.Text94.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text94.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text94.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text94.Location = New System.Drawing.Point(648, 148)
		Me.Text94.MaxLength = 0
		Me.Text94.Name = "Text94"
		Me.Text94.ReadOnly = True
		Me.Text94.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text94.Size = New System.Drawing.Size(57, 20)
		Me.Text94.TabIndex = 93
		Me.Text94.TabStop = False
		Me.Text94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text95
		'
		Me.Text95.AcceptsReturn = True
		Me.Text95.BackColor = System.Drawing.SystemColors.Window
		Me.Text95.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text95.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text95.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text95.Location = New System.Drawing.Point(714, 148)
		Me.Text95.MaxLength = 0
		Me.Text95.Name = "Text95"
		Me.Text95.ReadOnly = True
		Me.Text95.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text95.Size = New System.Drawing.Size(57, 20)
		Me.Text95.TabIndex = 94
		Me.Text95.TabStop = False
		Me.Text95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text97
		'
		Me.Text97.AcceptsReturn = True
		Me.Text97.BackColor = System.Drawing.SystemColors.Window
		Me.Text97.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text97.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text97.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text97.Location = New System.Drawing.Point(648, 187)
		Me.Text97.MaxLength = 0
		Me.Text97.Name = "Text97"
		Me.Text97.ReadOnly = True
		Me.Text97.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text97.Size = New System.Drawing.Size(57, 20)
		Me.Text97.TabIndex = 96
		Me.Text97.TabStop = False
		Me.Text97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text98
		'
		Me.Text98.AcceptsReturn = True
		Me.Text98.BackColor = System.Drawing.SystemColors.Window
		Me.Text98.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text98.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text98.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text98.Location = New System.Drawing.Point(714, 187)
		Me.Text98.MaxLength = 0
		Me.Text98.Name = "Text98"
		Me.Text98.ReadOnly = True
		Me.Text98.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text98.Size = New System.Drawing.Size(57, 20)
		Me.Text98.TabIndex = 97
		Me.Text98.TabStop = False
		Me.Text98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text100
		'
		Me.Text100.AcceptsReturn = True
		Me.Text100.BackColor = System.Drawing.SystemColors.Window
		Me.Text100.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text100.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text100.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text100.Location = New System.Drawing.Point(648, 226)
		Me.Text100.MaxLength = 0
		Me.Text100.Name = "Text100"
		Me.Text100.ReadOnly = True
		Me.Text100.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text100.Size = New System.Drawing.Size(57, 20)
		Me.Text100.TabIndex = 99
		Me.Text100.TabStop = False
		Me.Text100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text101
		'
		Me.Text101.AcceptsReturn = True
		Me.Text101.BackColor = System.Drawing.SystemColors.Window
		Me.Text101.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text101.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text101.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text101.Location = New System.Drawing.Point(714, 226)
		Me.Text101.MaxLength = 0
		Me.Text101.Name = "Text101"
		Me.Text101.ReadOnly = True
		Me.Text101.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text101.Size = New System.Drawing.Size(57, 20)
		Me.Text101.TabIndex = 100
		Me.Text101.TabStop = False
		Me.Text101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text103
		'
		Me.Text103.AcceptsReturn = True
		Me.Text103.BackColor = System.Drawing.SystemColors.Window
		Me.Text103.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text103.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text103.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text103.Location = New System.Drawing.Point(648, 265)
		Me.Text103.MaxLength = 0
		Me.Text103.Name = "Text103"
		Me.Text103.ReadOnly = True
		Me.Text103.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text103.Size = New System.Drawing.Size(57, 20)
		Me.Text103.TabIndex = 102
		Me.Text103.TabStop = False
		Me.Text103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text104
		'
		Me.Text104.AcceptsReturn = True
		Me.Text104.BackColor = System.Drawing.SystemColors.Window
		Me.Text104.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text104.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text104.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text104.Location = New System.Drawing.Point(712, 265)
		Me.Text104.MaxLength = 0
		Me.Text104.Name = "Text104"
		Me.Text104.ReadOnly = True
		Me.Text104.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text104.Size = New System.Drawing.Size(57, 20)
		Me.Text104.TabIndex = 103
		Me.Text104.TabStop = False
		Me.Text104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text106
		'
		Me.Text106.AcceptsReturn = True
		Me.Text106.BackColor = System.Drawing.SystemColors.Window
		Me.Text106.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text106.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text106.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text106.Location = New System.Drawing.Point(648, 304)
		Me.Text106.MaxLength = 0
		Me.Text106.Name = "Text106"
		Me.Text106.ReadOnly = True
		Me.Text106.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text106.Size = New System.Drawing.Size(57, 20)
		Me.Text106.TabIndex = 105
		Me.Text106.TabStop = False
		Me.Text106.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text107
		'
		Me.Text107.AcceptsReturn = True
		Me.Text107.BackColor = System.Drawing.SystemColors.Window
		Me.Text107.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text107.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text107.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text107.Location = New System.Drawing.Point(714, 304)
		Me.Text107.MaxLength = 0
		Me.Text107.Name = "Text107"
		Me.Text107.ReadOnly = True
		Me.Text107.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text107.Size = New System.Drawing.Size(57, 20)
		Me.Text107.TabIndex = 106
		Me.Text107.TabStop = False
		Me.Text107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text109
		'
		Me.Text109.AcceptsReturn = True
		Me.Text109.BackColor = System.Drawing.SystemColors.Window
		Me.Text109.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text109.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text109.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text109.Location = New System.Drawing.Point(648, 343)
		Me.Text109.MaxLength = 0
		Me.Text109.Name = "Text109"
		Me.Text109.ReadOnly = True
		Me.Text109.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text109.Size = New System.Drawing.Size(57, 20)
		Me.Text109.TabIndex = 108
		Me.Text109.TabStop = False
		Me.Text109.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text110
		'
		Me.Text110.AcceptsReturn = True
		Me.Text110.BackColor = System.Drawing.SystemColors.Window
		Me.Text110.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text110.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text110.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text110.Location = New System.Drawing.Point(714, 344)
		Me.Text110.MaxLength = 0
		Me.Text110.Name = "Text110"
		Me.Text110.ReadOnly = True
		Me.Text110.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text110.Size = New System.Drawing.Size(57, 20)
		Me.Text110.TabIndex = 109
		Me.Text110.TabStop = False
		Me.Text110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text112
		'
		Me.Text112.AcceptsReturn = True
		Me.Text112.BackColor = System.Drawing.SystemColors.Window
		Me.Text112.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text112.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text112.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text112.Location = New System.Drawing.Point(648, 382)
		Me.Text112.MaxLength = 0
		Me.Text112.Name = "Text112"
		Me.Text112.ReadOnly = True
		Me.Text112.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text112.Size = New System.Drawing.Size(57, 20)
		Me.Text112.TabIndex = 111
		Me.Text112.TabStop = False
		Me.Text112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text113
		'
		Me.Text113.AcceptsReturn = True
		Me.Text113.BackColor = System.Drawing.SystemColors.Window
		Me.Text113.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text113.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text113.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text113.Location = New System.Drawing.Point(714, 384)
		Me.Text113.MaxLength = 0
		Me.Text113.Name = "Text113"
		Me.Text113.ReadOnly = True
		Me.Text113.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text113.Size = New System.Drawing.Size(57, 20)
		Me.Text113.TabIndex = 112
		Me.Text113.TabStop = False
		Me.Text113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text115
		'
		Me.Text115.AcceptsReturn = True
		Me.Text115.BackColor = System.Drawing.SystemColors.Window
		Me.Text115.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text115.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text115.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text115.Location = New System.Drawing.Point(648, 422)
		Me.Text115.MaxLength = 0
		Me.Text115.Name = "Text115"
		Me.Text115.ReadOnly = True
		Me.Text115.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text115.Size = New System.Drawing.Size(57, 20)
		Me.Text115.TabIndex = 114
		Me.Text115.TabStop = False
		Me.Text115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text116
		'
		Me.Text116.AcceptsReturn = True
		Me.Text116.BackColor = System.Drawing.SystemColors.Window
		Me.Text116.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text116.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text116.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text116.Location = New System.Drawing.Point(714, 424)
		Me.Text116.MaxLength = 0
		Me.Text116.Name = "Text116"
		Me.Text116.ReadOnly = True
		Me.Text116.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text116.Size = New System.Drawing.Size(57, 20)
		Me.Text116.TabIndex = 115
		Me.Text116.TabStop = False
		Me.Text116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text118
		'
		Me.Text118.AcceptsReturn = True
		Me.Text118.BackColor = System.Drawing.SystemColors.Window
		Me.Text118.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text118.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text118.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text118.Location = New System.Drawing.Point(648, 461)
		Me.Text118.MaxLength = 0
		Me.Text118.Name = "Text118"
		Me.Text118.ReadOnly = True
		Me.Text118.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text118.Size = New System.Drawing.Size(57, 20)
		Me.Text118.TabIndex = 117
		Me.Text118.TabStop = False
		Me.Text118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text119
		'
		Me.Text119.AcceptsReturn = True
		Me.Text119.BackColor = System.Drawing.SystemColors.Window
		Me.Text119.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text119.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text119.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text119.Location = New System.Drawing.Point(714, 461)
		Me.Text119.MaxLength = 0
		Me.Text119.Name = "Text119"
		Me.Text119.ReadOnly = True
		Me.Text119.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text119.Size = New System.Drawing.Size(57, 20)
		Me.Text119.TabIndex = 118
		Me.Text119.TabStop = False
		Me.Text119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text120
		'
		Me.Text120.AcceptsReturn = True
		Me.Text120.BackColor = System.Drawing.SystemColors.Window
		Me.Text120.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text120.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text120.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text120.Location = New System.Drawing.Point(780, 461)
		Me.Text120.MaxLength = 0
		Me.Text120.Name = "Text120"
		Me.Text120.ReadOnly = True
		Me.Text120.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text120.Size = New System.Drawing.Size(57, 20)
		Me.Text120.TabIndex = 119
		Me.Text120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text117
		'
		Me.Text117.AcceptsReturn = True
		Me.Text117.BackColor = System.Drawing.SystemColors.Window
		Me.Text117.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text117.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text117.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text117.Location = New System.Drawing.Point(780, 424)
		Me.Text117.MaxLength = 0
		Me.Text117.Name = "Text117"
		Me.Text117.ReadOnly = True
		Me.Text117.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text117.Size = New System.Drawing.Size(57, 20)
		Me.Text117.TabIndex = 116
		Me.Text117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text114
		'
		Me.Text114.AcceptsReturn = True
		Me.Text114.BackColor = System.Drawing.SystemColors.Window
		Me.Text114.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text114.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text114.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text114.Location = New System.Drawing.Point(780, 384)
		Me.Text114.MaxLength = 0
		Me.Text114.Name = "Text114"
		Me.Text114.ReadOnly = True
		Me.Text114.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text114.Size = New System.Drawing.Size(57, 20)
		Me.Text114.TabIndex = 113
		Me.Text114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text111
		'
		Me.Text111.AcceptsReturn = True
		Me.Text111.BackColor = System.Drawing.SystemColors.Window
		Me.Text111.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text111.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text111.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text111.Location = New System.Drawing.Point(780, 344)
		Me.Text111.MaxLength = 0
		Me.Text111.Name = "Text111"
		Me.Text111.ReadOnly = True
		Me.Text111.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text111.Size = New System.Drawing.Size(57, 20)
		Me.Text111.TabIndex = 110
		Me.Text111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text108
		'
		Me.Text108.AcceptsReturn = True
		Me.Text108.BackColor = System.Drawing.SystemColors.Window
		Me.Text108.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text108.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text108.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text108.Location = New System.Drawing.Point(780, 304)
		Me.Text108.MaxLength = 0
		Me.Text108.Name = "Text108"
		Me.Text108.ReadOnly = True
		Me.Text108.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text108.Size = New System.Drawing.Size(57, 20)
		Me.Text108.TabIndex = 107
		Me.Text108.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text105
		'
		Me.Text105.AcceptsReturn = True
		Me.Text105.BackColor = System.Drawing.SystemColors.Window
		Me.Text105.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text105.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text105.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text105.Location = New System.Drawing.Point(780, 265)
		Me.Text105.MaxLength = 0
		Me.Text105.Name = "Text105"
		Me.Text105.ReadOnly = True
		Me.Text105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text105.Size = New System.Drawing.Size(57, 20)
		Me.Text105.TabIndex = 104
		Me.Text105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text102
		'
		Me.Text102.AcceptsReturn = True
		Me.Text102.BackColor = System.Drawing.SystemColors.Window
		Me.Text102.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text102.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text102.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text102.Location = New System.Drawing.Point(780, 226)
		Me.Text102.MaxLength = 0
		Me.Text102.Name = "Text102"
		Me.Text102.ReadOnly = True
		Me.Text102.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text102.Size = New System.Drawing.Size(57, 20)
		Me.Text102.TabIndex = 101
		Me.Text102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text99
		'
		Me.Text99.AcceptsReturn = True
		Me.Text99.BackColor = System.Drawing.SystemColors.Window
		Me.Text99.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text99.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text99.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text99.Location = New System.Drawing.Point(780, 187)
		Me.Text99.MaxLength = 0
		Me.Text99.Name = "Text99"
		Me.Text99.ReadOnly = True
		Me.Text99.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text99.Size = New System.Drawing.Size(57, 20)
		Me.Text99.TabIndex = 98
		Me.Text99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text96
		'
		Me.Text96.AcceptsReturn = True
		Me.Text96.BackColor = System.Drawing.SystemColors.Window
		Me.Text96.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text96.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text96.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text96.Location = New System.Drawing.Point(780, 148)
		Me.Text96.MaxLength = 0
		Me.Text96.Name = "Text96"
		Me.Text96.ReadOnly = True
		Me.Text96.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text96.Size = New System.Drawing.Size(57, 20)
		Me.Text96.TabIndex = 95
		Me.Text96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text93
		'
		Me.Text93.AcceptsReturn = True
		Me.Text93.BackColor = System.Drawing.SystemColors.Window
		Me.Text93.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text93.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text93.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text93.Location = New System.Drawing.Point(780, 109)
		Me.Text93.MaxLength = 0
		Me.Text93.Name = "Text93"
		Me.Text93.ReadOnly = True
		Me.Text93.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text93.Size = New System.Drawing.Size(57, 20)
		Me.Text93.TabIndex = 92
		Me.Text93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'BacktoMainSt
		'
		Me.BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
		Me.BacktoMainSt.CausesValidation = False
		Me.BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
		Me.BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BacktoMainSt.Location = New System.Drawing.Point(621, 537)
		Me.BacktoMainSt.Name = "BacktoMainSt"
		Me.BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33)
		Me.BacktoMainSt.TabIndex = 121
		Me.BacktoMainSt.Text = "Cancel"
		Me.BacktoMainSt.UseVisualStyleBackColor = False
		'
		'Text63
		'
		Me.Text63.AcceptsReturn = True
		Me.Text63.BackColor = System.Drawing.SystemColors.Window
		Me.Text63.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text63.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text63.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text63.Location = New System.Drawing.Point(581, 109)
		Me.Text63.MaxLength = 0
		Me.Text63.Name = "Text63"
		Me.Text63.ReadOnly = True
		Me.Text63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text63.Size = New System.Drawing.Size(57, 20)
		Me.Text63.TabIndex = 62
		Me.Text63.TabStop = False
		Me.Text63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text66
		'
		Me.Text66.AcceptsReturn = True
		Me.Text66.BackColor = System.Drawing.SystemColors.Window
		Me.Text66.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text66.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text66.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text66.Location = New System.Drawing.Point(581, 149)
		Me.Text66.MaxLength = 0
		Me.Text66.Name = "Text66"
		Me.Text66.ReadOnly = True
		Me.Text66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text66.Size = New System.Drawing.Size(57, 20)
		Me.Text66.TabIndex = 65
		Me.Text66.TabStop = False
		Me.Text66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text69
		'
		Me.Text69.AcceptsReturn = True
		Me.Text69.BackColor = System.Drawing.SystemColors.Window
		Me.Text69.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text69.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text69.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text69.Location = New System.Drawing.Point(581, 188)
		Me.Text69.MaxLength = 0
		Me.Text69.Name = "Text69"
		Me.Text69.ReadOnly = True
		Me.Text69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text69.Size = New System.Drawing.Size(57, 20)
		Me.Text69.TabIndex = 68
		Me.Text69.TabStop = False
		Me.Text69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text72
		'
		Me.Text72.AcceptsReturn = True
		Me.Text72.BackColor = System.Drawing.SystemColors.Window
		Me.Text72.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text72.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text72.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text72.Location = New System.Drawing.Point(581, 227)
		Me.Text72.MaxLength = 0
		Me.Text72.Name = "Text72"
		Me.Text72.ReadOnly = True
		Me.Text72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text72.Size = New System.Drawing.Size(57, 20)
		Me.Text72.TabIndex = 71
		Me.Text72.TabStop = False
		Me.Text72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text75
		'
		Me.Text75.AcceptsReturn = True
		Me.Text75.BackColor = System.Drawing.SystemColors.Window
		Me.Text75.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text75.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text75.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text75.Location = New System.Drawing.Point(581, 266)
		Me.Text75.MaxLength = 0
		Me.Text75.Name = "Text75"
		Me.Text75.ReadOnly = True
		Me.Text75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text75.Size = New System.Drawing.Size(57, 20)
		Me.Text75.TabIndex = 74
		Me.Text75.TabStop = False
		Me.Text75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text78
		'
		Me.Text78.AcceptsReturn = True
		Me.Text78.BackColor = System.Drawing.SystemColors.Window
		Me.Text78.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text78.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text78.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text78.Location = New System.Drawing.Point(581, 305)
		Me.Text78.MaxLength = 0
		Me.Text78.Name = "Text78"
		Me.Text78.ReadOnly = True
		Me.Text78.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text78.Size = New System.Drawing.Size(57, 20)
		Me.Text78.TabIndex = 77
		Me.Text78.TabStop = False
		Me.Text78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text81
		'
		Me.Text81.AcceptsReturn = True
		Me.Text81.BackColor = System.Drawing.SystemColors.Window
		Me.Text81.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text81.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text81.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text81.Location = New System.Drawing.Point(581, 344)
		Me.Text81.MaxLength = 0
		Me.Text81.Name = "Text81"
		Me.Text81.ReadOnly = True
		Me.Text81.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text81.Size = New System.Drawing.Size(57, 20)
		Me.Text81.TabIndex = 80
		Me.Text81.TabStop = False
		Me.Text81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text84
		'
		Me.Text84.AcceptsReturn = True
		Me.Text84.BackColor = System.Drawing.SystemColors.Window
		Me.Text84.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text84.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text84.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text84.Location = New System.Drawing.Point(581, 384)
		Me.Text84.MaxLength = 0
		Me.Text84.Name = "Text84"
		Me.Text84.ReadOnly = True
		Me.Text84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text84.Size = New System.Drawing.Size(57, 20)
		Me.Text84.TabIndex = 83
		Me.Text84.TabStop = False
		Me.Text84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text87
		'
		Me.Text87.AcceptsReturn = True
		Me.Text87.BackColor = System.Drawing.SystemColors.Window
		Me.Text87.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text87.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text87.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text87.Location = New System.Drawing.Point(581, 422)
		Me.Text87.MaxLength = 0
		Me.Text87.Name = "Text87"
		Me.Text87.ReadOnly = True
		Me.Text87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text87.Size = New System.Drawing.Size(57, 20)
		Me.Text87.TabIndex = 86
		Me.Text87.TabStop = False
		Me.Text87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text90
		'
		Me.Text90.AcceptsReturn = True
		Me.Text90.BackColor = System.Drawing.SystemColors.Window
		Me.Text90.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text90.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text90.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text90.Location = New System.Drawing.Point(581, 461)
		Me.Text90.MaxLength = 0
		Me.Text90.Name = "Text90"
		Me.Text90.ReadOnly = True
		Me.Text90.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text90.Size = New System.Drawing.Size(57, 20)
		Me.Text90.TabIndex = 89
		Me.Text90.TabStop = False
		Me.Text90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text32
		'
		Me.Text32.AcceptsReturn = True
		Me.Text32.BackColor = System.Drawing.SystemColors.Window
		Me.Text32.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text32.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text32.Location = New System.Drawing.Point(270, 109)
		Me.Text32.MaxLength = 0
		Me.Text32.Name = "Text32"
		Me.Text32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text32.Size = New System.Drawing.Size(57, 20)
		Me.Text32.TabIndex = 31
		Me.Text32.TabStop = False
		Me.Text32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text35
		'
		Me.Text35.AcceptsReturn = True
		Me.Text35.BackColor = System.Drawing.SystemColors.Window
		Me.Text35.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text35.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text35.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text35.Location = New System.Drawing.Point(270, 149)
		Me.Text35.MaxLength = 0
		Me.Text35.Name = "Text35"
		Me.Text35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text35.Size = New System.Drawing.Size(57, 20)
		Me.Text35.TabIndex = 34
		Me.Text35.TabStop = False
		Me.Text35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text38
		'
		Me.Text38.AcceptsReturn = True
		Me.Text38.BackColor = System.Drawing.SystemColors.Window
		Me.Text38.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text38.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text38.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text38.Location = New System.Drawing.Point(270, 188)
		Me.Text38.MaxLength = 0
		Me.Text38.Name = "Text38"
		Me.Text38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text38.Size = New System.Drawing.Size(57, 20)
		Me.Text38.TabIndex = 37
		Me.Text38.TabStop = False
		Me.Text38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text41
		'
		Me.Text41.AcceptsReturn = True
		Me.Text41.BackColor = System.Drawing.SystemColors.Window
		Me.Text41.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text41.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text41.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text41.Location = New System.Drawing.Point(270, 227)
		Me.Text41.MaxLength = 0
		Me.Text41.Name = "Text41"
		Me.Text41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text41.Size = New System.Drawing.Size(57, 20)
		Me.Text41.TabIndex = 40
		Me.Text41.TabStop = False
		Me.Text41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text44
		'
		Me.Text44.AcceptsReturn = True
		Me.Text44.BackColor = System.Drawing.SystemColors.Window
		Me.Text44.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text44.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text44.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text44.Location = New System.Drawing.Point(272, 266)
		Me.Text44.MaxLength = 0
		Me.Text44.Name = "Text44"
		Me.Text44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text44.Size = New System.Drawing.Size(57, 20)
		Me.Text44.TabIndex = 43
		Me.Text44.TabStop = False
		Me.Text44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text47
		'
		Me.Text47.AcceptsReturn = True
		Me.Text47.BackColor = System.Drawing.SystemColors.Window
		Me.Text47.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text47.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text47.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text47.Location = New System.Drawing.Point(272, 305)
		Me.Text47.MaxLength = 0
		Me.Text47.Name = "Text47"
		Me.Text47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text47.Size = New System.Drawing.Size(57, 20)
		Me.Text47.TabIndex = 46
		Me.Text47.TabStop = False
		Me.Text47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text50
		'
		Me.Text50.AcceptsReturn = True
		Me.Text50.BackColor = System.Drawing.SystemColors.Window
		Me.Text50.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text50.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text50.Location = New System.Drawing.Point(270, 344)
		Me.Text50.MaxLength = 0
		Me.Text50.Name = "Text50"
		Me.Text50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text50.Size = New System.Drawing.Size(57, 20)
		Me.Text50.TabIndex = 49
		Me.Text50.TabStop = False
		Me.Text50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text53
		'
		Me.Text53.AcceptsReturn = True
		Me.Text53.BackColor = System.Drawing.SystemColors.Window
		Me.Text53.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text53.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text53.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text53.Location = New System.Drawing.Point(270, 383)
		Me.Text53.MaxLength = 0
		Me.Text53.Name = "Text53"
		Me.Text53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text53.Size = New System.Drawing.Size(57, 20)
		Me.Text53.TabIndex = 52
		Me.Text53.TabStop = False
		Me.Text53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text56
		'
		Me.Text56.AcceptsReturn = True
		Me.Text56.BackColor = System.Drawing.SystemColors.Window
		Me.Text56.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text56.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text56.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text56.Location = New System.Drawing.Point(270, 422)
		Me.Text56.MaxLength = 0
		Me.Text56.Name = "Text56"
		Me.Text56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text56.Size = New System.Drawing.Size(57, 20)
		Me.Text56.TabIndex = 55
		Me.Text56.TabStop = False
		Me.Text56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text59
		'
		Me.Text59.AcceptsReturn = True
		Me.Text59.BackColor = System.Drawing.SystemColors.Window
		Me.Text59.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text59.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text59.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text59.Location = New System.Drawing.Point(270, 461)
		Me.Text59.MaxLength = 0
		Me.Text59.Name = "Text59"
		Me.Text59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text59.Size = New System.Drawing.Size(57, 20)
		Me.Text59.TabIndex = 58
		Me.Text59.TabStop = False
		Me.Text59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(9, 109)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(57, 20)
		Me.Text1.TabIndex = 0
		Me.Text1.TabStop = False
		Me.Text1.Text = "1"
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(74, 109)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(57, 20)
		Me.Text2.TabIndex = 1
		Me.Text2.TabStop = False
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(137, 109)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(57, 20)
		Me.Text3.TabIndex = 2
		Me.Text3.TabStop = False
		Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(9, 149)
		Me.Text4.MaxLength = 0
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(57, 20)
		Me.Text4.TabIndex = 3
		Me.Text4.TabStop = False
		Me.Text4.Text = "2"
		Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(74, 149)
		Me.Text5.MaxLength = 0
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(57, 20)
		Me.Text5.TabIndex = 4
		Me.Text5.TabStop = False
		Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text6
		'
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(137, 149)
		Me.Text6.MaxLength = 0
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(57, 20)
		Me.Text6.TabIndex = 5
		Me.Text6.TabStop = False
		Me.Text6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text10
		'
		Me.Text10.AcceptsReturn = True
		Me.Text10.BackColor = System.Drawing.SystemColors.Window
		Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text10.Location = New System.Drawing.Point(9, 227)
		Me.Text10.MaxLength = 0
		Me.Text10.Name = "Text10"
		Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text10.Size = New System.Drawing.Size(57, 20)
		Me.Text10.TabIndex = 9
		Me.Text10.TabStop = False
		Me.Text10.Text = "4"
		Me.Text10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text11
		'
		Me.Text11.AcceptsReturn = True
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text11.Location = New System.Drawing.Point(74, 227)
		Me.Text11.MaxLength = 0
		Me.Text11.Name = "Text11"
		Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text11.Size = New System.Drawing.Size(57, 20)
		Me.Text11.TabIndex = 10
		Me.Text11.TabStop = False
		Me.Text11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text12
		'
		Me.Text12.AcceptsReturn = True
		Me.Text12.BackColor = System.Drawing.SystemColors.Window
		Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text12.Location = New System.Drawing.Point(137, 227)
		Me.Text12.MaxLength = 0
		Me.Text12.Name = "Text12"
		Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text12.Size = New System.Drawing.Size(57, 20)
		Me.Text12.TabIndex = 11
		Me.Text12.TabStop = False
		Me.Text12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text13
		'
		Me.Text13.AcceptsReturn = True
		Me.Text13.BackColor = System.Drawing.SystemColors.Window
		Me.Text13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text13.Location = New System.Drawing.Point(9, 266)
		Me.Text13.MaxLength = 0
		Me.Text13.Name = "Text13"
		Me.Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text13.Size = New System.Drawing.Size(57, 20)
		Me.Text13.TabIndex = 12
		Me.Text13.TabStop = False
		Me.Text13.Text = "5"
		Me.Text13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text14
		'
		Me.Text14.AcceptsReturn = True
		Me.Text14.BackColor = System.Drawing.SystemColors.Window
		Me.Text14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text14.Location = New System.Drawing.Point(74, 266)
		Me.Text14.MaxLength = 0
		Me.Text14.Name = "Text14"
		Me.Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text14.Size = New System.Drawing.Size(57, 20)
		Me.Text14.TabIndex = 13
		Me.Text14.TabStop = False
		Me.Text14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text15
		'
		Me.Text15.AcceptsReturn = True
		Me.Text15.BackColor = System.Drawing.SystemColors.Window
		Me.Text15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text15.Location = New System.Drawing.Point(137, 266)
		Me.Text15.MaxLength = 0
		Me.Text15.Name = "Text15"
		Me.Text15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text15.Size = New System.Drawing.Size(57, 20)
		Me.Text15.TabIndex = 14
		Me.Text15.TabStop = False
		Me.Text15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text16
		'
		Me.Text16.AcceptsReturn = True
		Me.Text16.BackColor = System.Drawing.SystemColors.Window
		Me.Text16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text16.Location = New System.Drawing.Point(9, 305)
		Me.Text16.MaxLength = 0
		Me.Text16.Name = "Text16"
		Me.Text16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text16.Size = New System.Drawing.Size(57, 20)
		Me.Text16.TabIndex = 15
		Me.Text16.TabStop = False
		Me.Text16.Text = "6"
		Me.Text16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text17
		'
		Me.Text17.AcceptsReturn = True
		Me.Text17.BackColor = System.Drawing.SystemColors.Window
		Me.Text17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text17.Location = New System.Drawing.Point(74, 305)
		Me.Text17.MaxLength = 0
		Me.Text17.Name = "Text17"
		Me.Text17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text17.Size = New System.Drawing.Size(57, 20)
		Me.Text17.TabIndex = 16
		Me.Text17.TabStop = False
		Me.Text17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text18
		'
		Me.Text18.AcceptsReturn = True
		Me.Text18.BackColor = System.Drawing.SystemColors.Window
		Me.Text18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text18.Location = New System.Drawing.Point(137, 305)
		Me.Text18.MaxLength = 0
		Me.Text18.Name = "Text18"
		Me.Text18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text18.Size = New System.Drawing.Size(57, 20)
		Me.Text18.TabIndex = 17
		Me.Text18.TabStop = False
		Me.Text18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text7
		'
		Me.Text7.AcceptsReturn = True
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text7.Location = New System.Drawing.Point(9, 188)
		Me.Text7.MaxLength = 0
		Me.Text7.Name = "Text7"
		Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text7.Size = New System.Drawing.Size(57, 20)
		Me.Text7.TabIndex = 6
		Me.Text7.TabStop = False
		Me.Text7.Text = "3"
		Me.Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text8
		'
		Me.Text8.AcceptsReturn = True
		Me.Text8.BackColor = System.Drawing.SystemColors.Window
		Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text8.Location = New System.Drawing.Point(74, 188)
		Me.Text8.MaxLength = 0
		Me.Text8.Name = "Text8"
		Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text8.Size = New System.Drawing.Size(57, 20)
		Me.Text8.TabIndex = 7
		Me.Text8.TabStop = False
		Me.Text8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text9
		'
		Me.Text9.AcceptsReturn = True
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text9.Location = New System.Drawing.Point(137, 188)
		Me.Text9.MaxLength = 0
		Me.Text9.Name = "Text9"
		Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text9.Size = New System.Drawing.Size(57, 20)
		Me.Text9.TabIndex = 8
		Me.Text9.TabStop = False
		Me.Text9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text19
		'
		Me.Text19.AcceptsReturn = True
		Me.Text19.BackColor = System.Drawing.SystemColors.Window
		Me.Text19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text19.Location = New System.Drawing.Point(9, 344)
		Me.Text19.MaxLength = 0
		Me.Text19.Name = "Text19"
		Me.Text19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text19.Size = New System.Drawing.Size(57, 20)
		Me.Text19.TabIndex = 18
		Me.Text19.TabStop = False
		Me.Text19.Text = "7"
		Me.Text19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text20
		'
		Me.Text20.AcceptsReturn = True
		Me.Text20.BackColor = System.Drawing.SystemColors.Window
		Me.Text20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text20.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text20.Location = New System.Drawing.Point(74, 344)
		Me.Text20.MaxLength = 0
		Me.Text20.Name = "Text20"
		Me.Text20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text20.Size = New System.Drawing.Size(57, 20)
		Me.Text20.TabIndex = 19
		Me.Text20.TabStop = False
		Me.Text20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text21
		'
		Me.Text21.AcceptsReturn = True
		Me.Text21.BackColor = System.Drawing.SystemColors.Window
		Me.Text21.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text21.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text21.Location = New System.Drawing.Point(137, 344)
		Me.Text21.MaxLength = 0
		Me.Text21.Name = "Text21"
		Me.Text21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text21.Size = New System.Drawing.Size(57, 20)
		Me.Text21.TabIndex = 20
		Me.Text21.TabStop = False
		Me.Text21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text22
		'
		Me.Text22.AcceptsReturn = True
		Me.Text22.BackColor = System.Drawing.SystemColors.Window
		Me.Text22.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text22.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text22.Location = New System.Drawing.Point(9, 383)
		Me.Text22.MaxLength = 0
		Me.Text22.Name = "Text22"
		Me.Text22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text22.Size = New System.Drawing.Size(57, 20)
		Me.Text22.TabIndex = 21
		Me.Text22.TabStop = False
		Me.Text22.Text = "8"
		Me.Text22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text23
		'
		Me.Text23.AcceptsReturn = True
		Me.Text23.BackColor = System.Drawing.SystemColors.Window
		Me.Text23.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text23.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text23.Location = New System.Drawing.Point(74, 383)
		Me.Text23.MaxLength = 0
		Me.Text23.Name = "Text23"
		Me.Text23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text23.Size = New System.Drawing.Size(57, 20)
		Me.Text23.TabIndex = 22
		Me.Text23.TabStop = False
		Me.Text23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text24
		'
		Me.Text24.AcceptsReturn = True
		Me.Text24.BackColor = System.Drawing.SystemColors.Window
		Me.Text24.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text24.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text24.Location = New System.Drawing.Point(137, 383)
		Me.Text24.MaxLength = 0
		Me.Text24.Name = "Text24"
		Me.Text24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text24.Size = New System.Drawing.Size(57, 20)
		Me.Text24.TabIndex = 23
		Me.Text24.TabStop = False
		Me.Text24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text25
		'
		Me.Text25.AcceptsReturn = True
		Me.Text25.BackColor = System.Drawing.SystemColors.Window
		Me.Text25.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text25.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text25.Location = New System.Drawing.Point(9, 422)
		Me.Text25.MaxLength = 0
		Me.Text25.Name = "Text25"
		Me.Text25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text25.Size = New System.Drawing.Size(57, 20)
		Me.Text25.TabIndex = 24
		Me.Text25.TabStop = False
		Me.Text25.Text = "9"
		Me.Text25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text26
		'
		Me.Text26.AcceptsReturn = True
		Me.Text26.BackColor = System.Drawing.SystemColors.Window
		Me.Text26.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text26.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text26.Location = New System.Drawing.Point(74, 422)
		Me.Text26.MaxLength = 0
		Me.Text26.Name = "Text26"
		Me.Text26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text26.Size = New System.Drawing.Size(57, 20)
		Me.Text26.TabIndex = 25
		Me.Text26.TabStop = False
		Me.Text26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text27
		'
		Me.Text27.AcceptsReturn = True
		Me.Text27.BackColor = System.Drawing.SystemColors.Window
		Me.Text27.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text27.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text27.Location = New System.Drawing.Point(137, 422)
		Me.Text27.MaxLength = 0
		Me.Text27.Name = "Text27"
		Me.Text27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text27.Size = New System.Drawing.Size(57, 20)
		Me.Text27.TabIndex = 26
		Me.Text27.TabStop = False
		Me.Text27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text28
		'
		Me.Text28.AcceptsReturn = True
		Me.Text28.BackColor = System.Drawing.SystemColors.Window
		Me.Text28.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text28.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text28.Location = New System.Drawing.Point(9, 461)
		Me.Text28.MaxLength = 0
		Me.Text28.Name = "Text28"
		Me.Text28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text28.Size = New System.Drawing.Size(57, 20)
		Me.Text28.TabIndex = 27
		Me.Text28.TabStop = False
		Me.Text28.Text = "10"
		Me.Text28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text29
		'
		Me.Text29.AcceptsReturn = True
		Me.Text29.BackColor = System.Drawing.SystemColors.Window
		Me.Text29.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text29.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text29.Location = New System.Drawing.Point(74, 461)
		Me.Text29.MaxLength = 0
		Me.Text29.Name = "Text29"
		Me.Text29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text29.Size = New System.Drawing.Size(57, 20)
		Me.Text29.TabIndex = 28
		Me.Text29.TabStop = False
		Me.Text29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text30
		'
		Me.Text30.AcceptsReturn = True
		Me.Text30.BackColor = System.Drawing.SystemColors.Window
		Me.Text30.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text30.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text30.Location = New System.Drawing.Point(137, 461)
		Me.Text30.MaxLength = 0
		Me.Text30.Name = "Text30"
		Me.Text30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text30.Size = New System.Drawing.Size(57, 20)
		Me.Text30.TabIndex = 29
		Me.Text30.TabStop = False
		Me.Text30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(732, 537)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(105, 33)
		Me.Command2.TabIndex = 122
		Me.Command2.Text = "Exit"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(510, 537)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 120
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Text89
		'
		Me.Text89.AcceptsReturn = True
		Me.Text89.BackColor = System.Drawing.SystemColors.Window
		Me.Text89.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text89.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text89.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text89.Location = New System.Drawing.Point(515, 461)
		Me.Text89.MaxLength = 0
		Me.Text89.Name = "Text89"
		Me.Text89.ReadOnly = True
		Me.Text89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text89.Size = New System.Drawing.Size(57, 20)
		Me.Text89.TabIndex = 88
		Me.Text89.TabStop = False
		Me.Text89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text88
		'
		Me.Text88.AcceptsReturn = True
		Me.Text88.BackColor = System.Drawing.SystemColors.Window
		Me.Text88.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text88.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text88.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text88.Location = New System.Drawing.Point(449, 461)
		Me.Text88.MaxLength = 0
		Me.Text88.Name = "Text88"
		Me.Text88.ReadOnly = True
		Me.Text88.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text88.Size = New System.Drawing.Size(57, 20)
		Me.Text88.TabIndex = 87
		Me.Text88.TabStop = False
		Me.Text88.Text = "20"
		Me.Text88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text60
		'
		Me.Text60.AcceptsReturn = True
		Me.Text60.BackColor = System.Drawing.SystemColors.Window
		Me.Text60.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text60.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text60.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text60.Location = New System.Drawing.Point(336, 461)
		Me.Text60.MaxLength = 0
		Me.Text60.Name = "Text60"
		Me.Text60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text60.Size = New System.Drawing.Size(57, 20)
		Me.Text60.TabIndex = 59
		Me.Text60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text86
		'
		Me.Text86.AcceptsReturn = True
		Me.Text86.BackColor = System.Drawing.SystemColors.Window
		Me.Text86.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text86.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text86.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text86.Location = New System.Drawing.Point(515, 422)
		Me.Text86.MaxLength = 0
		Me.Text86.Name = "Text86"
		Me.Text86.ReadOnly = True
		Me.Text86.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text86.Size = New System.Drawing.Size(57, 20)
		Me.Text86.TabIndex = 85
		Me.Text86.TabStop = False
		Me.Text86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text85
		'
		Me.Text85.AcceptsReturn = True
		Me.Text85.BackColor = System.Drawing.SystemColors.Window
		Me.Text85.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text85.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text85.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text85.Location = New System.Drawing.Point(449, 422)
		Me.Text85.MaxLength = 0
		Me.Text85.Name = "Text85"
		Me.Text85.ReadOnly = True
		Me.Text85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text85.Size = New System.Drawing.Size(57, 20)
		Me.Text85.TabIndex = 84
		Me.Text85.TabStop = False
		Me.Text85.Text = "19"
		Me.Text85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text57
		'
		Me.Text57.AcceptsReturn = True
		Me.Text57.BackColor = System.Drawing.SystemColors.Window
		Me.Text57.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text57.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text57.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text57.Location = New System.Drawing.Point(336, 422)
		Me.Text57.MaxLength = 0
		Me.Text57.Name = "Text57"
		Me.Text57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text57.Size = New System.Drawing.Size(57, 20)
		Me.Text57.TabIndex = 56
		Me.Text57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text83
		'
		Me.Text83.AcceptsReturn = True
		Me.Text83.BackColor = System.Drawing.SystemColors.Window
		Me.Text83.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text83.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text83.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text83.Location = New System.Drawing.Point(515, 383)
		Me.Text83.MaxLength = 0
		Me.Text83.Name = "Text83"
		Me.Text83.ReadOnly = True
		Me.Text83.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text83.Size = New System.Drawing.Size(57, 20)
		Me.Text83.TabIndex = 82
		Me.Text83.TabStop = False
		Me.Text83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text82
		'
		Me.Text82.AcceptsReturn = True
		Me.Text82.BackColor = System.Drawing.SystemColors.Window
		Me.Text82.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text82.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text82.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text82.Location = New System.Drawing.Point(449, 383)
		Me.Text82.MaxLength = 0
		Me.Text82.Name = "Text82"
		Me.Text82.ReadOnly = True
		Me.Text82.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text82.Size = New System.Drawing.Size(57, 20)
		Me.Text82.TabIndex = 81
		Me.Text82.TabStop = False
		Me.Text82.Text = "18"
		Me.Text82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text54
		'
		Me.Text54.AcceptsReturn = True
		Me.Text54.BackColor = System.Drawing.SystemColors.Window
		Me.Text54.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text54.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text54.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text54.Location = New System.Drawing.Point(336, 383)
		Me.Text54.MaxLength = 0
		Me.Text54.Name = "Text54"
		Me.Text54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text54.Size = New System.Drawing.Size(57, 20)
		Me.Text54.TabIndex = 53
		Me.Text54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text80
		'
		Me.Text80.AcceptsReturn = True
		Me.Text80.BackColor = System.Drawing.SystemColors.Window
		Me.Text80.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text80.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text80.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text80.Location = New System.Drawing.Point(515, 344)
		Me.Text80.MaxLength = 0
		Me.Text80.Name = "Text80"
		Me.Text80.ReadOnly = True
		Me.Text80.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text80.Size = New System.Drawing.Size(57, 20)
		Me.Text80.TabIndex = 79
		Me.Text80.TabStop = False
		Me.Text80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text79
		'
		Me.Text79.AcceptsReturn = True
		Me.Text79.BackColor = System.Drawing.SystemColors.Window
		Me.Text79.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text79.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text79.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text79.Location = New System.Drawing.Point(449, 344)
		Me.Text79.MaxLength = 0
		Me.Text79.Name = "Text79"
		Me.Text79.ReadOnly = True
		Me.Text79.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text79.Size = New System.Drawing.Size(57, 20)
		Me.Text79.TabIndex = 78
		Me.Text79.TabStop = False
		Me.Text79.Text = "17"
		Me.Text79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text51
		'
		Me.Text51.AcceptsReturn = True
		Me.Text51.BackColor = System.Drawing.SystemColors.Window
		Me.Text51.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text51.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text51.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text51.Location = New System.Drawing.Point(336, 344)
		Me.Text51.MaxLength = 0
		Me.Text51.Name = "Text51"
		Me.Text51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text51.Size = New System.Drawing.Size(57, 20)
		Me.Text51.TabIndex = 50
		Me.Text51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text77
		'
		Me.Text77.AcceptsReturn = True
		Me.Text77.BackColor = System.Drawing.SystemColors.Window
		Me.Text77.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text77.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text77.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text77.Location = New System.Drawing.Point(515, 305)
		Me.Text77.MaxLength = 0
		Me.Text77.Name = "Text77"
		Me.Text77.ReadOnly = True
		Me.Text77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text77.Size = New System.Drawing.Size(57, 20)
		Me.Text77.TabIndex = 76
		Me.Text77.TabStop = False
		Me.Text77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text76
		'
		Me.Text76.AcceptsReturn = True
		Me.Text76.BackColor = System.Drawing.SystemColors.Window
		Me.Text76.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text76.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text76.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text76.Location = New System.Drawing.Point(449, 305)
		Me.Text76.MaxLength = 0
		Me.Text76.Name = "Text76"
		Me.Text76.ReadOnly = True
		Me.Text76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text76.Size = New System.Drawing.Size(57, 20)
		Me.Text76.TabIndex = 75
		Me.Text76.TabStop = False
		Me.Text76.Text = "16"
		Me.Text76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text48
		'
		Me.Text48.AcceptsReturn = True
		Me.Text48.BackColor = System.Drawing.SystemColors.Window
		Me.Text48.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text48.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text48.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text48.Location = New System.Drawing.Point(336, 305)
		Me.Text48.MaxLength = 0
		Me.Text48.Name = "Text48"
		Me.Text48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text48.Size = New System.Drawing.Size(57, 20)
		Me.Text48.TabIndex = 47
		Me.Text48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text74
		'
		Me.Text74.AcceptsReturn = True
		Me.Text74.BackColor = System.Drawing.SystemColors.Window
		Me.Text74.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text74.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text74.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text74.Location = New System.Drawing.Point(512, 266)
		Me.Text74.MaxLength = 0
		Me.Text74.Name = "Text74"
		Me.Text74.ReadOnly = True
		Me.Text74.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text74.Size = New System.Drawing.Size(57, 20)
		Me.Text74.TabIndex = 73
		Me.Text74.TabStop = False
		Me.Text74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text73
		'
		Me.Text73.AcceptsReturn = True
		Me.Text73.BackColor = System.Drawing.SystemColors.Window
		Me.Text73.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text73.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text73.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text73.Location = New System.Drawing.Point(449, 266)
		Me.Text73.MaxLength = 0
		Me.Text73.Name = "Text73"
		Me.Text73.ReadOnly = True
		Me.Text73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text73.Size = New System.Drawing.Size(57, 20)
		Me.Text73.TabIndex = 72
		Me.Text73.TabStop = False
		Me.Text73.Text = "15"
		Me.Text73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text45
		'
		Me.Text45.AcceptsReturn = True
		Me.Text45.BackColor = System.Drawing.SystemColors.Window
		Me.Text45.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text45.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text45.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text45.Location = New System.Drawing.Point(336, 266)
		Me.Text45.MaxLength = 0
		Me.Text45.Name = "Text45"
		Me.Text45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text45.Size = New System.Drawing.Size(57, 20)
		Me.Text45.TabIndex = 44
		Me.Text45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text71
		'
		Me.Text71.AcceptsReturn = True
		Me.Text71.BackColor = System.Drawing.SystemColors.Window
		Me.Text71.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text71.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text71.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text71.Location = New System.Drawing.Point(515, 227)
		Me.Text71.MaxLength = 0
		Me.Text71.Name = "Text71"
		Me.Text71.ReadOnly = True
		Me.Text71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text71.Size = New System.Drawing.Size(57, 20)
		Me.Text71.TabIndex = 70
		Me.Text71.TabStop = False
		Me.Text71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text70
		'
		Me.Text70.AcceptsReturn = True
		Me.Text70.BackColor = System.Drawing.SystemColors.Window
		Me.Text70.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text70.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text70.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text70.Location = New System.Drawing.Point(449, 227)
		Me.Text70.MaxLength = 0
		Me.Text70.Name = "Text70"
		Me.Text70.ReadOnly = True
		Me.Text70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text70.Size = New System.Drawing.Size(57, 20)
		Me.Text70.TabIndex = 69
		Me.Text70.TabStop = False
		Me.Text70.Text = "14"
		Me.Text70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text42
		'
		Me.Text42.AcceptsReturn = True
		Me.Text42.BackColor = System.Drawing.SystemColors.Window
		Me.Text42.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text42.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text42.Location = New System.Drawing.Point(336, 227)
		Me.Text42.MaxLength = 0
		Me.Text42.Name = "Text42"
		Me.Text42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text42.Size = New System.Drawing.Size(57, 20)
		Me.Text42.TabIndex = 41
		Me.Text42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text68
		'
		Me.Text68.AcceptsReturn = True
		Me.Text68.BackColor = System.Drawing.SystemColors.Window
		Me.Text68.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text68.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text68.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text68.Location = New System.Drawing.Point(515, 188)
		Me.Text68.MaxLength = 0
		Me.Text68.Name = "Text68"
		Me.Text68.ReadOnly = True
		Me.Text68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text68.Size = New System.Drawing.Size(57, 20)
		Me.Text68.TabIndex = 67
		Me.Text68.TabStop = False
		Me.Text68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text67
		'
		Me.Text67.AcceptsReturn = True
		Me.Text67.BackColor = System.Drawing.SystemColors.Window
		Me.Text67.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text67.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text67.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text67.Location = New System.Drawing.Point(449, 188)
		Me.Text67.MaxLength = 0
		Me.Text67.Name = "Text67"
		Me.Text67.ReadOnly = True
		Me.Text67.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text67.Size = New System.Drawing.Size(57, 20)
		Me.Text67.TabIndex = 66
		Me.Text67.TabStop = False
		Me.Text67.Text = "13"
		Me.Text67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text39
		'
		Me.Text39.AcceptsReturn = True
		Me.Text39.BackColor = System.Drawing.SystemColors.Window
		Me.Text39.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text39.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text39.Location = New System.Drawing.Point(336, 188)
		Me.Text39.MaxLength = 0
		Me.Text39.Name = "Text39"
		Me.Text39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text39.Size = New System.Drawing.Size(57, 20)
		Me.Text39.TabIndex = 38
		Me.Text39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text65
		'
		Me.Text65.AcceptsReturn = True
		Me.Text65.BackColor = System.Drawing.SystemColors.Window
		Me.Text65.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text65.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text65.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text65.Location = New System.Drawing.Point(515, 149)
		Me.Text65.MaxLength = 0
		Me.Text65.Name = "Text65"
		Me.Text65.ReadOnly = True
		Me.Text65.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text65.Size = New System.Drawing.Size(57, 20)
		Me.Text65.TabIndex = 64
		Me.Text65.TabStop = False
		Me.Text65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text64
		'
		Me.Text64.AcceptsReturn = True
		Me.Text64.BackColor = System.Drawing.SystemColors.Window
		Me.Text64.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text64.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text64.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text64.Location = New System.Drawing.Point(449, 149)
		Me.Text64.MaxLength = 0
		Me.Text64.Name = "Text64"
		Me.Text64.ReadOnly = True
		Me.Text64.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text64.Size = New System.Drawing.Size(57, 20)
		Me.Text64.TabIndex = 63
		Me.Text64.TabStop = False
		Me.Text64.Text = "12"
		Me.Text64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text36
		'
		Me.Text36.AcceptsReturn = True
		Me.Text36.BackColor = System.Drawing.SystemColors.Window
		Me.Text36.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text36.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text36.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text36.Location = New System.Drawing.Point(336, 149)
		Me.Text36.MaxLength = 0
		Me.Text36.Name = "Text36"
		Me.Text36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text36.Size = New System.Drawing.Size(57, 20)
		Me.Text36.TabIndex = 35
		Me.Text36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text62
		'
		Me.Text62.AcceptsReturn = True
		Me.Text62.BackColor = System.Drawing.SystemColors.Window
		Me.Text62.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text62.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text62.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text62.Location = New System.Drawing.Point(515, 109)
		Me.Text62.MaxLength = 0
		Me.Text62.Name = "Text62"
		Me.Text62.ReadOnly = True
		Me.Text62.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text62.Size = New System.Drawing.Size(57, 20)
		Me.Text62.TabIndex = 61
		Me.Text62.TabStop = False
		Me.Text62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text61
		'
		Me.Text61.AcceptsReturn = True
		Me.Text61.BackColor = System.Drawing.SystemColors.Window
		Me.Text61.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text61.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text61.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text61.Location = New System.Drawing.Point(449, 109)
		Me.Text61.MaxLength = 0
		Me.Text61.Name = "Text61"
		Me.Text61.ReadOnly = True
		Me.Text61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text61.Size = New System.Drawing.Size(57, 20)
		Me.Text61.TabIndex = 60
		Me.Text61.TabStop = False
		Me.Text61.Text = "11"
		Me.Text61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text33
		'
		Me.Text33.AcceptsReturn = True
		Me.Text33.BackColor = System.Drawing.SystemColors.Window
		Me.Text33.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text33.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text33.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text33.Location = New System.Drawing.Point(336, 109)
		Me.Text33.MaxLength = 0
		Me.Text33.Name = "Text33"
		Me.Text33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text33.Size = New System.Drawing.Size(57, 20)
		Me.Text33.TabIndex = 32
		Me.Text33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text58
		'
		Me.Text58.AcceptsReturn = True
		Me.Text58.BackColor = System.Drawing.SystemColors.Window
		Me.Text58.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text58.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text58.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text58.Location = New System.Drawing.Point(204, 461)
		Me.Text58.MaxLength = 0
		Me.Text58.Name = "Text58"
		Me.Text58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text58.Size = New System.Drawing.Size(57, 20)
		Me.Text58.TabIndex = 57
		Me.Text58.TabStop = False
		Me.Text58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text55
		'
		Me.Text55.AcceptsReturn = True
		Me.Text55.BackColor = System.Drawing.SystemColors.Window
		Me.Text55.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text55.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text55.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text55.Location = New System.Drawing.Point(204, 424)
		Me.Text55.MaxLength = 0
		Me.Text55.Name = "Text55"
		Me.Text55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text55.Size = New System.Drawing.Size(57, 20)
		Me.Text55.TabIndex = 54
		Me.Text55.TabStop = False
		Me.Text55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text52
		'
		Me.Text52.AcceptsReturn = True
		Me.Text52.BackColor = System.Drawing.SystemColors.Window
		Me.Text52.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text52.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text52.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text52.Location = New System.Drawing.Point(204, 383)
		Me.Text52.MaxLength = 0
		Me.Text52.Name = "Text52"
		Me.Text52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text52.Size = New System.Drawing.Size(57, 20)
		Me.Text52.TabIndex = 51
		Me.Text52.TabStop = False
		Me.Text52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text49
		'
		Me.Text49.AcceptsReturn = True
		Me.Text49.BackColor = System.Drawing.SystemColors.Window
		Me.Text49.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text49.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text49.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text49.Location = New System.Drawing.Point(204, 344)
		Me.Text49.MaxLength = 0
		Me.Text49.Name = "Text49"
		Me.Text49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text49.Size = New System.Drawing.Size(57, 20)
		Me.Text49.TabIndex = 48
		Me.Text49.TabStop = False
		Me.Text49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text37
		'
		Me.Text37.AcceptsReturn = True
		Me.Text37.BackColor = System.Drawing.SystemColors.Window
		Me.Text37.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text37.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text37.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text37.Location = New System.Drawing.Point(204, 188)
		Me.Text37.MaxLength = 0
		Me.Text37.Name = "Text37"
		Me.Text37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text37.Size = New System.Drawing.Size(57, 20)
		Me.Text37.TabIndex = 36
		Me.Text37.TabStop = False
		Me.Text37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text46
		'
		Me.Text46.AcceptsReturn = True
		Me.Text46.BackColor = System.Drawing.SystemColors.Window
		Me.Text46.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text46.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text46.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text46.Location = New System.Drawing.Point(204, 305)
		Me.Text46.MaxLength = 0
		Me.Text46.Name = "Text46"
		Me.Text46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text46.Size = New System.Drawing.Size(57, 20)
		Me.Text46.TabIndex = 45
		Me.Text46.TabStop = False
		Me.Text46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text43
		'
		Me.Text43.AcceptsReturn = True
		Me.Text43.BackColor = System.Drawing.SystemColors.Window
		Me.Text43.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text43.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text43.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text43.Location = New System.Drawing.Point(204, 266)
		Me.Text43.MaxLength = 0
		Me.Text43.Name = "Text43"
		Me.Text43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text43.Size = New System.Drawing.Size(57, 20)
		Me.Text43.TabIndex = 42
		Me.Text43.TabStop = False
		Me.Text43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text40
		'
		Me.Text40.AcceptsReturn = True
		Me.Text40.BackColor = System.Drawing.SystemColors.Window
		Me.Text40.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text40.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text40.Location = New System.Drawing.Point(204, 227)
		Me.Text40.MaxLength = 0
		Me.Text40.Name = "Text40"
		Me.Text40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text40.Size = New System.Drawing.Size(57, 20)
		Me.Text40.TabIndex = 39
		Me.Text40.TabStop = False
		Me.Text40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text34
		'
		Me.Text34.AcceptsReturn = True
		Me.Text34.BackColor = System.Drawing.SystemColors.Window
		Me.Text34.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text34.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text34.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text34.Location = New System.Drawing.Point(204, 149)
		Me.Text34.MaxLength = 0
		Me.Text34.Name = "Text34"
		Me.Text34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text34.Size = New System.Drawing.Size(57, 20)
		Me.Text34.TabIndex = 33
		Me.Text34.TabStop = False
		Me.Text34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text31
		'
		Me.Text31.AcceptsReturn = True
		Me.Text31.BackColor = System.Drawing.SystemColors.Window
		Me.Text31.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text31.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text31.Location = New System.Drawing.Point(204, 109)
		Me.Text31.MaxLength = 0
		Me.Text31.Name = "Text31"
		Me.Text31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text31.Size = New System.Drawing.Size(57, 20)
		Me.Text31.TabIndex = 30
		Me.Text31.TabStop = False
		Me.Text31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(714, 16)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(55, 81)
		Me.Label14.TabIndex = 135
		Me.Label14.Text = "Computer Estimated Design Storm Coverage Area"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(648, 63)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(60, 34)
		Me.Label13.TabIndex = 134
		Me.Label13.Text = "Process Code"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(784, 16)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(60, 81)
		Me.Label12.TabIndex = 133
		Me.Label12.Text = "User Specified Design Storm Coverage Area"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LabelDemo
		'
		Me.LabelDemo.BackColor = System.Drawing.SystemColors.Control
		Me.LabelDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LabelDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelDemo.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Location = New System.Drawing.Point(496, 8)
		Me.LabelDemo.Name = "LabelDemo"
		Me.LabelDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelDemo.Size = New System.Drawing.Size(105, 25)
		Me.LabelDemo.TabIndex = 132
		Me.LabelDemo.Text = "DEMO"
		Me.LabelDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabelDemo.Visible = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(576, 63)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(72, 34)
		Me.Label2.TabIndex = 131
		Me.Label2.Text = "Downstream Node"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 63)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(54, 34)
		Me.Label3.TabIndex = 130
		Me.Label3.Text = "Item Number"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(72, 63)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(58, 34)
		Me.Label4.TabIndex = 129
		Me.Label4.Text = "Upstream Node"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(136, 63)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(70, 34)
		Me.Label5.TabIndex = 128
		Me.Label5.Text = "Downstream Node"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(212, 63)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(49, 34)
		Me.Label6.TabIndex = 127
		Me.Label6.Text = "Process Code"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(264, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(61, 81)
		Me.Label7.TabIndex = 126
		Me.Label7.Text = "Computer Estimated Design Storm Coverage Area"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(336, 16)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(57, 81)
		Me.Label8.TabIndex = 125
		Me.Label8.Text = "User Specified Design Storm Coverage Area"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(447, 63)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(62, 34)
		Me.Label9.TabIndex = 124
		Me.Label9.Text = "Item Number"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(512, 63)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(58, 34)
		Me.Label10.TabIndex = 123
		Me.Label10.Text = "Upstream Node"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmdatable
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ButtonFace
		Me.ClientSize = New System.Drawing.Size(880, 609)
		Me.Controls.Add(Me.Text91)
		Me.Controls.Add(Me.Text92)
		Me.Controls.Add(Me.Text94)
		Me.Controls.Add(Me.Text95)
		Me.Controls.Add(Me.Text97)
		Me.Controls.Add(Me.Text98)
		Me.Controls.Add(Me.Text100)
		Me.Controls.Add(Me.Text101)
		Me.Controls.Add(Me.Text103)
		Me.Controls.Add(Me.Text104)
		Me.Controls.Add(Me.Text106)
		Me.Controls.Add(Me.Text107)
		Me.Controls.Add(Me.Text109)
		Me.Controls.Add(Me.Text110)
		Me.Controls.Add(Me.Text112)
		Me.Controls.Add(Me.Text113)
		Me.Controls.Add(Me.Text115)
		Me.Controls.Add(Me.Text116)
		Me.Controls.Add(Me.Text118)
		Me.Controls.Add(Me.Text119)
		Me.Controls.Add(Me.Text120)
		Me.Controls.Add(Me.Text117)
		Me.Controls.Add(Me.Text114)
		Me.Controls.Add(Me.Text111)
		Me.Controls.Add(Me.Text108)
		Me.Controls.Add(Me.Text105)
		Me.Controls.Add(Me.Text102)
		Me.Controls.Add(Me.Text99)
		Me.Controls.Add(Me.Text96)
		Me.Controls.Add(Me.Text93)
		Me.Controls.Add(Me.BacktoMainSt)
		Me.Controls.Add(Me.Text63)
		Me.Controls.Add(Me.Text66)
		Me.Controls.Add(Me.Text69)
		Me.Controls.Add(Me.Text72)
		Me.Controls.Add(Me.Text75)
		Me.Controls.Add(Me.Text78)
		Me.Controls.Add(Me.Text81)
		Me.Controls.Add(Me.Text84)
		Me.Controls.Add(Me.Text87)
		Me.Controls.Add(Me.Text90)
		Me.Controls.Add(Me.Text32)
		Me.Controls.Add(Me.Text35)
		Me.Controls.Add(Me.Text38)
		Me.Controls.Add(Me.Text41)
		Me.Controls.Add(Me.Text44)
		Me.Controls.Add(Me.Text47)
		Me.Controls.Add(Me.Text50)
		Me.Controls.Add(Me.Text53)
		Me.Controls.Add(Me.Text56)
		Me.Controls.Add(Me.Text59)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me.Text6)
		Me.Controls.Add(Me.Text10)
		Me.Controls.Add(Me.Text11)
		Me.Controls.Add(Me.Text12)
		Me.Controls.Add(Me.Text13)
		Me.Controls.Add(Me.Text14)
		Me.Controls.Add(Me.Text15)
		Me.Controls.Add(Me.Text16)
		Me.Controls.Add(Me.Text17)
		Me.Controls.Add(Me.Text18)
		Me.Controls.Add(Me.Text7)
		Me.Controls.Add(Me.Text8)
		Me.Controls.Add(Me.Text9)
		Me.Controls.Add(Me.Text19)
		Me.Controls.Add(Me.Text20)
		Me.Controls.Add(Me.Text21)
		Me.Controls.Add(Me.Text22)
		Me.Controls.Add(Me.Text23)
		Me.Controls.Add(Me.Text24)
		Me.Controls.Add(Me.Text25)
		Me.Controls.Add(Me.Text26)
		Me.Controls.Add(Me.Text27)
		Me.Controls.Add(Me.Text28)
		Me.Controls.Add(Me.Text29)
		Me.Controls.Add(Me.Text30)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Text89)
		Me.Controls.Add(Me.Text88)
		Me.Controls.Add(Me.Text60)
		Me.Controls.Add(Me.Text86)
		Me.Controls.Add(Me.Text85)
		Me.Controls.Add(Me.Text57)
		Me.Controls.Add(Me.Text83)
		Me.Controls.Add(Me.Text82)
		Me.Controls.Add(Me.Text54)
		Me.Controls.Add(Me.Text80)
		Me.Controls.Add(Me.Text79)
		Me.Controls.Add(Me.Text51)
		Me.Controls.Add(Me.Text77)
		Me.Controls.Add(Me.Text76)
		Me.Controls.Add(Me.Text48)
		Me.Controls.Add(Me.Text74)
		Me.Controls.Add(Me.Text73)
		Me.Controls.Add(Me.Text45)
		Me.Controls.Add(Me.Text71)
		Me.Controls.Add(Me.Text70)
		Me.Controls.Add(Me.Text42)
		Me.Controls.Add(Me.Text68)
		Me.Controls.Add(Me.Text67)
		Me.Controls.Add(Me.Text39)
		Me.Controls.Add(Me.Text65)
		Me.Controls.Add(Me.Text64)
		Me.Controls.Add(Me.Text36)
		Me.Controls.Add(Me.Text62)
		Me.Controls.Add(Me.Text61)
		Me.Controls.Add(Me.Text33)
		Me.Controls.Add(Me.Text58)
		Me.Controls.Add(Me.Text55)
		Me.Controls.Add(Me.Text52)
		Me.Controls.Add(Me.Text49)
		Me.Controls.Add(Me.Text37)
		Me.Controls.Add(Me.Text46)
		Me.Controls.Add(Me.Text43)
		Me.Controls.Add(Me.Text40)
		Me.Controls.Add(Me.Text34)
		Me.Controls.Add(Me.Text31)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.LabelDemo)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label10)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(71, 78)
		Me.Name = "frmdatable"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Rainfall Depth-Area Adjustment Factor Table"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
