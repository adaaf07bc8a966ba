<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPro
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
	Public WithEvents cmmbacktomain As System.Windows.Forms.Button
	Public WithEvents txtzn2 As System.Windows.Forms.TextBox
	Public WithEvents txtzn1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Opt103 As System.Windows.Forms.RadioButton
	Public WithEvents Opt102 As System.Windows.Forms.RadioButton
	Public WithEvents opt10 As System.Windows.Forms.RadioButton
	Public WithEvents opt11 As System.Windows.Forms.RadioButton
	Public WithEvents opt9 As System.Windows.Forms.RadioButton
	Public WithEvents opt8 As System.Windows.Forms.RadioButton
	Public WithEvents opt7 As System.Windows.Forms.RadioButton
	Public WithEvents opt6 As System.Windows.Forms.RadioButton
	Public WithEvents opt5 As System.Windows.Forms.RadioButton
	Public WithEvents opt4 As System.Windows.Forms.RadioButton
	Public WithEvents opt3 As System.Windows.Forms.RadioButton
	Public WithEvents opt2 As System.Windows.Forms.RadioButton
	Public WithEvents opt1 As System.Windows.Forms.RadioButton
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Process As System.Windows.Forms.GroupBox
	Public WithEvents cmmContinue As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPro))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.cmmbacktomain = New System.Windows.Forms.Button
Me.txtzn2 = New System.Windows.Forms.TextBox
Me.txtzn1 = New System.Windows.Forms.TextBox
Me.Command1 = New System.Windows.Forms.Button
Me.Process = New System.Windows.Forms.GroupBox
Me.Opt103 = New System.Windows.Forms.RadioButton
Me.Opt102 = New System.Windows.Forms.RadioButton
Me.opt10 = New System.Windows.Forms.RadioButton
Me.opt11 = New System.Windows.Forms.RadioButton
Me.opt9 = New System.Windows.Forms.RadioButton
Me.opt8 = New System.Windows.Forms.RadioButton
Me.opt7 = New System.Windows.Forms.RadioButton
Me.opt6 = New System.Windows.Forms.RadioButton
Me.opt5 = New System.Windows.Forms.RadioButton
Me.opt4 = New System.Windows.Forms.RadioButton
Me.opt3 = New System.Windows.Forms.RadioButton
Me.opt2 = New System.Windows.Forms.RadioButton
Me.opt1 = New System.Windows.Forms.RadioButton
Me.Label5 = New System.Windows.Forms.Label
Me.cmmContinue = New System.Windows.Forms.Button
Me.Label4 = New System.Windows.Forms.Label
Me.Label3 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.Label1 = New System.Windows.Forms.Label
Me.Process.SuspendLayout()
Me.SuspendLayout()
Me.cmmbacktomain.BackColor = System.Drawing.SystemColors.Control
Me.cmmbacktomain.Cursor = System.Windows.Forms.Cursors.Default
Me.cmmbacktomain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmmbacktomain.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmmbacktomain.Location = New System.Drawing.Point(225, 560)
Me.cmmbacktomain.Name = "cmmbacktomain"
Me.cmmbacktomain.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmmbacktomain.Size = New System.Drawing.Size(105, 33)
Me.cmmbacktomain.TabIndex = 14
Me.cmmbacktomain.Text = "Cancel"
Me.cmmbacktomain.UseVisualStyleBackColor = False
Me.txtzn2.AcceptsReturn = True
Me.txtzn2.BackColor = System.Drawing.SystemColors.Window
Me.txtzn2.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtzn2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtzn2.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtzn2.Location = New System.Drawing.Point(304, 80)
Me.txtzn2.MaxLength = 0
Me.txtzn2.Name = "txtzn2"
Me.txtzn2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtzn2.Size = New System.Drawing.Size(81, 20)
Me.txtzn2.TabIndex = 1
Me.txtzn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.txtzn1.AcceptsReturn = True
Me.txtzn1.BackColor = System.Drawing.SystemColors.Window
Me.txtzn1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtzn1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtzn1.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtzn1.Location = New System.Drawing.Point(304, 32)
Me.txtzn1.MaxLength = 0
Me.txtzn1.Name = "txtzn1"
Me.txtzn1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtzn1.Size = New System.Drawing.Size(81, 20)
Me.txtzn1.TabIndex = 0
Me.txtzn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Command1.BackColor = System.Drawing.SystemColors.Control
Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command1.Location = New System.Drawing.Point(336, 560)
Me.Command1.Name = "Command1"
Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command1.Size = New System.Drawing.Size(105, 33)
Me.Command1.TabIndex = 15
Me.Command1.Text = "Exit"
Me.Command1.UseVisualStyleBackColor = False
Me.Process.BackColor = System.Drawing.SystemColors.Control
Me.Process.Controls.Add(Me.Opt103)
Me.Process.Controls.Add(Me.Opt102)
Me.Process.Controls.Add(Me.opt10)
Me.Process.Controls.Add(Me.opt11)
Me.Process.Controls.Add(Me.opt9)
Me.Process.Controls.Add(Me.opt8)
Me.Process.Controls.Add(Me.opt7)
Me.Process.Controls.Add(Me.opt6)
Me.Process.Controls.Add(Me.opt5)
Me.Process.Controls.Add(Me.opt4)
Me.Process.Controls.Add(Me.opt3)
Me.Process.Controls.Add(Me.opt2)
Me.Process.Controls.Add(Me.opt1)
Me.Process.Controls.Add(Me.Label5)
Me.Process.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Process.ForeColor = System.Drawing.SystemColors.ControlText
Me.Process.Location = New System.Drawing.Point(16, 128)
Me.Process.Name = "Process"
Me.Process.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Process.Size = New System.Drawing.Size(428, 405)
Me.Process.TabIndex = 16
Me.Process.TabStop = False
Me.Process.Text = "Stream Routing Processes:"
Me.Opt103.BackColor = System.Drawing.SystemColors.Control
Me.Opt103.Cursor = System.Windows.Forms.Cursors.Default
Me.Opt103.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Opt103.ForeColor = System.Drawing.SystemColors.ControlText
Me.Opt103.Location = New System.Drawing.Point(32, 344)
Me.Opt103.Name = "Opt103"
Me.Opt103.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Opt103.Size = New System.Drawing.Size(305, 17)
Me.Opt103.TabIndex = 23
Me.Opt103.TabStop = True
Me.Opt103.Text = "WRITE Stream Hydrograph to a File in Computer Memory"
Me.Opt103.UseVisualStyleBackColor = False
Me.Opt102.BackColor = System.Drawing.SystemColors.Control
Me.Opt102.Cursor = System.Windows.Forms.Cursors.Default
Me.Opt102.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Opt102.ForeColor = System.Drawing.SystemColors.ControlText
Me.Opt102.Location = New System.Drawing.Point(32, 318)
Me.Opt102.Name = "Opt102"
Me.Opt102.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Opt102.Size = New System.Drawing.Size(390, 20)
Me.Opt102.TabIndex = 22
Me.Opt102.TabStop = True
Me.Opt102.Text = "ADD Runoff Hydrograph (from a File) to a Stream Data Bank"
Me.Opt102.UseVisualStyleBackColor = False
Me.opt10.BackColor = System.Drawing.SystemColors.Control
Me.opt10.Cursor = System.Windows.Forms.Cursors.Default
Me.opt10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt10.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt10.Location = New System.Drawing.Point(32, 292)
Me.opt10.Name = "opt10"
Me.opt10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt10.Size = New System.Drawing.Size(390, 20)
Me.opt10.TabIndex = 11
Me.opt10.TabStop = True
Me.opt10.Text = "User ENTERS Hydrograph Values into a Stream Data Bank"
Me.opt10.UseVisualStyleBackColor = False
Me.opt11.BackColor = System.Drawing.SystemColors.Control
Me.opt11.Cursor = System.Windows.Forms.Cursors.Default
Me.opt11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt11.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt11.Location = New System.Drawing.Point(17, 370)
Me.opt11.Name = "opt11"
Me.opt11.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt11.Size = New System.Drawing.Size(300, 17)
Me.opt11.TabIndex = 12
Me.opt11.TabStop = True
Me.opt11.Text = "View (plot stream hydrograph and volumes)"
Me.opt11.UseVisualStyleBackColor = False
Me.opt9.BackColor = System.Drawing.SystemColors.Control
Me.opt9.Cursor = System.Windows.Forms.Cursors.Default
Me.opt9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt9.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt9.Location = New System.Drawing.Point(17, 240)
Me.opt9.Name = "opt9"
Me.opt9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt9.Size = New System.Drawing.Size(300, 17)
Me.opt9.TabIndex = 10
Me.opt9.TabStop = True
Me.opt9.Text = "ADVANCE stream hydrograph in time"
Me.opt9.UseVisualStyleBackColor = False
Me.opt8.BackColor = System.Drawing.SystemColors.Control
Me.opt8.Cursor = System.Windows.Forms.Cursors.Default
Me.opt8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt8.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt8.Location = New System.Drawing.Point(17, 214)
Me.opt8.Name = "opt8"
Me.opt8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt8.Size = New System.Drawing.Size(300, 17)
Me.opt8.TabIndex = 9
Me.opt8.TabStop = True
Me.opt8.Text = "TRANSFER portion of a stream to another stream"
Me.opt8.UseVisualStyleBackColor = False
Me.opt7.BackColor = System.Drawing.SystemColors.Control
Me.opt7.Cursor = System.Windows.Forms.Cursors.Default
Me.opt7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt7.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt7.Location = New System.Drawing.Point(16, 188)
Me.opt7.Name = "opt7"
Me.opt7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt7.Size = New System.Drawing.Size(300, 17)
Me.opt7.TabIndex = 8
Me.opt7.TabStop = True
Me.opt7.Text = "ADD contents of a stream to another stream"
Me.opt7.UseVisualStyleBackColor = False
Me.opt6.BackColor = System.Drawing.SystemColors.Control
Me.opt6.Cursor = System.Windows.Forms.Cursors.Default
Me.opt6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt6.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt6.Location = New System.Drawing.Point(17, 162)
Me.opt6.Name = "opt6"
Me.opt6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt6.Size = New System.Drawing.Size(300, 17)
Me.opt6.TabIndex = 7
Me.opt6.TabStop = True
Me.opt6.Text = "Set a stream to ZERO for reuse"
Me.opt6.UseVisualStyleBackColor = False
Me.opt5.BackColor = System.Drawing.SystemColors.Control
Me.opt5.Cursor = System.Windows.Forms.Cursors.Default
Me.opt5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt5.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt5.Location = New System.Drawing.Point(17, 136)
Me.opt5.Name = "opt5"
Me.opt5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt5.Size = New System.Drawing.Size(367, 17)
Me.opt5.TabIndex = 6
Me.opt5.TabStop = True
Me.opt5.Text = "OPEN CHANNEL FLOW routing (Translation;Convex;Muskingum)"
Me.opt5.UseVisualStyleBackColor = False
Me.opt4.BackColor = System.Drawing.SystemColors.Control
Me.opt4.Cursor = System.Windows.Forms.Cursors.Default
Me.opt4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt4.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt4.Location = New System.Drawing.Point(17, 110)
Me.opt4.Name = "opt4"
Me.opt4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt4.Size = New System.Drawing.Size(300, 17)
Me.opt4.TabIndex = 5
Me.opt4.TabStop = True
Me.opt4.Text = "PIPE routing (flows stored in excess of pipe capacity)"
Me.opt4.UseVisualStyleBackColor = False
Me.opt3.BackColor = System.Drawing.SystemColors.Control
Me.opt3.Cursor = System.Windows.Forms.Cursors.Default
Me.opt3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt3.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt3.Location = New System.Drawing.Point(17, 84)
Me.opt3.Name = "opt3"
Me.opt3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt3.Size = New System.Drawing.Size(405, 20)
Me.opt3.TabIndex = 4
Me.opt3.TabStop = True
Me.opt3.Text = "FLOWTHROUGH basin routing (modified pulse; Finite Difference Method)"
Me.opt3.UseVisualStyleBackColor = False
Me.opt2.BackColor = System.Drawing.SystemColors.Control
Me.opt2.Cursor = System.Windows.Forms.Cursors.Default
Me.opt2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt2.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt2.Location = New System.Drawing.Point(17, 58)
Me.opt2.Name = "opt2"
Me.opt2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt2.Size = New System.Drawing.Size(300, 17)
Me.opt2.TabIndex = 3
Me.opt2.TabStop = True
Me.opt2.Text = "FLOWBY basin routing (hydrograph separation)"
Me.opt2.UseVisualStyleBackColor = False
Me.opt1.BackColor = System.Drawing.SystemColors.Control
Me.opt1.Cursor = System.Windows.Forms.Cursors.Default
Me.opt1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt1.ForeColor = System.Drawing.SystemColors.ControlText
Me.opt1.Location = New System.Drawing.Point(17, 32)
Me.opt1.Name = "opt1"
Me.opt1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt1.Size = New System.Drawing.Size(300, 17)
Me.opt1.TabIndex = 2
Me.opt1.TabStop = True
Me.opt1.Text = "Subarea runoff HYDROGRAPH development"
Me.opt1.UseVisualStyleBackColor = False
Me.Label5.BackColor = System.Drawing.SystemColors.Control
Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.Location = New System.Drawing.Point(17, 266)
Me.Label5.Name = "Label5"
Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label5.Size = New System.Drawing.Size(257, 17)
Me.Label5.TabIndex = 21
Me.Label5.Text = "Runoff Hydrograph MEMORY Functions:"
Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmmContinue.Location = New System.Drawing.Point(114, 560)
Me.cmmContinue.Name = "cmmContinue"
Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
Me.cmmContinue.TabIndex = 13
Me.cmmContinue.Text = "OK"
Me.cmmContinue.UseVisualStyleBackColor = False
Me.Label4.BackColor = System.Drawing.SystemColors.Control
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.ForeColor = System.Drawing.Color.Blue
Me.Label4.Location = New System.Drawing.Point(8, 88)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(272, 12)
Me.Label4.TabIndex = 20
Me.Label4.Text = ":ALLOWABLE VALUES ARE [0.00] TO [9999.99]"
Me.Label3.BackColor = System.Drawing.SystemColors.Control
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Location = New System.Drawing.Point(8, 72)
Me.Label3.Name = "Label3"
Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label3.Size = New System.Drawing.Size(145, 17)
Me.Label3.TabIndex = 19
Me.Label3.Text = "Downstream Node Number"
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label2.ForeColor = System.Drawing.Color.Blue
Me.Label2.Location = New System.Drawing.Point(8, 48)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(272, 24)
Me.Label2.TabIndex = 18
Me.Label2.Text = ":ALLOWABLE VALUES ARE [0.00] TO [9999.99]"
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(8, 32)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(153, 17)
Me.Label1.TabIndex = 17
Me.Label1.Text = "Upstream Node Number"
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(456, 614)
Me.Controls.Add(Me.cmmbacktomain)
Me.Controls.Add(Me.txtzn2)
Me.Controls.Add(Me.txtzn1)
Me.Controls.Add(Me.Command1)
Me.Controls.Add(Me.Process)
Me.Controls.Add(Me.cmmContinue)
Me.Controls.Add(Me.Label4)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.Name = "FrmPro"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Stream Routing Process"
Me.Process.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()
End Sub
#End Region 
End Class
