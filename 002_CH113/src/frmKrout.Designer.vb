<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKrout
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
	Public WithEvents cmmkroute1 As System.Windows.Forms.Button
	Public WithEvents optkroute4 As System.Windows.Forms.RadioButton
	Public WithEvents optkroute3 As System.Windows.Forms.RadioButton
	Public WithEvents optkroute2 As System.Windows.Forms.RadioButton
	Public WithEvents optKroute1 As System.Windows.Forms.RadioButton
	Public WithEvents fraKroute As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKrout))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmmkroute1 = New System.Windows.Forms.Button
		Me.fraKroute = New System.Windows.Forms.GroupBox
		Me.optkroute4 = New System.Windows.Forms.RadioButton
		Me.optkroute3 = New System.Windows.Forms.RadioButton
		Me.optkroute2 = New System.Windows.Forms.RadioButton
		Me.optKroute1 = New System.Windows.Forms.RadioButton
		Me.fraKroute.SuspendLayout()
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Hydrograph Routing Model Options"
		Me.ClientSize = New System.Drawing.Size(388, 257)
		Me.Location = New System.Drawing.Point(327, 311)
		Me.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmKrout"
		Me.cmmkroute1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmmkroute1.Text = "Next"
		Me.cmmkroute1.Font = New System.Drawing.Font("Arial", CType(8.25!, Single), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmkroute1.Size = New System.Drawing.Size(105, 33)
		Me.cmmkroute1.Location = New System.Drawing.Point(136, 208)
		Me.cmmkroute1.TabIndex = 5
		Me.cmmkroute1.BackColor = System.Drawing.SystemColors.Control
		Me.cmmkroute1.CausesValidation = True
		Me.cmmkroute1.Enabled = True
		Me.cmmkroute1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmkroute1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmkroute1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmkroute1.TabStop = True
		Me.cmmkroute1.Name = "cmmkroute1"
		Me.fraKroute.Text = "Hydrograph Routing Model Options"
		Me.fraKroute.Size = New System.Drawing.Size(313, 161)
		Me.fraKroute.Location = New System.Drawing.Point(40, 24)
		Me.fraKroute.TabIndex = 0
		Me.fraKroute.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraKroute.BackColor = System.Drawing.SystemColors.Control
		Me.fraKroute.Enabled = True
		Me.fraKroute.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraKroute.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraKroute.Visible = True
		Me.fraKroute.Padding = New System.Windows.Forms.Padding(0)
		Me.fraKroute.Name = "fraKroute"
		Me.optkroute4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute4.Text = "Pipe Flow Model"
		Me.optkroute4.Size = New System.Drawing.Size(225, 17)
		Me.optkroute4.Location = New System.Drawing.Point(16, 131)
		Me.optkroute4.TabIndex = 4
		Me.optkroute4.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optkroute4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute4.BackColor = System.Drawing.SystemColors.Control
		Me.optkroute4.CausesValidation = True
		Me.optkroute4.Enabled = True
		Me.optkroute4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optkroute4.Cursor = System.Windows.Forms.Cursors.Default
		Me.optkroute4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optkroute4.Appearance = System.Windows.Forms.Appearance.Normal
		Me.optkroute4.TabStop = True
		Me.optkroute4.Checked = False
		Me.optkroute4.Visible = True
		Me.optkroute4.Name = "optkroute4"
		Me.optkroute3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute3.Text = "Flow-Through Detention Basin Model"
		Me.optkroute3.Size = New System.Drawing.Size(257, 17)
		Me.optkroute3.Location = New System.Drawing.Point(16, 99)
		Me.optkroute3.TabIndex = 3
		Me.optkroute3.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optkroute3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute3.BackColor = System.Drawing.SystemColors.Control
		Me.optkroute3.CausesValidation = True
		Me.optkroute3.Enabled = True
		Me.optkroute3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optkroute3.Cursor = System.Windows.Forms.Cursors.Default
		Me.optkroute3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optkroute3.Appearance = System.Windows.Forms.Appearance.Normal
		Me.optkroute3.TabStop = True
		Me.optkroute3.Checked = False
		Me.optkroute3.Visible = True
		Me.optkroute3.Name = "optkroute3"
		Me.optkroute2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute2.Text = "Flow-By Basin Model"
		Me.optkroute2.Size = New System.Drawing.Size(281, 17)
		Me.optkroute2.Location = New System.Drawing.Point(16, 67)
		Me.optkroute2.TabIndex = 2
		Me.optkroute2.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optkroute2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optkroute2.BackColor = System.Drawing.SystemColors.Control
		Me.optkroute2.CausesValidation = True
		Me.optkroute2.Enabled = True
		Me.optkroute2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optkroute2.Cursor = System.Windows.Forms.Cursors.Default
		Me.optkroute2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optkroute2.Appearance = System.Windows.Forms.Appearance.Normal
		Me.optkroute2.TabStop = True
		Me.optkroute2.Checked = False
		Me.optkroute2.Visible = True
		Me.optkroute2.Name = "optkroute2"
		Me.optKroute1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optKroute1.Text = "Go To Main Menu (NO Routing)"
		Me.optKroute1.Size = New System.Drawing.Size(281, 17)
		Me.optKroute1.Location = New System.Drawing.Point(16, 35)
		Me.optKroute1.TabIndex = 1
		Me.optKroute1.Font = New System.Drawing.Font("Arial", CType(8, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optKroute1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.optKroute1.BackColor = System.Drawing.SystemColors.Control
		Me.optKroute1.CausesValidation = True
		Me.optKroute1.Enabled = True
		Me.optKroute1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optKroute1.Cursor = System.Windows.Forms.Cursors.Default
		Me.optKroute1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optKroute1.Appearance = System.Windows.Forms.Appearance.Normal
		Me.optKroute1.TabStop = True
		Me.optKroute1.Checked = False
		Me.optKroute1.Visible = True
		Me.optKroute1.Name = "optKroute1"
		Me.Controls.Add(cmmkroute1)
		Me.Controls.Add(fraKroute)
		Me.fraKroute.Controls.Add(optkroute4)
		Me.fraKroute.Controls.Add(optkroute3)
		Me.fraKroute.Controls.Add(optkroute2)
		Me.fraKroute.Controls.Add(optKroute1)
		Me.fraKroute.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
