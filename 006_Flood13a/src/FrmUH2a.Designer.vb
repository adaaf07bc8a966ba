<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Friend Partial Class FrmUH2a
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
	Public WithEvents txtr4d As System.Windows.Forms.TextBox
	Public WithEvents txtslp4 As System.Windows.Forms.TextBox
	Public WithEvents txtvsl4 As System.Windows.Forms.TextBox
	Public WithEvents txtr5d As System.Windows.Forms.TextBox
	Public WithEvents txtslp5 As System.Windows.Forms.TextBox
	Public WithEvents txtvsl5 As System.Windows.Forms.TextBox
	Public WithEvents txtr3d As System.Windows.Forms.TextBox
	Public WithEvents txtslp3 As System.Windows.Forms.TextBox
	Public WithEvents txtvsl3 As System.Windows.Forms.TextBox
	Public WithEvents cmmbackapage As System.Windows.Forms.Button
	Public WithEvents Txtr2d As System.Windows.Forms.TextBox
	Public WithEvents Txtslp2 As System.Windows.Forms.TextBox
	Public WithEvents Txtvsl2 As System.Windows.Forms.TextBox
	Public WithEvents cmmbacktomain As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cmmContinue As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUH2a))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtr4d = New System.Windows.Forms.TextBox
		Me.txtslp4 = New System.Windows.Forms.TextBox
		Me.txtvsl4 = New System.Windows.Forms.TextBox
		Me.txtr5d = New System.Windows.Forms.TextBox
		Me.txtslp5 = New System.Windows.Forms.TextBox
		Me.txtvsl5 = New System.Windows.Forms.TextBox
		Me.txtr3d = New System.Windows.Forms.TextBox
		Me.txtslp3 = New System.Windows.Forms.TextBox
		Me.txtvsl3 = New System.Windows.Forms.TextBox
		Me.cmmbackapage = New System.Windows.Forms.Button
		Me.Txtr2d = New System.Windows.Forms.TextBox
		Me.Txtslp2 = New System.Windows.Forms.TextBox
		Me.Txtvsl2 = New System.Windows.Forms.TextBox
		Me.cmmbacktomain = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.cmmContinue = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'txtr4d
		'
		Me.txtr4d.AcceptsReturn = True
		Me.txtr4d.BackColor = System.Drawing.SystemColors.Window
		Me.txtr4d.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtr4d.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtr4d.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtr4d.Location = New System.Drawing.Point(488, 224)
		Me.txtr4d.MaxLength = 0
		Me.txtr4d.Name = "txtr4d"
		Me.txtr4d.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtr4d.Size = New System.Drawing.Size(67, 20)
		Me.txtr4d.TabIndex = 27
		'
		'txtslp4
		'
		Me.txtslp4.AcceptsReturn = True
		Me.txtslp4.BackColor = System.Drawing.SystemColors.Window
		Me.txtslp4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtslp4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtslp4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtslp4.Location = New System.Drawing.Point(488, 152)
		Me.txtslp4.MaxLength = 0
		Me.txtslp4.Name = "txtslp4"
		Me.txtslp4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtslp4.Size = New System.Drawing.Size(67, 20)
		Me.txtslp4.TabIndex = 26
		'
		'txtvsl4
		'
		Me.txtvsl4.AcceptsReturn = True
		Me.txtvsl4.BackColor = System.Drawing.SystemColors.Window
		Me.txtvsl4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtvsl4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtvsl4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtvsl4.Location = New System.Drawing.Point(488, 88)
		Me.txtvsl4.MaxLength = 0
		Me.txtvsl4.Name = "txtvsl4"
		Me.txtvsl4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtvsl4.Size = New System.Drawing.Size(67, 20)
		Me.txtvsl4.TabIndex = 25
		'
		'txtr5d
		'
		Me.txtr5d.AcceptsReturn = True
		Me.txtr5d.BackColor = System.Drawing.SystemColors.Window
		Me.txtr5d.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtr5d.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtr5d.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtr5d.Location = New System.Drawing.Point(576, 224)
		Me.txtr5d.MaxLength = 0
		Me.txtr5d.Name = "txtr5d"
		Me.txtr5d.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtr5d.Size = New System.Drawing.Size(67, 20)
		Me.txtr5d.TabIndex = 23
		'
		'txtslp5
		'
		Me.txtslp5.AcceptsReturn = True
		Me.txtslp5.BackColor = System.Drawing.SystemColors.Window
		Me.txtslp5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtslp5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtslp5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtslp5.Location = New System.Drawing.Point(576, 152)
		Me.txtslp5.MaxLength = 0
		Me.txtslp5.Name = "txtslp5"
		Me.txtslp5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtslp5.Size = New System.Drawing.Size(67, 20)
		Me.txtslp5.TabIndex = 22
		'
		'txtvsl5
		'
		Me.txtvsl5.AcceptsReturn = True
		Me.txtvsl5.BackColor = System.Drawing.SystemColors.Window
		Me.txtvsl5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtvsl5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtvsl5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtvsl5.Location = New System.Drawing.Point(576, 88)
		Me.txtvsl5.MaxLength = 0
		Me.txtvsl5.Name = "txtvsl5"
		Me.txtvsl5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtvsl5.Size = New System.Drawing.Size(67, 20)
		Me.txtvsl5.TabIndex = 21
		'
		'txtr3d
		'
		Me.txtr3d.AcceptsReturn = True
		Me.txtr3d.BackColor = System.Drawing.SystemColors.Window
		Me.txtr3d.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtr3d.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtr3d.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtr3d.Location = New System.Drawing.Point(400, 224)
		Me.txtr3d.MaxLength = 0
		Me.txtr3d.Name = "txtr3d"
		Me.txtr3d.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtr3d.Size = New System.Drawing.Size(67, 20)
		Me.txtr3d.TabIndex = 20
		'
		'txtslp3
		'
		Me.txtslp3.AcceptsReturn = True
		Me.txtslp3.BackColor = System.Drawing.SystemColors.Window
		Me.txtslp3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtslp3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtslp3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtslp3.Location = New System.Drawing.Point(400, 152)
		Me.txtslp3.MaxLength = 0
		Me.txtslp3.Name = "txtslp3"
		Me.txtslp3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtslp3.Size = New System.Drawing.Size(67, 20)
		Me.txtslp3.TabIndex = 19
		'
		'txtvsl3
		'
		Me.txtvsl3.AcceptsReturn = True
		Me.txtvsl3.BackColor = System.Drawing.SystemColors.Window
		Me.txtvsl3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtvsl3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtvsl3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtvsl3.Location = New System.Drawing.Point(400, 88)
		Me.txtvsl3.MaxLength = 0
		Me.txtvsl3.Name = "txtvsl3"
		Me.txtvsl3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtvsl3.Size = New System.Drawing.Size(67, 20)
		Me.txtvsl3.TabIndex = 3
		Me.txtvsl3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmmbackapage
		'
		Me.cmmbackapage.BackColor = System.Drawing.SystemColors.Control
		Me.cmmbackapage.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmbackapage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmbackapage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmbackapage.Location = New System.Drawing.Point(12, 271)
		Me.cmmbackapage.Name = "cmmbackapage"
		Me.cmmbackapage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmbackapage.Size = New System.Drawing.Size(97, 33)
		Me.cmmbackapage.TabIndex = 15
		Me.cmmbackapage.Text = "Back"
		Me.cmmbackapage.UseVisualStyleBackColor = False
		'
		'Txtr2d
		'
		Me.Txtr2d.AcceptsReturn = True
		Me.Txtr2d.BackColor = System.Drawing.SystemColors.Window
		Me.Txtr2d.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txtr2d.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txtr2d.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txtr2d.Location = New System.Drawing.Point(311, 224)
		Me.Txtr2d.MaxLength = 0
		Me.Txtr2d.Name = "Txtr2d"
		Me.Txtr2d.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txtr2d.Size = New System.Drawing.Size(67, 20)
		Me.Txtr2d.TabIndex = 2
		Me.Txtr2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Txtslp2
		'
		Me.Txtslp2.AcceptsReturn = True
		Me.Txtslp2.BackColor = System.Drawing.SystemColors.Window
		Me.Txtslp2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txtslp2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txtslp2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txtslp2.Location = New System.Drawing.Point(311, 152)
		Me.Txtslp2.MaxLength = 0
		Me.Txtslp2.Name = "Txtslp2"
		Me.Txtslp2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txtslp2.Size = New System.Drawing.Size(67, 20)
		Me.Txtslp2.TabIndex = 1
		Me.Txtslp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Txtvsl2
		'
		Me.Txtvsl2.AcceptsReturn = True
		Me.Txtvsl2.BackColor = System.Drawing.SystemColors.Window
		Me.Txtvsl2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txtvsl2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txtvsl2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txtvsl2.Location = New System.Drawing.Point(311, 88)
		Me.Txtvsl2.MaxLength = 0
		Me.Txtvsl2.Name = "Txtvsl2"
		Me.Txtvsl2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txtvsl2.Size = New System.Drawing.Size(67, 20)
		Me.Txtvsl2.TabIndex = 0
		Me.Txtvsl2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmmbacktomain
		'
		Me.cmmbacktomain.BackColor = System.Drawing.SystemColors.Control
		Me.cmmbacktomain.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmbacktomain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmbacktomain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmbacktomain.Location = New System.Drawing.Point(427, 272)
		Me.cmmbacktomain.Name = "cmmbacktomain"
		Me.cmmbacktomain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmbacktomain.Size = New System.Drawing.Size(105, 33)
		Me.cmmbacktomain.TabIndex = 5
		Me.cmmbacktomain.Text = "Cancel"
		Me.cmmbacktomain.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(538, 272)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 6
		Me.Command1.Text = "Exit"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'cmmContinue
		'
		Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
		Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmContinue.Location = New System.Drawing.Point(316, 271)
		Me.cmmContinue.Name = "cmmContinue"
		Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
		Me.cmmContinue.TabIndex = 4
		Me.cmmContinue.Text = "OK"
		Me.cmmContinue.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(488, 54)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(82, 33)
		Me.Label3.TabIndex = 24
		Me.Label3.Text = "Prior Day 3 (Peak 4-Day)"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(576, 54)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(78, 33)
		Me.Label4.TabIndex = 18
		Me.Label4.Text = "Prior Day 4 (Peak 5-Day)"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(400, 54)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 33)
		Me.Label2.TabIndex = 17
		Me.Label2.Text = "Prior Day 2 (Peak 3-Day)"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(312, 54)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(81, 33)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "Prior Day 1 (Peak 2-Day)"
		'
		'LabelDemo
		'
		Me.LabelDemo.BackColor = System.Drawing.SystemColors.Control
		Me.LabelDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LabelDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelDemo.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Location = New System.Drawing.Point(288, 8)
		Me.LabelDemo.Name = "LabelDemo"
		Me.LabelDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelDemo.Size = New System.Drawing.Size(105, 25)
		Me.LabelDemo.TabIndex = 14
		Me.LabelDemo.Text = "DEMO"
		Me.LabelDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabelDemo.Visible = False
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(8, 224)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(217, 20)
		Me.Label14.TabIndex = 13
		Me.Label14.Text = "Watershed Area-average Point Rainfall"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
		Me.Label13.Location = New System.Drawing.Point(8, 184)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(281, 33)
		Me.Label13.TabIndex = 12
		Me.Label13.Text = "Note: The ""Low Loss Fraction"" is the constant percentage of rainfall to be used f" & _
			"or watershed losses."
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Blue
		Me.Label12.Location = New System.Drawing.Point(8, 168)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(265, 17)
		Me.Label12.TabIndex = 11
		Me.Label12.Text = ":ALLOWABLE VALUES ARE [0.01] TO [0.99]"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(8, 152)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(265, 17)
		Me.Label10.TabIndex = 10
		Me.Label10.Text = "Low Loss Fraction"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
		Me.Label11.Location = New System.Drawing.Point(8, 120)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(265, 32)
		Me.Label11.TabIndex = 9
		Me.Label11.Text = "Note: The adjusted loss rate includes the effects of imperviousness, initial abstr" & _
			"action, and other factors."
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Blue
		Me.Label9.Location = New System.Drawing.Point(8, 104)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(265, 16)
		Me.Label9.TabIndex = 8
		Me.Label9.Text = ":ALLOWABLE VALUES ARE [0.01] TO [5.0]"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 88)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(257, 17)
		Me.Label8.TabIndex = 7
		Me.Label8.Text = "Adjusted Loss Rate (Inch/Hour)"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(8, 241)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(265, 17)
		Me.Label5.TabIndex = 29
		Me.Label5.Text = ":ALLOWABLE VALUES ARE [0.01] TO [0.99]"
		'
		'FrmUH2a
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(666, 316)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtr4d)
		Me.Controls.Add(Me.txtslp4)
		Me.Controls.Add(Me.txtvsl4)
		Me.Controls.Add(Me.txtr5d)
		Me.Controls.Add(Me.txtslp5)
		Me.Controls.Add(Me.txtvsl5)
		Me.Controls.Add(Me.txtr3d)
		Me.Controls.Add(Me.txtslp3)
		Me.Controls.Add(Me.txtvsl3)
		Me.Controls.Add(Me.cmmbackapage)
		Me.Controls.Add(Me.Txtr2d)
		Me.Controls.Add(Me.Txtslp2)
		Me.Controls.Add(Me.Txtvsl2)
		Me.Controls.Add(Me.cmmbacktomain)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.cmmContinue)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.LabelDemo)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Name = "FrmUH2a"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Subarea Runoff Hydrograph Data"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Label5 As System.Windows.Forms.Label
#End Region 
End Class
