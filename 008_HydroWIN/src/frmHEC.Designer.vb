<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHEC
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
	Public WithEvents cmdDWOPER As System.Windows.Forms.Button
	Public WithEvents cmdDAMBRK As System.Windows.Forms.Button
	Public WithEvents cmdHECDSS As System.Windows.Forms.Button
	Public WithEvents cmd1HP As System.Windows.Forms.Button
	Public WithEvents cmdLAPRE1 As System.Windows.Forms.Button
	Public WithEvents cmdHEC6 As System.Windows.Forms.Button
	Public WithEvents cmdHEC5 As System.Windows.Forms.Button
	Public WithEvents cmdHEC4 As System.Windows.Forms.Button
	Public WithEvents cmdHEC3 As System.Windows.Forms.Button
	Public WithEvents cmdHEC2 As System.Windows.Forms.Button
	Public WithEvents cmdDONE As System.Windows.Forms.Button
	Public WithEvents cmdHEC1 As System.Windows.Forms.Button
	Public WithEvents lblName As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHEC))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdDWOPER = New System.Windows.Forms.Button
		Me.cmdDAMBRK = New System.Windows.Forms.Button
		Me.cmdHECDSS = New System.Windows.Forms.Button
		Me.cmd1HP = New System.Windows.Forms.Button
		Me.cmdLAPRE1 = New System.Windows.Forms.Button
		Me.cmdHEC6 = New System.Windows.Forms.Button
		Me.cmdHEC5 = New System.Windows.Forms.Button
		Me.cmdHEC4 = New System.Windows.Forms.Button
		Me.cmdHEC3 = New System.Windows.Forms.Button
		Me.cmdHEC2 = New System.Windows.Forms.Button
		Me.cmdDONE = New System.Windows.Forms.Button
		Me.cmdHEC1 = New System.Windows.Forms.Button
		Me.lblName = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'cmdDWOPER
		'
		Me.cmdDWOPER.BackColor = System.Drawing.SystemColors.Window
		Me.cmdDWOPER.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDWOPER.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDWOPER.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDWOPER.Location = New System.Drawing.Point(400, 16)
		Me.cmdDWOPER.Name = "cmdDWOPER"
		Me.cmdDWOPER.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDWOPER.Size = New System.Drawing.Size(41, 41)
		Me.cmdDWOPER.TabIndex = 12
		Me.cmdDWOPER.UseVisualStyleBackColor = False
		'
		'cmdDAMBRK
		'
		Me.cmdDAMBRK.BackColor = System.Drawing.SystemColors.Window
		Me.cmdDAMBRK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDAMBRK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDAMBRK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDAMBRK.Location = New System.Drawing.Point(360, 16)
		Me.cmdDAMBRK.Name = "cmdDAMBRK"
		Me.cmdDAMBRK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDAMBRK.Size = New System.Drawing.Size(41, 41)
		Me.cmdDAMBRK.TabIndex = 11
		Me.cmdDAMBRK.UseVisualStyleBackColor = False
		'
		'cmdHECDSS
		'
		Me.cmdHECDSS.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHECDSS.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHECDSS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHECDSS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHECDSS.Location = New System.Drawing.Point(320, 16)
		Me.cmdHECDSS.Name = "cmdHECDSS"
		Me.cmdHECDSS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHECDSS.Size = New System.Drawing.Size(41, 41)
		Me.cmdHECDSS.TabIndex = 10
		Me.cmdHECDSS.UseVisualStyleBackColor = False
		'
		'cmd1HP
		'
		Me.cmd1HP.BackColor = System.Drawing.SystemColors.Window
		Me.cmd1HP.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd1HP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd1HP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd1HP.Location = New System.Drawing.Point(280, 16)
		Me.cmd1HP.Name = "cmd1HP"
		Me.cmd1HP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd1HP.Size = New System.Drawing.Size(41, 41)
		Me.cmd1HP.TabIndex = 9
		Me.cmd1HP.UseVisualStyleBackColor = False
		'
		'cmdLAPRE1
		'
		Me.cmdLAPRE1.BackColor = System.Drawing.SystemColors.Window
		Me.cmdLAPRE1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLAPRE1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdLAPRE1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLAPRE1.Location = New System.Drawing.Point(240, 16)
		Me.cmdLAPRE1.Name = "cmdLAPRE1"
		Me.cmdLAPRE1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLAPRE1.Size = New System.Drawing.Size(41, 41)
		Me.cmdLAPRE1.TabIndex = 8
		Me.cmdLAPRE1.UseVisualStyleBackColor = False
		'
		'cmdHEC6
		'
		Me.cmdHEC6.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC6.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC6.Location = New System.Drawing.Point(200, 16)
		Me.cmdHEC6.Name = "cmdHEC6"
		Me.cmdHEC6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC6.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC6.TabIndex = 7
		Me.cmdHEC6.UseVisualStyleBackColor = False
		'
		'cmdHEC5
		'
		Me.cmdHEC5.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC5.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC5.Location = New System.Drawing.Point(160, 16)
		Me.cmdHEC5.Name = "cmdHEC5"
		Me.cmdHEC5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC5.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC5.TabIndex = 6
		Me.cmdHEC5.UseVisualStyleBackColor = False
		'
		'cmdHEC4
		'
		Me.cmdHEC4.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC4.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC4.Location = New System.Drawing.Point(120, 16)
		Me.cmdHEC4.Name = "cmdHEC4"
		Me.cmdHEC4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC4.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC4.TabIndex = 5
		Me.cmdHEC4.UseVisualStyleBackColor = False
		'
		'cmdHEC3
		'
		Me.cmdHEC3.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC3.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC3.Location = New System.Drawing.Point(80, 16)
		Me.cmdHEC3.Name = "cmdHEC3"
		Me.cmdHEC3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC3.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC3.TabIndex = 4
		Me.cmdHEC3.UseVisualStyleBackColor = False
		'
		'cmdHEC2
		'
		Me.cmdHEC2.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC2.Location = New System.Drawing.Point(40, 16)
		Me.cmdHEC2.Name = "cmdHEC2"
		Me.cmdHEC2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC2.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC2.TabIndex = 1
		Me.cmdHEC2.UseVisualStyleBackColor = False
		'
		'cmdDONE
		'
		Me.cmdDONE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDONE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDONE.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdDONE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDONE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDONE.Location = New System.Drawing.Point(440, 16)
		Me.cmdDONE.Name = "cmdDONE"
		Me.cmdDONE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDONE.Size = New System.Drawing.Size(41, 41)
		Me.cmdDONE.TabIndex = 2
		Me.cmdDONE.Text = "Done"
		Me.cmdDONE.UseVisualStyleBackColor = False
		'
		'cmdHEC1
		'
		Me.cmdHEC1.BackColor = System.Drawing.SystemColors.Window
		Me.cmdHEC1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHEC1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHEC1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHEC1.Location = New System.Drawing.Point(0, 16)
		Me.cmdHEC1.Name = "cmdHEC1"
		Me.cmdHEC1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHEC1.Size = New System.Drawing.Size(41, 41)
		Me.cmdHEC1.TabIndex = 3
		Me.cmdHEC1.UseVisualStyleBackColor = False
		'
		'lblName
		'
		Me.lblName.BackColor = System.Drawing.Color.White
		Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblName.Location = New System.Drawing.Point(4, 0)
		Me.lblName.Name = "lblName"
		Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblName.Size = New System.Drawing.Size(477, 17)
		Me.lblName.TabIndex = 0
		Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmHEC
		'
		Me.AcceptButton = Me.cmdDONE
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.CancelButton = Me.cmdDONE
		Me.ClientSize = New System.Drawing.Size(495, 72)
		Me.Controls.Add(Me.cmdDWOPER)
		Me.Controls.Add(Me.cmdDAMBRK)
		Me.Controls.Add(Me.cmdHECDSS)
		Me.Controls.Add(Me.cmd1HP)
		Me.Controls.Add(Me.cmdLAPRE1)
		Me.Controls.Add(Me.cmdHEC6)
		Me.Controls.Add(Me.cmdHEC5)
		Me.Controls.Add(Me.cmdHEC4)
		Me.Controls.Add(Me.cmdHEC3)
		Me.Controls.Add(Me.cmdHEC2)
		Me.Controls.Add(Me.cmdDONE)
		Me.Controls.Add(Me.cmdHEC1)
		Me.Controls.Add(Me.lblName)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(57, 187)
		Me.Name = "frmHEC"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "HEC Series"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
