<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmchange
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
	Public WithEvents txtzn2 As System.Windows.Forms.TextBox
	Public WithEvents txtzn1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmchange))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtzn2 = New System.Windows.Forms.TextBox
		Me.txtzn1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.cmmContinue = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'txtzn2
		'
		Me.txtzn2.AcceptsReturn = True
		Me.txtzn2.BackColor = System.Drawing.SystemColors.Window
		Me.txtzn2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzn2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtzn2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzn2.Location = New System.Drawing.Point(304, 80)
		Me.txtzn2.MaxLength = 0
		Me.txtzn2.Name = "txtzn2"
		Me.txtzn2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzn2.Size = New System.Drawing.Size(81, 20)
		Me.txtzn2.TabIndex = 1
		Me.txtzn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtzn1
		'
		Me.txtzn1.AcceptsReturn = True
		Me.txtzn1.BackColor = System.Drawing.SystemColors.Window
		Me.txtzn1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzn1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtzn1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzn1.Location = New System.Drawing.Point(304, 40)
		Me.txtzn1.MaxLength = 0
		Me.txtzn1.Name = "txtzn1"
		Me.txtzn1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzn1.Size = New System.Drawing.Size(81, 20)
		Me.txtzn1.TabIndex = 0
		Me.txtzn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(280, 136)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 3
		Me.Command1.Text = "Exit"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'cmmContinue
		'
		Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
		Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmContinue.Location = New System.Drawing.Point(169, 136)
		Me.cmmContinue.Name = "cmmContinue"
		Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
		Me.cmmContinue.TabIndex = 2
		Me.cmmContinue.Text = "OK"
		Me.cmmContinue.UseVisualStyleBackColor = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Blue
		Me.Label4.Location = New System.Drawing.Point(8, 88)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(290, 12)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = ":ALLOWABLE VALUES ARE [.00] TO [9999.99]"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 72)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(145, 17)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "Upstream Node Number"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(8, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(290, 12)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = ":ALLOWABLE VALUES ARE [.00] TO [9999.99]"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(153, 17)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Downstream Node Number"
		'
		'Frmchange
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(455, 204)
		Me.Controls.Add(Me.txtzn2)
		Me.Controls.Add(Me.txtzn1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.cmmContinue)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Name = "Frmchange"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Edit Nodal Data "
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
