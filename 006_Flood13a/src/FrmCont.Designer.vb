<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCont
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
	Public WithEvents Optkadj2 As System.Windows.Forms.RadioButton
	Public WithEvents Optkadj1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Optisub2 As System.Windows.Forms.RadioButton
	Public WithEvents Optisub1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Optjcom2 As System.Windows.Forms.RadioButton
	Public WithEvents Optjcom1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Optishape2 As System.Windows.Forms.RadioButton
	Public WithEvents Optishape1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Optiday5 As System.Windows.Forms.RadioButton
	Public WithEvents Optiday4 As System.Windows.Forms.RadioButton
	Public WithEvents Optiday3 As System.Windows.Forms.RadioButton
	Public WithEvents Optiday2 As System.Windows.Forms.RadioButton
	Public WithEvents Optiday1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CmmJcNext As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCont))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Frame5 = New System.Windows.Forms.GroupBox
Me.Optkadj2 = New System.Windows.Forms.RadioButton
Me.Optkadj1 = New System.Windows.Forms.RadioButton
Me.Frame4 = New System.Windows.Forms.GroupBox
Me.Optisub2 = New System.Windows.Forms.RadioButton
Me.Optisub1 = New System.Windows.Forms.RadioButton
Me.Frame3 = New System.Windows.Forms.GroupBox
Me.Optjcom2 = New System.Windows.Forms.RadioButton
Me.Optjcom1 = New System.Windows.Forms.RadioButton
Me.Frame2 = New System.Windows.Forms.GroupBox
Me.Optishape2 = New System.Windows.Forms.RadioButton
Me.Optishape1 = New System.Windows.Forms.RadioButton
Me.Frame1 = New System.Windows.Forms.GroupBox
Me.Optiday5 = New System.Windows.Forms.RadioButton
Me.Optiday4 = New System.Windows.Forms.RadioButton
Me.Optiday3 = New System.Windows.Forms.RadioButton
Me.Optiday2 = New System.Windows.Forms.RadioButton
Me.Optiday1 = New System.Windows.Forms.RadioButton
Me.CmmJcNext = New System.Windows.Forms.Button
Me.BacktoMainSt = New System.Windows.Forms.Button
Me.End_Renamed = New System.Windows.Forms.Button
Me.Frame5.SuspendLayout()
Me.Frame4.SuspendLayout()
Me.Frame3.SuspendLayout()
Me.Frame2.SuspendLayout()
Me.Frame1.SuspendLayout()
Me.SuspendLayout()
'
'Frame5
'
Me.Frame5.BackColor = System.Drawing.SystemColors.Control
Me.Frame5.Controls.Add(Me.Optkadj2)
Me.Frame5.Controls.Add(Me.Optkadj1)
Me.Frame5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame5.Location = New System.Drawing.Point(304, 304)
Me.Frame5.Name = "Frame5"
Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame5.Size = New System.Drawing.Size(261, 97)
Me.Frame5.TabIndex = 20
Me.Frame5.TabStop = False
Me.Frame5.Text = "Rainfall Depth-Area Adjustment Module"
'
'Optkadj2
'
Me.Optkadj2.BackColor = System.Drawing.SystemColors.Control
Me.Optkadj2.Cursor = System.Windows.Forms.Cursors.Default
Me.Optkadj2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optkadj2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optkadj2.Location = New System.Drawing.Point(16, 56)
Me.Optkadj2.Name = "Optkadj2"
Me.Optkadj2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optkadj2.Size = New System.Drawing.Size(233, 35)
Me.Optkadj2.TabIndex = 12
Me.Optkadj2.TabStop = True
Me.Optkadj2.Text = "Depth-Area Adjustment on Watershed Area Basis"
Me.Optkadj2.UseVisualStyleBackColor = False
'
'Optkadj1
'
Me.Optkadj1.BackColor = System.Drawing.SystemColors.Control
Me.Optkadj1.Cursor = System.Windows.Forms.Cursors.Default
Me.Optkadj1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optkadj1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optkadj1.Location = New System.Drawing.Point(16, 24)
Me.Optkadj1.Name = "Optkadj1"
Me.Optkadj1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optkadj1.Size = New System.Drawing.Size(233, 35)
Me.Optkadj1.TabIndex = 11
Me.Optkadj1.TabStop = True
Me.Optkadj1.Text = "Depth-Area Adjustment on a User-Specified Model Network Link Basis"
Me.Optkadj1.UseVisualStyleBackColor = False
'
'Frame4
'
Me.Frame4.BackColor = System.Drawing.SystemColors.Control
Me.Frame4.Controls.Add(Me.Optisub2)
Me.Frame4.Controls.Add(Me.Optisub1)
Me.Frame4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame4.Location = New System.Drawing.Point(304, 192)
Me.Frame4.Name = "Frame4"
Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame4.Size = New System.Drawing.Size(249, 81)
Me.Frame4.TabIndex = 19
Me.Frame4.TabStop = False
Me.Frame4.Text = "Subarea Runoff Hydrograph"
'
'Optisub2
'
Me.Optisub2.BackColor = System.Drawing.SystemColors.Control
Me.Optisub2.Cursor = System.Windows.Forms.Cursors.Default
Me.Optisub2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optisub2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optisub2.Location = New System.Drawing.Point(16, 48)
Me.Optisub2.Name = "Optisub2"
Me.Optisub2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optisub2.Size = New System.Drawing.Size(209, 27)
Me.Optisub2.TabIndex = 10
Me.Optisub2.TabStop = True
Me.Optisub2.Text = "Small Area Unit Hydrograph Method"
Me.Optisub2.UseVisualStyleBackColor = False
'
'Optisub1
'
Me.Optisub1.BackColor = System.Drawing.SystemColors.Control
Me.Optisub1.Cursor = System.Windows.Forms.Cursors.Default
Me.Optisub1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optisub1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optisub1.Location = New System.Drawing.Point(16, 24)
Me.Optisub1.Name = "Optisub1"
Me.Optisub1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optisub1.Size = New System.Drawing.Size(201, 17)
Me.Optisub1.TabIndex = 9
Me.Optisub1.TabStop = True
Me.Optisub1.Text = "Unit Hydrograph Method"
Me.Optisub1.UseVisualStyleBackColor = False
'
'Frame3
'
Me.Frame3.BackColor = System.Drawing.SystemColors.Control
Me.Frame3.Controls.Add(Me.Optjcom2)
Me.Frame3.Controls.Add(Me.Optjcom1)
Me.Frame3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame3.Location = New System.Drawing.Point(304, 40)
Me.Frame3.Name = "Frame3"
Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame3.Size = New System.Drawing.Size(249, 121)
Me.Frame3.TabIndex = 18
Me.Frame3.TabStop = False
Me.Frame3.Text = "Unit Time Interval"
'
'Optjcom2
'
Me.Optjcom2.BackColor = System.Drawing.SystemColors.Control
Me.Optjcom2.Cursor = System.Windows.Forms.Cursors.Default
Me.Optjcom2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optjcom2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optjcom2.Location = New System.Drawing.Point(16, 80)
Me.Optjcom2.Name = "Optjcom2"
Me.Optjcom2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optjcom2.Size = New System.Drawing.Size(209, 35)
Me.Optjcom2.TabIndex = 8
Me.Optjcom2.TabStop = True
Me.Optjcom2.Text = "1-minute unit interval for ALL modeling processes"
Me.Optjcom2.UseVisualStyleBackColor = False
'
'Optjcom1
'
Me.Optjcom1.BackColor = System.Drawing.SystemColors.Control
Me.Optjcom1.Cursor = System.Windows.Forms.Cursors.Default
Me.Optjcom1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optjcom1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optjcom1.Location = New System.Drawing.Point(16, 24)
Me.Optjcom1.Name = "Optjcom1"
Me.Optjcom1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optjcom1.Size = New System.Drawing.Size(209, 50)
Me.Optjcom1.TabIndex = 7
Me.Optjcom1.TabStop = True
Me.Optjcom1.Text = "User-Specified unit interval for Unit Hydrograph analysis and 5-minute interval fo" & _
"r OTHER processes"
Me.Optjcom1.UseVisualStyleBackColor = False
'
'Frame2
'
Me.Frame2.BackColor = System.Drawing.SystemColors.Control
Me.Frame2.Controls.Add(Me.Optishape2)
Me.Frame2.Controls.Add(Me.Optishape1)
Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame2.Location = New System.Drawing.Point(40, 256)
Me.Frame2.Name = "Frame2"
Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame2.Size = New System.Drawing.Size(218, 89)
Me.Frame2.TabIndex = 17
Me.Frame2.TabStop = False
Me.Frame2.Text = "Design Storm Shape"
'
'Optishape2
'
Me.Optishape2.BackColor = System.Drawing.SystemColors.Control
Me.Optishape2.Cursor = System.Windows.Forms.Cursors.Default
Me.Optishape2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optishape2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optishape2.Location = New System.Drawing.Point(16, 50)
Me.Optishape2.Name = "Optishape2"
Me.Optishape2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optishape2.Size = New System.Drawing.Size(185, 33)
Me.Optishape2.TabIndex = 6
Me.Optishape2.TabStop = True
Me.Optishape2.Text = "Flow-By Basin Design Storm Pattern"
Me.Optishape2.UseVisualStyleBackColor = False
'
'Optishape1
'
Me.Optishape1.BackColor = System.Drawing.SystemColors.Control
Me.Optishape1.Cursor = System.Windows.Forms.Cursors.Default
Me.Optishape1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optishape1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optishape1.Location = New System.Drawing.Point(16, 24)
Me.Optishape1.Name = "Optishape1"
Me.Optishape1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optishape1.Size = New System.Drawing.Size(177, 25)
Me.Optishape1.TabIndex = 5
Me.Optishape1.TabStop = True
Me.Optishape1.Text = "Balanced Design Storm Pattern"
Me.Optishape1.UseVisualStyleBackColor = False
'
'Frame1
'
Me.Frame1.BackColor = System.Drawing.SystemColors.Control
Me.Frame1.Controls.Add(Me.Optiday5)
Me.Frame1.Controls.Add(Me.Optiday4)
Me.Frame1.Controls.Add(Me.Optiday3)
Me.Frame1.Controls.Add(Me.Optiday2)
Me.Frame1.Controls.Add(Me.Optiday1)
Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame1.Location = New System.Drawing.Point(40, 40)
Me.Frame1.Name = "Frame1"
Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame1.Size = New System.Drawing.Size(218, 185)
Me.Frame1.TabIndex = 16
Me.Frame1.TabStop = False
Me.Frame1.Text = "Design Storm Pattern Duration"
'
'Optiday5
'
Me.Optiday5.BackColor = System.Drawing.SystemColors.Control
Me.Optiday5.Cursor = System.Windows.Forms.Cursors.Default
Me.Optiday5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optiday5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optiday5.Location = New System.Drawing.Point(16, 144)
Me.Optiday5.Name = "Optiday5"
Me.Optiday5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optiday5.Size = New System.Drawing.Size(179, 35)
Me.Optiday5.TabIndex = 4
Me.Optiday5.TabStop = True
Me.Optiday5.Text = "Peak Day with Prior 4 Days Design Storm Pattern"
Me.Optiday5.UseVisualStyleBackColor = False
'
'Optiday4
'
Me.Optiday4.BackColor = System.Drawing.SystemColors.Control
Me.Optiday4.Cursor = System.Windows.Forms.Cursors.Default
Me.Optiday4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optiday4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optiday4.Location = New System.Drawing.Point(16, 112)
Me.Optiday4.Name = "Optiday4"
Me.Optiday4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optiday4.Size = New System.Drawing.Size(185, 37)
Me.Optiday4.TabIndex = 3
Me.Optiday4.TabStop = True
Me.Optiday4.Text = "Peak Day with Prior 3 Days Design Storm Pattern"
Me.Optiday4.UseVisualStyleBackColor = False
'
'Optiday3
'
Me.Optiday3.BackColor = System.Drawing.SystemColors.Control
Me.Optiday3.Cursor = System.Windows.Forms.Cursors.Default
Me.Optiday3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optiday3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optiday3.Location = New System.Drawing.Point(16, 80)
Me.Optiday3.Name = "Optiday3"
Me.Optiday3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optiday3.Size = New System.Drawing.Size(185, 35)
Me.Optiday3.TabIndex = 2
Me.Optiday3.TabStop = True
Me.Optiday3.Text = "Peak Day with Prior 2 Days Design Storm Pattern"
Me.Optiday3.UseVisualStyleBackColor = False
'
'Optiday2
'
Me.Optiday2.BackColor = System.Drawing.SystemColors.Control
Me.Optiday2.Cursor = System.Windows.Forms.Cursors.Default
Me.Optiday2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optiday2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optiday2.Location = New System.Drawing.Point(16, 48)
Me.Optiday2.Name = "Optiday2"
Me.Optiday2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optiday2.Size = New System.Drawing.Size(185, 37)
Me.Optiday2.TabIndex = 1
Me.Optiday2.TabStop = True
Me.Optiday2.Text = "Peak Day with Prior 1 Day Design Storm Pattern"
Me.Optiday2.UseVisualStyleBackColor = False
'
'Optiday1
'
Me.Optiday1.BackColor = System.Drawing.SystemColors.Control
Me.Optiday1.Cursor = System.Windows.Forms.Cursors.Default
Me.Optiday1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Optiday1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Optiday1.Location = New System.Drawing.Point(16, 24)
Me.Optiday1.Name = "Optiday1"
Me.Optiday1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Optiday1.Size = New System.Drawing.Size(177, 25)
Me.Optiday1.TabIndex = 0
Me.Optiday1.TabStop = True
Me.Optiday1.Text = "Peak Day Design Storm Pattern"
Me.Optiday1.UseVisualStyleBackColor = False
'
'CmmJcNext
'
Me.CmmJcNext.BackColor = System.Drawing.SystemColors.Control
Me.CmmJcNext.Cursor = System.Windows.Forms.Cursors.Default
Me.CmmJcNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CmmJcNext.ForeColor = System.Drawing.SystemColors.ControlText
Me.CmmJcNext.Location = New System.Drawing.Point(238, 465)
Me.CmmJcNext.Name = "CmmJcNext"
Me.CmmJcNext.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CmmJcNext.Size = New System.Drawing.Size(105, 33)
Me.CmmJcNext.TabIndex = 13
Me.CmmJcNext.Text = "OK"
Me.CmmJcNext.UseVisualStyleBackColor = False
'
'BacktoMainSt
'
Me.BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
Me.BacktoMainSt.CausesValidation = False
Me.BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
Me.BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
Me.BacktoMainSt.Location = New System.Drawing.Point(349, 465)
Me.BacktoMainSt.Name = "BacktoMainSt"
Me.BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33)
Me.BacktoMainSt.TabIndex = 14
Me.BacktoMainSt.Text = "Cancel"
Me.BacktoMainSt.UseVisualStyleBackColor = False
'
'End_Renamed
'
Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
Me.End_Renamed.CausesValidation = False
Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
Me.End_Renamed.Location = New System.Drawing.Point(460, 465)
Me.End_Renamed.Name = "End_Renamed"
Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
Me.End_Renamed.TabIndex = 15
Me.End_Renamed.Text = "Exit"
Me.End_Renamed.UseVisualStyleBackColor = False
'
'FrmCont
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(614, 531)
Me.Controls.Add(Me.Frame5)
Me.Controls.Add(Me.Frame4)
Me.Controls.Add(Me.Frame3)
Me.Controls.Add(Me.Frame2)
Me.Controls.Add(Me.Frame1)
Me.Controls.Add(Me.CmmJcNext)
Me.Controls.Add(Me.BacktoMainSt)
Me.Controls.Add(Me.End_Renamed)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.Name = "FrmCont"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "FLOODSCx Model Controls"
Me.Frame5.ResumeLayout(False)
Me.Frame4.ResumeLayout(False)
Me.Frame3.ResumeLayout(False)
Me.Frame2.ResumeLayout(False)
Me.Frame1.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
#End Region
End Class
