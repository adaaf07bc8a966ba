<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTopo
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
	Public WithEvents _cmdLevel_10 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_9 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_8 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_7 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_6 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_5 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_4 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_3 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_2 As System.Windows.Forms.Button
	Public WithEvents _cmdLevel_1 As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdLevel As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTopo))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._cmdLevel_10 = New System.Windows.Forms.Button()
		Me._cmdLevel_9 = New System.Windows.Forms.Button()
		Me._cmdLevel_8 = New System.Windows.Forms.Button()
		Me._cmdLevel_7 = New System.Windows.Forms.Button()
		Me._cmdLevel_6 = New System.Windows.Forms.Button()
		Me._cmdLevel_5 = New System.Windows.Forms.Button()
		Me._cmdLevel_4 = New System.Windows.Forms.Button()
		Me._cmdLevel_3 = New System.Windows.Forms.Button()
		Me._cmdLevel_2 = New System.Windows.Forms.Button()
		Me._cmdLevel_1 = New System.Windows.Forms.Button()
		Me.cmdLevel = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		CType(Me.cmdLevel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Text = "SIMS Button 22 Topology"
		Me.ClientSize = New System.Drawing.Size(232, 249)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.ControlBox = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmTopo"
		Me.Frame1.Size = New System.Drawing.Size(225, 233)
		Me.Frame1.Location = New System.Drawing.Point(0, 0)
		Me.Frame1.TabIndex = 0
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Enabled = True
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Visible = True
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.Name = "Frame1"
		Me._cmdLevel_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_10.Text = "Level"
		Me._cmdLevel_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_10.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_10.Location = New System.Drawing.Point(120, 184)
		Me._cmdLevel_10.TabIndex = 10
		Me._cmdLevel_10.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_10.CausesValidation = True
		Me._cmdLevel_10.Enabled = True
		Me._cmdLevel_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_10.TabStop = True
		Me._cmdLevel_10.Name = "_cmdLevel_10"
		Me._cmdLevel_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_9.Text = "Level"
		Me._cmdLevel_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_9.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_9.Location = New System.Drawing.Point(120, 144)
		Me._cmdLevel_9.TabIndex = 9
		Me._cmdLevel_9.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_9.CausesValidation = True
		Me._cmdLevel_9.Enabled = True
		Me._cmdLevel_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_9.TabStop = True
		Me._cmdLevel_9.Name = "_cmdLevel_9"
		Me._cmdLevel_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_8.Text = "Level"
		Me._cmdLevel_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_8.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_8.Location = New System.Drawing.Point(120, 104)
		Me._cmdLevel_8.TabIndex = 8
		Me._cmdLevel_8.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_8.CausesValidation = True
		Me._cmdLevel_8.Enabled = True
		Me._cmdLevel_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_8.TabStop = True
		Me._cmdLevel_8.Name = "_cmdLevel_8"
		Me._cmdLevel_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_7.Text = "Level"
		Me._cmdLevel_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_7.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_7.Location = New System.Drawing.Point(120, 64)
		Me._cmdLevel_7.TabIndex = 7
		Me._cmdLevel_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_7.CausesValidation = True
		Me._cmdLevel_7.Enabled = True
		Me._cmdLevel_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_7.TabStop = True
		Me._cmdLevel_7.Name = "_cmdLevel_7"
		Me._cmdLevel_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_6.Text = "Level"
		Me._cmdLevel_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_6.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_6.Location = New System.Drawing.Point(120, 24)
		Me._cmdLevel_6.TabIndex = 6
		Me._cmdLevel_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_6.CausesValidation = True
		Me._cmdLevel_6.Enabled = True
		Me._cmdLevel_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_6.TabStop = True
		Me._cmdLevel_6.Name = "_cmdLevel_6"
		Me._cmdLevel_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_5.Text = "Level"
		Me._cmdLevel_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_5.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_5.Location = New System.Drawing.Point(8, 184)
		Me._cmdLevel_5.TabIndex = 5
		Me._cmdLevel_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_5.CausesValidation = True
		Me._cmdLevel_5.Enabled = True
		Me._cmdLevel_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_5.TabStop = True
		Me._cmdLevel_5.Name = "_cmdLevel_5"
		Me._cmdLevel_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_4.Text = "Level"
		Me._cmdLevel_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_4.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_4.Location = New System.Drawing.Point(8, 144)
		Me._cmdLevel_4.TabIndex = 4
		Me._cmdLevel_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_4.CausesValidation = True
		Me._cmdLevel_4.Enabled = True
		Me._cmdLevel_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_4.TabStop = True
		Me._cmdLevel_4.Name = "_cmdLevel_4"
		Me._cmdLevel_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_3.Text = "Level"
		Me._cmdLevel_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_3.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_3.Location = New System.Drawing.Point(8, 104)
		Me._cmdLevel_3.TabIndex = 3
		Me._cmdLevel_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_3.CausesValidation = True
		Me._cmdLevel_3.Enabled = True
		Me._cmdLevel_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_3.TabStop = True
		Me._cmdLevel_3.Name = "_cmdLevel_3"
		Me._cmdLevel_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_2.Text = "Level"
		Me._cmdLevel_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_2.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_2.Location = New System.Drawing.Point(8, 64)
		Me._cmdLevel_2.TabIndex = 2
		Me._cmdLevel_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_2.CausesValidation = True
		Me._cmdLevel_2.Enabled = True
		Me._cmdLevel_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_2.TabStop = True
		Me._cmdLevel_2.Name = "_cmdLevel_2"
		Me._cmdLevel_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._cmdLevel_1.Text = "Level"
		Me._cmdLevel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._cmdLevel_1.Size = New System.Drawing.Size(97, 33)
		Me._cmdLevel_1.Location = New System.Drawing.Point(8, 24)
		Me._cmdLevel_1.TabIndex = 1
		Me._cmdLevel_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdLevel_1.CausesValidation = True
		Me._cmdLevel_1.Enabled = True
		Me._cmdLevel_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdLevel_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdLevel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdLevel_1.TabStop = True
		Me._cmdLevel_1.Name = "_cmdLevel_1"
		Me.Controls.Add(Frame1)
		Me.Frame1.Controls.Add(_cmdLevel_10)
		Me.Frame1.Controls.Add(_cmdLevel_9)
		Me.Frame1.Controls.Add(_cmdLevel_8)
		Me.Frame1.Controls.Add(_cmdLevel_7)
		Me.Frame1.Controls.Add(_cmdLevel_6)
		Me.Frame1.Controls.Add(_cmdLevel_5)
		Me.Frame1.Controls.Add(_cmdLevel_4)
		Me.Frame1.Controls.Add(_cmdLevel_3)
		Me.Frame1.Controls.Add(_cmdLevel_2)
		Me.Frame1.Controls.Add(_cmdLevel_1)
		Me.cmdLevel.SetIndex(_cmdLevel_10, CType(10, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_9, CType(9, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_8, CType(8, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_7, CType(7, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_6, CType(6, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_5, CType(5, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_4, CType(4, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_3, CType(3, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_2, CType(2, Short))
		Me.cmdLevel.SetIndex(_cmdLevel_1, CType(1, Short))
		CType(Me.cmdLevel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
