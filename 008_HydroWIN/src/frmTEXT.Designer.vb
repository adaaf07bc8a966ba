<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTEXT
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
	Public WithEvents cmdEOF As System.Windows.Forms.Button
    Public WithEvents cmdBOF As System.Windows.Forms.Button
    Public WithEvents cmdDOWN As System.Windows.Forms.Button
    Public WithEvents cmdUP As System.Windows.Forms.Button
    Public WithEvents picTextForm2 As System.Windows.Forms.Panel
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents picTextForm As System.Windows.Forms.Panel
    Public WithEvents txtFILE As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTEXT))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.picTextForm2 = New System.Windows.Forms.Panel
        Me.cmdEOF = New System.Windows.Forms.Button
        Me.cmdBOF = New System.Windows.Forms.Button
        Me.cmdDOWN = New System.Windows.Forms.Button
        Me.cmdUP = New System.Windows.Forms.Button
        Me.picTextForm = New System.Windows.Forms.Panel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtFILE = New System.Windows.Forms.TextBox
        Me.picTextForm2.SuspendLayout()
        Me.picTextForm.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "NWM Information File"
        Me.ClientSize = New System.Drawing.Size(630, 377)
        Me.Location = New System.Drawing.Point(5, 53)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("frmTEXT.Icon"), System.Drawing.Icon)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        Me.Name = "frmTEXT"
        Me.picTextForm2.BackColor = System.Drawing.Color.White
        Me.picTextForm2.Size = New System.Drawing.Size(241, 49)
        Me.picTextForm2.Location = New System.Drawing.Point(352, 320)
        Me.picTextForm2.TabIndex = 4
        Me.picTextForm2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picTextForm2.Dock = System.Windows.Forms.DockStyle.None
        Me.picTextForm2.CausesValidation = True
        Me.picTextForm2.Enabled = True
        Me.picTextForm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picTextForm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picTextForm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picTextForm2.TabStop = True
        Me.picTextForm2.Visible = True
        Me.picTextForm2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picTextForm2.Name = "picTextForm2"
        Me.cmdEOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdEOF.Text = "- 5"
        Me.cmdEOF.Size = New System.Drawing.Size(41, 33)
        Me.cmdEOF.Location = New System.Drawing.Point(192, 8)
        Me.cmdEOF.TabIndex = 8
        Me.cmdEOF.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEOF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEOF.CausesValidation = True
        Me.cmdEOF.Enabled = True
        Me.cmdEOF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEOF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEOF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEOF.TabStop = True
        Me.cmdEOF.Name = "cmdEOF"
        Me.cmdBOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdBOF.Text = "+ 5"
        Me.cmdBOF.Size = New System.Drawing.Size(41, 33)
        Me.cmdBOF.Location = New System.Drawing.Point(8, 8)
        Me.cmdBOF.TabIndex = 7
        Me.cmdBOF.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBOF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBOF.CausesValidation = True
        Me.cmdBOF.Enabled = True
        Me.cmdBOF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBOF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBOF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBOF.TabStop = True
        Me.cmdBOF.Name = "cmdBOF"
        Me.cmdDOWN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDOWN.Text = "Down"
        Me.cmdDOWN.Size = New System.Drawing.Size(57, 33)
        Me.cmdDOWN.Location = New System.Drawing.Point(120, 8)
        Me.cmdDOWN.TabIndex = 6
        Me.cmdDOWN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDOWN.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDOWN.CausesValidation = True
        Me.cmdDOWN.Enabled = True
        Me.cmdDOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDOWN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDOWN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDOWN.TabStop = True
        Me.cmdDOWN.Name = "cmdDOWN"
        Me.cmdUP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdUP.Text = "Up"
        Me.cmdUP.Size = New System.Drawing.Size(57, 33)
        Me.cmdUP.Location = New System.Drawing.Point(64, 8)
        Me.cmdUP.TabIndex = 5
        Me.cmdUP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUP.CausesValidation = True
        Me.cmdUP.Enabled = True
        Me.cmdUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUP.TabStop = True
        Me.cmdUP.Name = "cmdUP"
        Me.picTextForm.BackColor = System.Drawing.Color.White
        Me.picTextForm.Size = New System.Drawing.Size(249, 49)
        Me.picTextForm.Location = New System.Drawing.Point(72, 320)
        Me.picTextForm.TabIndex = 1
        Me.picTextForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picTextForm.Dock = System.Windows.Forms.DockStyle.None
        Me.picTextForm.CausesValidation = True
        Me.picTextForm.Enabled = True
        Me.picTextForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picTextForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.picTextForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picTextForm.TabStop = True
        Me.picTextForm.Visible = True
        Me.picTextForm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picTextForm.Name = "picTextForm"
        Me.cmdPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.Size = New System.Drawing.Size(113, 33)
        Me.cmdPrint.Location = New System.Drawing.Point(120, 8)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.CausesValidation = True
        Me.cmdPrint.Enabled = True
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.TabStop = True
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "Home"
        Me.cmdOK.Size = New System.Drawing.Size(105, 33)
        Me.cmdOK.Location = New System.Drawing.Point(8, 8)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.txtFILE.AutoSize = False
        Me.txtFILE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFILE.Size = New System.Drawing.Size(409, 305)
        Me.txtFILE.Location = New System.Drawing.Point(8, 8)
        Me.txtFILE.Multiline = True
        Me.txtFILE.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtFILE.WordWrap = False
        Me.txtFILE.TabIndex = 0
        Me.txtFILE.AcceptsReturn = True
        Me.txtFILE.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFILE.BackColor = System.Drawing.SystemColors.Window
        Me.txtFILE.CausesValidation = True
        Me.txtFILE.Enabled = True
        Me.txtFILE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFILE.HideSelection = True
        Me.txtFILE.ReadOnly = False
        Me.txtFILE.MaxLength = 0
        Me.txtFILE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFILE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFILE.TabStop = True
        Me.txtFILE.Visible = True
        Me.txtFILE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFILE.Name = "txtFILE"
        Me.Controls.Add(picTextForm2)
        Me.Controls.Add(picTextForm)
        Me.Controls.Add(txtFILE)
        Me.picTextForm2.Controls.Add(cmdEOF)
        Me.picTextForm2.Controls.Add(cmdBOF)
        Me.picTextForm2.Controls.Add(cmdDOWN)
        Me.picTextForm2.Controls.Add(cmdUP)
        Me.picTextForm.Controls.Add(cmdPrint)
        Me.picTextForm.Controls.Add(cmdOK)
        Me.picTextForm2.ResumeLayout(False)
        Me.picTextForm.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
