<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmglb2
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
	Public WithEvents txttp6 As System.Windows.Forms.TextBox
	Public WithEvents Txttp5 As System.Windows.Forms.TextBox
	Public WithEvents Txttp4 As System.Windows.Forms.TextBox
	Public WithEvents txttp3 As System.Windows.Forms.TextBox
	Public WithEvents txttp2 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Txttp1 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txttp6 = New System.Windows.Forms.TextBox
		Me.Txttp5 = New System.Windows.Forms.TextBox
		Me.Txttp4 = New System.Windows.Forms.TextBox
		Me.txttp3 = New System.Windows.Forms.TextBox
		Me.txttp2 = New System.Windows.Forms.TextBox
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Txttp1 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.txttp6.AcceptsReturn = True
		Me.txttp6.BackColor = System.Drawing.SystemColors.Window
		Me.txttp6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txttp6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txttp6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txttp6.Location = New System.Drawing.Point(304, 220)
		Me.txttp6.MaxLength = 0
		Me.txttp6.Name = "txttp6"
		Me.txttp6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txttp6.Size = New System.Drawing.Size(57, 24)
		Me.txttp6.TabIndex = 5
		Me.txttp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Txttp5.AcceptsReturn = True
		Me.Txttp5.BackColor = System.Drawing.SystemColors.Window
		Me.Txttp5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txttp5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txttp5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txttp5.Location = New System.Drawing.Point(304, 180)
		Me.Txttp5.MaxLength = 0
		Me.Txttp5.Name = "Txttp5"
		Me.Txttp5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txttp5.Size = New System.Drawing.Size(57, 24)
		Me.Txttp5.TabIndex = 4
		Me.Txttp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Txttp4.AcceptsReturn = True
		Me.Txttp4.BackColor = System.Drawing.SystemColors.Window
		Me.Txttp4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txttp4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txttp4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txttp4.Location = New System.Drawing.Point(304, 140)
		Me.Txttp4.MaxLength = 0
		Me.Txttp4.Name = "Txttp4"
		Me.Txttp4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txttp4.Size = New System.Drawing.Size(57, 24)
		Me.Txttp4.TabIndex = 3
		Me.Txttp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txttp3.AcceptsReturn = True
		Me.txttp3.BackColor = System.Drawing.SystemColors.Window
		Me.txttp3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txttp3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txttp3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txttp3.Location = New System.Drawing.Point(304, 100)
		Me.txttp3.MaxLength = 0
		Me.txttp3.Name = "txttp3"
		Me.txttp3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txttp3.Size = New System.Drawing.Size(57, 24)
		Me.txttp3.TabIndex = 2
		Me.txttp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txttp2.AcceptsReturn = True
		Me.txttp2.BackColor = System.Drawing.SystemColors.Window
		Me.txttp2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txttp2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txttp2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txttp2.Location = New System.Drawing.Point(304, 60)
		Me.txttp2.MaxLength = 0
		Me.txttp2.Name = "txttp2"
		Me.txttp2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txttp2.Size = New System.Drawing.Size(57, 24)
		Me.txttp2.TabIndex = 1
		Me.txttp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(256, 277)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(105, 33)
		Me.Command2.TabIndex = 7
		Me.Command2.Text = "Exit"
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(145, 277)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 6
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		Me.Txttp1.AcceptsReturn = True
		Me.Txttp1.BackColor = System.Drawing.SystemColors.Window
		Me.Txttp1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txttp1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txttp1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txttp1.Location = New System.Drawing.Point(304, 20)
		Me.Txttp1.MaxLength = 0
		Me.Txttp1.Name = "Txttp1"
		Me.Txttp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txttp1.Size = New System.Drawing.Size(57, 24)
		Me.Txttp1.TabIndex = 0
		Me.Txttp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Blue
		Me.Label7.Location = New System.Drawing.Point(24, 234)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(234, 17)
		Me.Label7.TabIndex = 19
		Me.Label7.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(24, 220)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(225, 17)
		Me.Label6.TabIndex = 18
		Me.Label6.Text = "24-Hour depth-area adjustment factor"
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(24, 114)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(225, 17)
		Me.Label5.TabIndex = 17
		Me.Label5.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Blue
		Me.Label4.Location = New System.Drawing.Point(24, 34)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(225, 17)
		Me.Label4.TabIndex = 16
		Me.Label4.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(24, 180)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(225, 17)
		Me.Label18.TabIndex = 15
		Me.Label18.Text = "6-Hour depth-area adjustment factor"
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.Color.Blue
		Me.Label19.Location = New System.Drawing.Point(24, 195)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(257, 17)
		Me.Label19.TabIndex = 14
		Me.Label19.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.Color.Blue
		Me.Label17.Location = New System.Drawing.Point(24, 154)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(233, 17)
		Me.Label17.TabIndex = 13
		Me.Label17.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(24, 140)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(233, 17)
		Me.Label16.TabIndex = 12
		Me.Label16.Text = "3-Hour depth-area adjustment factor"
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.Blue
		Me.Label13.Location = New System.Drawing.Point(24, 74)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(225, 17)
		Me.Label13.TabIndex = 11
		Me.Label13.Text = ":ALLOWABLE VALUES ARE [0.01] TO [1.0]"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(24, 100)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(281, 17)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "1-Hour depth-area adjustment factor"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(24, 60)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(281, 17)
		Me.Label2.TabIndex = 9
		Me.Label2.Text = "30-Minute depth-area adjustment factor"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(281, 17)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "5-Minute depth-area adjustment factor"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(420, 322)
		Me.Controls.Add(txttp6)
		Me.Controls.Add(Txttp5)
		Me.Controls.Add(Txttp4)
		Me.Controls.Add(txttp3)
		Me.Controls.Add(txttp2)
		Me.Controls.Add(Command2)
		Me.Controls.Add(Command1)
		Me.Controls.Add(Txttp1)
		Me.Controls.Add(Label7)
		Me.Controls.Add(Label6)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label18)
		Me.Controls.Add(Label19)
		Me.Controls.Add(Label17)
		Me.Controls.Add(Label16)
		Me.Controls.Add(Label13)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(296, 237)
		Me.Name = "frmglb2"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Global Editing Function"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
