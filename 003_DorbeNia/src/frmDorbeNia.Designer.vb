<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDorbeNia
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDorbeNia))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
		'
		'picTextForm2
		'
		Me.picTextForm2.BackColor = System.Drawing.Color.White
		Me.picTextForm2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picTextForm2.Controls.Add(Me.cmdEOF)
		Me.picTextForm2.Controls.Add(Me.cmdBOF)
		Me.picTextForm2.Controls.Add(Me.cmdDOWN)
		Me.picTextForm2.Controls.Add(Me.cmdUP)
		Me.picTextForm2.Cursor = System.Windows.Forms.Cursors.Default
		Me.picTextForm2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picTextForm2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picTextForm2.Location = New System.Drawing.Point(352, 320)
		Me.picTextForm2.Name = "picTextForm2"
		Me.picTextForm2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picTextForm2.Size = New System.Drawing.Size(241, 49)
		Me.picTextForm2.TabIndex = 4
		Me.picTextForm2.TabStop = True
		'
		'cmdEOF
		'
		Me.cmdEOF.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEOF.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEOF.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdEOF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEOF.Location = New System.Drawing.Point(192, 8)
		Me.cmdEOF.Name = "cmdEOF"
		Me.cmdEOF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEOF.Size = New System.Drawing.Size(41, 33)
		Me.cmdEOF.TabIndex = 8
		Me.cmdEOF.Text = "- 5"
		Me.cmdEOF.UseVisualStyleBackColor = False
		'
		'cmdBOF
		'
		Me.cmdBOF.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBOF.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBOF.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBOF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBOF.Location = New System.Drawing.Point(8, 8)
		Me.cmdBOF.Name = "cmdBOF"
		Me.cmdBOF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBOF.Size = New System.Drawing.Size(41, 33)
		Me.cmdBOF.TabIndex = 7
		Me.cmdBOF.Text = "+ 5"
		Me.cmdBOF.UseVisualStyleBackColor = False
		'
		'cmdDOWN
		'
		Me.cmdDOWN.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDOWN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDOWN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDOWN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDOWN.Location = New System.Drawing.Point(120, 8)
		Me.cmdDOWN.Name = "cmdDOWN"
		Me.cmdDOWN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDOWN.Size = New System.Drawing.Size(57, 33)
		Me.cmdDOWN.TabIndex = 6
		Me.cmdDOWN.Text = "Down"
		Me.cmdDOWN.UseVisualStyleBackColor = False
		'
		'cmdUP
		'
		Me.cmdUP.BackColor = System.Drawing.SystemColors.Control
		Me.cmdUP.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdUP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdUP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUP.Location = New System.Drawing.Point(64, 8)
		Me.cmdUP.Name = "cmdUP"
		Me.cmdUP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdUP.Size = New System.Drawing.Size(57, 33)
		Me.cmdUP.TabIndex = 5
		Me.cmdUP.Text = "Up"
		Me.cmdUP.UseVisualStyleBackColor = False
		'
		'picTextForm
		'
		Me.picTextForm.BackColor = System.Drawing.Color.White
		Me.picTextForm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picTextForm.Controls.Add(Me.cmdPrint)
		Me.picTextForm.Controls.Add(Me.cmdOK)
		Me.picTextForm.Cursor = System.Windows.Forms.Cursors.Default
		Me.picTextForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picTextForm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picTextForm.Location = New System.Drawing.Point(72, 320)
		Me.picTextForm.Name = "picTextForm"
		Me.picTextForm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picTextForm.Size = New System.Drawing.Size(249, 49)
		Me.picTextForm.TabIndex = 1
		Me.picTextForm.TabStop = True
		'
		'cmdPrint
		'
		Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrint.Location = New System.Drawing.Point(120, 8)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrint.Size = New System.Drawing.Size(113, 33)
		Me.cmdPrint.TabIndex = 3
		Me.cmdPrint.Text = "Print"
		Me.cmdPrint.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(8, 8)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(105, 33)
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Text = "Cancel"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'txtFILE
		'
		Me.txtFILE.AcceptsReturn = True
		Me.txtFILE.BackColor = System.Drawing.SystemColors.Window
		Me.txtFILE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtFILE.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFILE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFILE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFILE.Location = New System.Drawing.Point(8, 8)
		Me.txtFILE.MaxLength = 0
		Me.txtFILE.Multiline = True
		Me.txtFILE.Name = "txtFILE"
		Me.txtFILE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFILE.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
		Me.txtFILE.Size = New System.Drawing.Size(610, 305)
		Me.txtFILE.TabIndex = 0
		Me.txtFILE.WordWrap = False
		'
		'frmDorbeNia
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.ClientSize = New System.Drawing.Size(630, 377)
		Me.Controls.Add(Me.picTextForm2)
		Me.Controls.Add(Me.picTextForm)
		Me.Controls.Add(Me.txtFILE)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(5, 53)
		Me.Name = "frmDorbeNia"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Norvale Information File"
		Me.picTextForm2.ResumeLayout(False)
		Me.picTextForm.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
