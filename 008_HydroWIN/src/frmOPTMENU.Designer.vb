<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOPTMENU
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cmdOkay As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents optExit As System.Windows.Forms.RadioButton
	Public WithEvents opt9 As System.Windows.Forms.RadioButton
	Public WithEvents opt8 As System.Windows.Forms.RadioButton
	Public WithEvents opt7 As System.Windows.Forms.RadioButton
	Public WithEvents opt6 As System.Windows.Forms.RadioButton
	Public WithEvents opt5 As System.Windows.Forms.RadioButton
	Public WithEvents opt4 As System.Windows.Forms.RadioButton
	Public WithEvents opt3 As System.Windows.Forms.RadioButton
	Public WithEvents opt2 As System.Windows.Forms.RadioButton
	Public WithEvents Opt1 As System.Windows.Forms.RadioButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmdOkay = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.optExit = New System.Windows.Forms.RadioButton
        Me.opt9 = New System.Windows.Forms.RadioButton
        Me.opt8 = New System.Windows.Forms.RadioButton
        Me.opt7 = New System.Windows.Forms.RadioButton
        Me.opt6 = New System.Windows.Forms.RadioButton
        Me.opt5 = New System.Windows.Forms.RadioButton
        Me.opt4 = New System.Windows.Forms.RadioButton
        Me.opt3 = New System.Windows.Forms.RadioButton
        Me.opt2 = New System.Windows.Forms.RadioButton
        Me.Opt1 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(192, 240)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(81, 33)
        Me.Command1.TabIndex = 12
        Me.Command1.Text = "Command1"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command1.Visible = False
        '
        'cmdOkay
        '
        Me.cmdOkay.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOkay.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOkay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOkay.Location = New System.Drawing.Point(312, 240)
        Me.cmdOkay.Name = "cmdOkay"
        Me.cmdOkay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOkay.Size = New System.Drawing.Size(97, 41)
        Me.cmdOkay.TabIndex = 11
        Me.cmdOkay.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(416, 240)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(97, 41)
        Me.cmdExit.TabIndex = 10
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'optExit
        '
        Me.optExit.BackColor = System.Drawing.SystemColors.Control
        Me.optExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.optExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optExit.Location = New System.Drawing.Point(8, 224)
        Me.optExit.Name = "optExit"
        Me.optExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optExit.Size = New System.Drawing.Size(169, 33)
        Me.optExit.TabIndex = 9
        Me.optExit.TabStop = True
        Me.optExit.Text = "Exit To MPD Manager"
        Me.optExit.UseVisualStyleBackColor = False
        '
        'opt9
        '
        Me.opt9.BackColor = System.Drawing.SystemColors.Control
        Me.opt9.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt9.Enabled = False
        Me.opt9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt9.Location = New System.Drawing.Point(8, 200)
        Me.opt9.Name = "opt9"
        Me.opt9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt9.Size = New System.Drawing.Size(505, 33)
        Me.opt9.TabIndex = 8
        Me.opt9.TabStop = True
        Me.opt9.Text = "Not Available"
        Me.opt9.UseVisualStyleBackColor = False
        '
        'opt8
        '
        Me.opt8.BackColor = System.Drawing.SystemColors.Control
        Me.opt8.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt8.Enabled = False
        Me.opt8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt8.Location = New System.Drawing.Point(8, 176)
        Me.opt8.Name = "opt8"
        Me.opt8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt8.Size = New System.Drawing.Size(505, 33)
        Me.opt8.TabIndex = 7
        Me.opt8.TabStop = True
        Me.opt8.Text = "Not Available"
        Me.opt8.UseVisualStyleBackColor = False
        '
        'opt7
        '
        Me.opt7.BackColor = System.Drawing.SystemColors.Control
        Me.opt7.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt7.Enabled = False
        Me.opt7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt7.Location = New System.Drawing.Point(8, 152)
        Me.opt7.Name = "opt7"
        Me.opt7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt7.Size = New System.Drawing.Size(505, 33)
        Me.opt7.TabIndex = 6
        Me.opt7.TabStop = True
        Me.opt7.Text = "Not Available"
        Me.opt7.UseVisualStyleBackColor = False
        '
        'opt6
        '
        Me.opt6.BackColor = System.Drawing.SystemColors.Control
        Me.opt6.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt6.Enabled = False
        Me.opt6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt6.Location = New System.Drawing.Point(8, 128)
        Me.opt6.Name = "opt6"
        Me.opt6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt6.Size = New System.Drawing.Size(505, 33)
        Me.opt6.TabIndex = 5
        Me.opt6.TabStop = True
        Me.opt6.Text = "Not Available"
        Me.opt6.UseVisualStyleBackColor = False
        '
        'opt5
        '
        Me.opt5.BackColor = System.Drawing.SystemColors.Control
        Me.opt5.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt5.Enabled = False
        Me.opt5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt5.Location = New System.Drawing.Point(8, 104)
        Me.opt5.Name = "opt5"
        Me.opt5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt5.Size = New System.Drawing.Size(505, 33)
        Me.opt5.TabIndex = 4
        Me.opt5.TabStop = True
        Me.opt5.Text = "Not Available"
        Me.opt5.UseVisualStyleBackColor = False
        '
        'opt4
        '
        Me.opt4.BackColor = System.Drawing.SystemColors.Control
        Me.opt4.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt4.Enabled = False
        Me.opt4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt4.Location = New System.Drawing.Point(8, 80)
        Me.opt4.Name = "opt4"
        Me.opt4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt4.Size = New System.Drawing.Size(505, 33)
        Me.opt4.TabIndex = 3
        Me.opt4.TabStop = True
        Me.opt4.Text = "Not Available"
        Me.opt4.UseVisualStyleBackColor = False
        '
        'opt3
        '
        Me.opt3.BackColor = System.Drawing.SystemColors.Control
        Me.opt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt3.Enabled = False
        Me.opt3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt3.Location = New System.Drawing.Point(8, 56)
        Me.opt3.Name = "opt3"
        Me.opt3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt3.Size = New System.Drawing.Size(505, 33)
        Me.opt3.TabIndex = 2
        Me.opt3.TabStop = True
        Me.opt3.Text = "Not Available"
        Me.opt3.UseVisualStyleBackColor = False
        '
        'opt2
        '
        Me.opt2.BackColor = System.Drawing.SystemColors.Control
        Me.opt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2.Location = New System.Drawing.Point(8, 32)
        Me.opt2.Name = "opt2"
        Me.opt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2.Size = New System.Drawing.Size(505, 33)
        Me.opt2.TabIndex = 1
        Me.opt2.TabStop = True
        Me.opt2.Text = "View Study Names Already Defined"
        Me.opt2.UseVisualStyleBackColor = False
        '
        'Opt1
        '
        Me.Opt1.BackColor = System.Drawing.SystemColors.Control
        Me.Opt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1.Location = New System.Drawing.Point(8, 8)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt1.Size = New System.Drawing.Size(513, 33)
        Me.Opt1.TabIndex = 0
        Me.Opt1.TabStop = True
        Me.Opt1.Text = "Define Study ID"
        Me.Opt1.UseVisualStyleBackColor = False
        '
        'frmOPTMENU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(516, 282)
        Me.ControlBox = False
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.cmdOkay)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.optExit)
        Me.Controls.Add(Me.opt9)
        Me.Controls.Add(Me.opt8)
        Me.Controls.Add(Me.opt7)
        Me.Controls.Add(Me.opt6)
        Me.Controls.Add(Me.opt5)
        Me.Controls.Add(Me.opt4)
        Me.Controls.Add(Me.opt3)
        Me.Controls.Add(Me.opt2)
        Me.Controls.Add(Me.Opt1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(97, 106)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOPTMENU"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Data Base Manager"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
