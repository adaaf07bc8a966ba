<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmpipe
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
	Public WithEvents txtdiam As System.Windows.Forms.TextBox
	Public WithEvents txtxna As System.Windows.Forms.TextBox
	Public WithEvents Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Txttime1 As System.Windows.Forms.TextBox
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents txtxnp As System.Windows.Forms.TextBox
	Public WithEvents txtxlp As System.Windows.Forms.TextBox
	Public WithEvents txte2 As System.Windows.Forms.TextBox
	Public WithEvents txte1 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtdiam = New System.Windows.Forms.TextBox
		Me.txtxna = New System.Windows.Forms.TextBox
		Me.Txttime2 = New System.Windows.Forms.TextBox
		Me.Txttime1 = New System.Windows.Forms.TextBox
		Me.BacktoMainSt = New System.Windows.Forms.Button
		Me.txtxnp = New System.Windows.Forms.TextBox
		Me.txtxlp = New System.Windows.Forms.TextBox
		Me.txte2 = New System.Windows.Forms.TextBox
		Me.txte1 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.txtdiam.AcceptsReturn = True
		Me.txtdiam.BackColor = System.Drawing.SystemColors.Window
		Me.txtdiam.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdiam.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdiam.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdiam.Location = New System.Drawing.Point(592, 64)
		Me.txtdiam.MaxLength = 0
		Me.txtdiam.Name = "txtdiam"
		Me.txtdiam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdiam.Size = New System.Drawing.Size(57, 20)
		Me.txtdiam.TabIndex = 4
		Me.txtdiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtxna.AcceptsReturn = True
		Me.txtxna.BackColor = System.Drawing.SystemColors.Window
		Me.txtxna.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxna.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxna.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxna.Location = New System.Drawing.Point(264, 64)
		Me.txtxna.MaxLength = 0
		Me.txtxna.Name = "txtxna"
		Me.txtxna.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxna.Size = New System.Drawing.Size(57, 20)
		Me.txtxna.TabIndex = 0
		Me.txtxna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Txttime2.AcceptsReturn = True
		Me.Txttime2.BackColor = System.Drawing.SystemColors.Window
		Me.Txttime2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txttime2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txttime2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txttime2.Location = New System.Drawing.Point(592, 184)
		Me.Txttime2.MaxLength = 0
		Me.Txttime2.Name = "Txttime2"
		Me.Txttime2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txttime2.Size = New System.Drawing.Size(57, 20)
		Me.Txttime2.TabIndex = 7
		Me.Txttime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Txttime1.AcceptsReturn = True
		Me.Txttime1.BackColor = System.Drawing.SystemColors.Window
		Me.Txttime1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txttime1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txttime1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txttime1.Location = New System.Drawing.Point(592, 144)
		Me.Txttime1.MaxLength = 0
		Me.Txttime1.Name = "Txttime1"
		Me.Txttime1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txttime1.Size = New System.Drawing.Size(57, 20)
		Me.Txttime1.TabIndex = 6
		Me.Txttime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
		Me.BacktoMainSt.CausesValidation = False
		Me.BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
		Me.BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BacktoMainSt.Location = New System.Drawing.Point(433, 248)
		Me.BacktoMainSt.Name = "BacktoMainSt"
		Me.BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33)
		Me.BacktoMainSt.TabIndex = 9
		Me.BacktoMainSt.Text = "Cancel"
		Me.BacktoMainSt.UseVisualStyleBackColor = False
		Me.txtxnp.AcceptsReturn = True
		Me.txtxnp.BackColor = System.Drawing.SystemColors.Window
		Me.txtxnp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxnp.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxnp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxnp.Location = New System.Drawing.Point(592, 104)
		Me.txtxnp.MaxLength = 0
		Me.txtxnp.Name = "txtxnp"
		Me.txtxnp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxnp.Size = New System.Drawing.Size(57, 20)
		Me.txtxnp.TabIndex = 5
		Me.txtxnp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtxlp.AcceptsReturn = True
		Me.txtxlp.BackColor = System.Drawing.SystemColors.Window
		Me.txtxlp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxlp.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxlp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxlp.Location = New System.Drawing.Point(264, 184)
		Me.txtxlp.MaxLength = 0
		Me.txtxlp.Name = "txtxlp"
		Me.txtxlp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxlp.Size = New System.Drawing.Size(57, 20)
		Me.txtxlp.TabIndex = 3
		Me.txtxlp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txte2.AcceptsReturn = True
		Me.txte2.BackColor = System.Drawing.SystemColors.Window
		Me.txte2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txte2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txte2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txte2.Location = New System.Drawing.Point(264, 144)
		Me.txte2.MaxLength = 0
		Me.txte2.Name = "txte2"
		Me.txte2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txte2.Size = New System.Drawing.Size(57, 20)
		Me.txte2.TabIndex = 2
		Me.txte2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txte1.AcceptsReturn = True
		Me.txte1.BackColor = System.Drawing.SystemColors.Window
		Me.txte1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txte1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txte1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txte1.Location = New System.Drawing.Point(264, 104)
		Me.txte1.MaxLength = 0
		Me.txte1.Name = "txte1"
		Me.txte1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txte1.Size = New System.Drawing.Size(57, 20)
		Me.txte1.TabIndex = 1
		Me.txte1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(544, 248)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(105, 33)
		Me.Command2.TabIndex = 10
		Me.Command2.Text = "Exit"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(322, 248)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 8
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Blue
		Me.Label8.Location = New System.Drawing.Point(10, 80)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(248, 17)
		Me.Label8.TabIndex = 27
		Me.Label8.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(344, 64)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(193, 17)
		Me.Label7.TabIndex = 26
		Me.Label7.Text = "Pipe Diameter (feet)"
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Blue
		Me.Label6.Location = New System.Drawing.Point(344, 80)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(225, 17)
		Me.Label6.TabIndex = 25
		Me.Label6.Text = ":ALLOWABLE VALUES ARE [1] TO [100]"
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(10, 68)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(225, 17)
		Me.Label5.TabIndex = 24
		Me.Label5.Text = "Stream Number to be Processed"
		Me.LabelDemo.BackColor = System.Drawing.SystemColors.Control
		Me.LabelDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LabelDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelDemo.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Location = New System.Drawing.Point(280, 8)
		Me.LabelDemo.Name = "LabelDemo"
		Me.LabelDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelDemo.Size = New System.Drawing.Size(105, 25)
		Me.LabelDemo.TabIndex = 23
		Me.LabelDemo.Text = "DEMO"
		Me.LabelDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabelDemo.Visible = False
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(344, 184)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(225, 17)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "Model Time (Hours) for End of Results"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Blue
		Me.Label3.Location = New System.Drawing.Point(344, 200)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(257, 17)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = ":ALLOWABLE VALUES ARE [0] TO [36]"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(344, 160)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(233, 17)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = ":ALLOWABLE VALUES ARE [0] TO [35]"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(344, 144)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(233, 17)
		Me.Label1.TabIndex = 19
		Me.Label1.Text = "Model Time (Hours) for Beginning of Results"
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.Color.Blue
		Me.Label19.Location = New System.Drawing.Point(344, 120)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(242, 17)
		Me.Label19.TabIndex = 18
		Me.Label19.Text = ":ALLOWABLE VALUES ARE [.008] TO [.999]"
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(344, 104)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(193, 17)
		Me.Label18.TabIndex = 17
		Me.Label18.Text = "Manning's Friction Factor"
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.Color.Blue
		Me.Label17.Location = New System.Drawing.Point(10, 200)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(248, 17)
		Me.Label17.TabIndex = 16
		Me.Label17.Text = ":ALLOWABLE VALUES ARE [1] TO [1000]"
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(10, 184)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(153, 17)
		Me.Label16.TabIndex = 15
		Me.Label16.Text = "Pipe Length"
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.Color.Blue
		Me.Label15.Location = New System.Drawing.Point(10, 160)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(248, 17)
		Me.Label15.TabIndex = 14
		Me.Label15.Text = ":ALLOWABLE VALUES ARE [-200] TO [10000]"
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(10, 144)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(225, 17)
		Me.Label14.TabIndex = 13
		Me.Label14.Text = "Downstream Elevation"
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.Blue
		Me.Label13.Location = New System.Drawing.Point(10, 120)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(248, 17)
		Me.Label13.TabIndex = 12
		Me.Label13.Text = ":ALLOWABLE VALUES ARE [-100] TO [10000]"
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(10, 104)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(225, 17)
		Me.Label12.TabIndex = 11
		Me.Label12.Text = "Upstream Elevation"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ButtonFace
		Me.ClientSize = New System.Drawing.Size(668, 308)
		Me.Controls.Add(txtdiam)
		Me.Controls.Add(txtxna)
		Me.Controls.Add(Txttime2)
		Me.Controls.Add(Txttime1)
		Me.Controls.Add(BacktoMainSt)
		Me.Controls.Add(txtxnp)
		Me.Controls.Add(txtxlp)
		Me.Controls.Add(txte2)
		Me.Controls.Add(txte1)
		Me.Controls.Add(Command2)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Label8)
		Me.Controls.Add(Label7)
		Me.Controls.Add(Label6)
		Me.Controls.Add(Label5)
		Me.Controls.Add(LabelDemo)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Controls.Add(Label19)
		Me.Controls.Add(Label18)
		Me.Controls.Add(Label17)
		Me.Controls.Add(Label16)
		Me.Controls.Add(Label15)
		Me.Controls.Add(Label14)
		Me.Controls.Add(Label13)
		Me.Controls.Add(Label12)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(172, 225)
		Me.Name = "frmpipe"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Pipeflow Normal-Depth Routing Model"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
