<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmwspg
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
	Public WithEvents txtxx As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents TxtLine3 As System.Windows.Forms.TextBox
	Public WithEvents TxtLine2 As System.Windows.Forms.TextBox
	Public WithEvents TxtLine1 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtxx = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.TxtLine3 = New System.Windows.Forms.TextBox
		Me.TxtLine2 = New System.Windows.Forms.TextBox
		Me.TxtLine1 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'txtxx
		'
		Me.txtxx.AcceptsReturn = True
		Me.txtxx.BackColor = System.Drawing.SystemColors.Window
		Me.txtxx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtxx.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtxx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtxx.Location = New System.Drawing.Point(200, 205)
		Me.txtxx.MaxLength = 0
		Me.txtxx.Name = "txtxx"
		Me.txtxx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtxx.Size = New System.Drawing.Size(81, 25)
		Me.txtxx.TabIndex = 3
		Me.txtxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(264, 264)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 4
		Me.Command1.Text = "Process Data"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'TxtLine3
		'
		Me.TxtLine3.AcceptsReturn = True
		Me.TxtLine3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtLine3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtLine3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtLine3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtLine3.Location = New System.Drawing.Point(96, 152)
		Me.TxtLine3.MaxLength = 70
		Me.TxtLine3.Name = "TxtLine3"
		Me.TxtLine3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtLine3.Size = New System.Drawing.Size(433, 25)
		Me.TxtLine3.TabIndex = 2
		'
		'TxtLine2
		'
		Me.TxtLine2.AcceptsReturn = True
		Me.TxtLine2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtLine2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtLine2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtLine2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtLine2.Location = New System.Drawing.Point(96, 112)
		Me.TxtLine2.MaxLength = 70
		Me.TxtLine2.Name = "TxtLine2"
		Me.TxtLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtLine2.Size = New System.Drawing.Size(433, 25)
		Me.TxtLine2.TabIndex = 1
		'
		'TxtLine1
		'
		Me.TxtLine1.AcceptsReturn = True
		Me.TxtLine1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtLine1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtLine1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtLine1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtLine1.Location = New System.Drawing.Point(96, 72)
		Me.TxtLine1.MaxLength = 70
		Me.TxtLine1.Name = "TxtLine1"
		Me.TxtLine1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtLine1.Size = New System.Drawing.Size(433, 25)
		Me.TxtLine1.TabIndex = 0
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(32, 208)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(177, 25)
		Me.Label5.TabIndex = 9
		Me.Label5.Text = "Downstream Station Number:"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(32, 156)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(49, 17)
		Me.Label4.TabIndex = 8
		Me.Label4.Text = "Line 3:"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(32, 116)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(49, 17)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "Line 2:"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(32, 76)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(49, 17)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "Line 1:"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(32, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(289, 25)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "Problem Descriptions:"
		'
		'Frmwspg
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(577, 331)
		Me.Controls.Add(txtxx)
		Me.Controls.Add(Command1)
		Me.Controls.Add(TxtLine3)
		Me.Controls.Add(TxtLine2)
		Me.Controls.Add(TxtLine1)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(241, 239)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Frmwspg"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "WSPG Banner"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
