Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHele1))
		Me.optGVTrap.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optGVTrap.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optGVTrap.Image = CType(resources.GetObject("optGVTrap.Image"), System.Drawing.Image)
		Me.optGVTrap.Location = New System.Drawing.Point(17, 252)
		Me.optGVTrap.Name = "optGVTrap"
		Me.optGVTrap.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optGVTrap.Size = New System.Drawing.Size(180, 29)
		Me.optGVTrap.TabIndex = 13
		Me.optGVTrap.Text = "Trapezoidal Channel"
		Me.optGVTrap.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optGVTrap.UseVisualStyleBackColor = False
		'
		'optGVRect
		'
		Me.optGVRect.Appearance = System.Windows.Forms.Appearance.Button
		Me.optGVRect.BackColor = System.Drawing.SystemColors.Control
		Me.optGVRect.Cursor = System.Windows.Forms.Cursors.Default
		Me.optGVRect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optGVRect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optGVRect.Image = CType(resources.GetObject("optGVRect.Image"), System.Drawing.Image)
		Me.optGVRect.Location = New System.Drawing.Point(17, 224)
		Me.optGVRect.Name = "optGVRect"
		Me.optGVRect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optGVRect.Size = New System.Drawing.Size(180, 29)
		Me.optGVRect.TabIndex = 12
		Me.optGVRect.Text = "Rectangular Channel"
		Me.optGVRect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optGVRect.UseVisualStyleBackColor = False
		'
		'optNPJunction
		'
		Me.optNPJunction.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPJunction.BackColor = System.Drawing.SystemColors.Control
		Me.optNPJunction.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPJunction.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPJunction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNPJunction.Image = CType(resources.GetObject("optNPJunction.Image"), System.Drawing.Image)
		Me.optNPJunction.Location = New System.Drawing.Point(17, 172)
		Me.optNPJunction.Name = "optNPJunction"
		Me.optNPJunction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPJunction.Size = New System.Drawing.Size(180, 29)
		Me.optNPJunction.TabIndex = 11
		Me.optNPJunction.Text = "Pipe Junction"
		Me.optNPJunction.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPJunction.UseVisualStyleBackColor = False
		'
		'optNPStreet
		'
		Me.optNPStreet.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPStreet.BackColor = System.Drawing.SystemColors.Control
		Me.optNPStreet.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPStreet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPStreet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNPStreet.Image = CType(resources.GetObject("optNPStreet.Image"), System.Drawing.Image)
		Me.optNPStreet.Location = New System.Drawing.Point(17, 144)
		Me.optNPStreet.Name = "optNPStreet"
		Me.optNPStreet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPStreet.Size = New System.Drawing.Size(180, 29)
		Me.optNPStreet.TabIndex = 10
		Me.optNPStreet.Text = "Symmetric Street"
		Me.optNPStreet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPStreet.UseVisualStyleBackColor = False
		'
		'optNPPipe
		'
		Me.optNPPipe.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPPipe.BackColor = System.Drawing.SystemColors.Control
		Me.optNPPipe.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPPipe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPPipe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNPPipe.Image = CType(resources.GetObject("optNPPipe.Image"), System.Drawing.Image)
		Me.optNPPipe.Location = New System.Drawing.Point(17, 116)
		Me.optNPPipe.Name = "optNPPipe"
		Me.optNPPipe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPPipe.Size = New System.Drawing.Size(180, 29)
		Me.optNPPipe.TabIndex = 9
		Me.optNPPipe.Text = "Pipe"
		Me.optNPPipe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPPipe.UseVisualStyleBackColor = False
		'
		'optNPV
		'
		Me.optNPV.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPV.BackColor = System.Drawing.SystemColors.Control
		Me.optNPV.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPV.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNPV.Image = CType(resources.GetObject("optNPV.Image"), System.Drawing.Image)
		Me.optNPV.Location = New System.Drawing.Point(17, 88)
		Me.optNPV.Name = "optNPV"
		Me.optNPV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPV.Size = New System.Drawing.Size(180, 29)
		Me.optNPV.TabIndex = 8
		Me.optNPV.Text = "V-Shaped Channel"
		Me.optNPV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPV.UseVisualStyleBackColor = False
		'
		'optNPTrap
		'
		Me.optNPTrap.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPTrap.BackColor = System.Drawing.SystemColors.Control
		Me.optNPTrap.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPTrap.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPTrap.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNPTrap.Image = CType(resources.GetObject("optNPTrap.Image"), System.Drawing.Image)
		Me.optNPTrap.Location = New System.Drawing.Point(17, 60)
		Me.optNPTrap.Name = "optNPTrap"
		Me.optNPTrap.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPTrap.Size = New System.Drawing.Size(180, 29)
		Me.optNPTrap.TabIndex = 7
		Me.optNPTrap.Text = "Trapezoidal Channel"
		Me.optNPTrap.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPTrap.UseVisualStyleBackColor = False
		'
		'optNPRect
		'
		Me.optNPRect.Appearance = System.Windows.Forms.Appearance.Button
		Me.optNPRect.BackColor = System.Drawing.SystemColors.Control
		Me.optNPRect.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNPRect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNPRect.ForeColor = System.Drawing.SystemColors.WindowText
		Me.optNPRect.Image = CType(resources.GetObject("optNPRect.Image"), System.Drawing.Image)
		Me.optNPRect.Location = New System.Drawing.Point(17, 32)
		Me.optNPRect.Name = "optNPRect"
		Me.optNPRect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNPRect.Size = New System.Drawing.Size(180, 29)
		Me.optNPRect.TabIndex = 5
		Me.optNPRect.Text = "Rectangular Channel"
		Me.optNPRect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.optNPRect.UseVisualStyleBackColor = False
		'
		'CatchBasin
		'
		Me.CatchBasin.BackColor = System.Drawing.SystemColors.Control
		Me.CatchBasin.Cursor = System.Windows.Forms.Cursors.Default
		Me.CatchBasin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CatchBasin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CatchBasin.Location = New System.Drawing.Point(17, 345)
		Me.CatchBasin.Name = "CatchBasin"
		Me.CatchBasin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CatchBasin.Size = New System.Drawing.Size(180, 17)
		Me.CatchBasin.TabIndex = 4
		Me.CatchBasin.Text = "Catch Basin Analysis:"
		'
		'GraduallyVaried
		'
		Me.GraduallyVaried.BackColor = System.Drawing.SystemColors.Control
		Me.GraduallyVaried.Cursor = System.Windows.Forms.Cursors.Default
		Me.GraduallyVaried.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GraduallyVaried.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GraduallyVaried.Location = New System.Drawing.Point(17, 208)
		Me.GraduallyVaried.Name = "GraduallyVaried"
		Me.GraduallyVaried.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GraduallyVaried.Size = New System.Drawing.Size(180, 17)
		Me.GraduallyVaried.TabIndex = 6
		Me.GraduallyVaried.Text = "Gradually-Varied Flow Analysis:"
		'
		'NonPressure
		'
		Me.NonPressure.BackColor = System.Drawing.SystemColors.Control
		Me.NonPressure.Cursor = System.Windows.Forms.Cursors.Default
		Me.NonPressure.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NonPressure.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NonPressure.Location = New System.Drawing.Point(17, 17)
		Me.NonPressure.Name = "NonPressure"
		Me.NonPressure.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NonPressure.Size = New System.Drawing.Size(180, 17)
		Me.NonPressure.TabIndex = 18
		Me.NonPressure.Text = "Non-Pressure Flow Analysis:"
		'
		'Units
		'
		Me.Units.BackColor = System.Drawing.SystemColors.Control
		Me.Units.Controls.Add(Me.optImperial)
		Me.Units.Controls.Add(Me.optMetric)
		Me.Units.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Units.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Units.Location = New System.Drawing.Point(0, 0)
		Me.Units.Name = "Units"
		Me.Units.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Units.Size = New System.Drawing.Size(213, 67)
		Me.Units.TabIndex = 20
		Me.Units.TabStop = False
		Me.Units.Text = "1. UNITS"
		'
		'optImperial
		'
		Me.optImperial.BackColor = System.Drawing.SystemColors.Control
		Me.optImperial.Cursor = System.Windows.Forms.Cursors.Default
		Me.optImperial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optImperial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optImperial.Location = New System.Drawing.Point(17, 40)
		Me.optImperial.Name = "optImperial"
		Me.optImperial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optImperial.Size = New System.Drawing.Size(180, 17)
		Me.optImperial.TabIndex = 3
		Me.optImperial.Text = "English (U.S. Customary)"
		Me.optImperial.UseVisualStyleBackColor = False
		'
		'optMetric
		'
		Me.optMetric.BackColor = System.Drawing.SystemColors.Control
		Me.optMetric.Cursor = System.Windows.Forms.Cursors.Default
		Me.optMetric.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optMetric.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMetric.Location = New System.Drawing.Point(17, 16)
		Me.optMetric.Name = "optMetric"
		Me.optMetric.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optMetric.Size = New System.Drawing.Size(180, 17)
		Me.optMetric.TabIndex = 0
		Me.optMetric.Text = "Metric"
		Me.optMetric.UseVisualStyleBackColor = False
		'
		'cmdContinue
		'
		Me.cmdContinue.BackColor = System.Drawing.SystemColors.Control
		Me.cmdContinue.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdContinue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdContinue.Location = New System.Drawing.Point(40, 513)
		Me.cmdContinue.Name = "cmdContinue"
		Me.cmdContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdContinue.Size = New System.Drawing.Size(137, 33)
		Me.cmdContinue.TabIndex = 1
		Me.cmdContinue.Text = "Continue >>"
		Me.cmdContinue.UseVisualStyleBackColor = False
		'
		'FrmHele1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(959, 621)
		Me.Controls.Add(Me.fraJ2)
		Me.Controls.Add(Me.fraJ1)
		Me.Controls.Add(Me.fraSTF)
		Me.Controls.Add(Me.fraUST)
		Me.Controls.Add(Me.fraPF)
		Me.Controls.Add(Me.fraUP)
		Me.Controls.Add(Me.fraChannelFlow)
		Me.Controls.Add(Me.fraUnknown)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.Process)
		Me.Controls.Add(Me.Units)
		Me.Controls.Add(Me.cmdContinue)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmHele1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "|__|  Rectangular Channel"
		Me.fraJ2.ResumeLayout(False)
		Me.fraJ2.PerformLayout()
		Me.fraJ1.ResumeLayout(False)
		Me.fraJ1.PerformLayout()
		Me.fraSTF.ResumeLayout(False)
		Me.fraSTF.PerformLayout()
		Me.fraUST.ResumeLayout(False)
		Me.fraPF.ResumeLayout(False)
		Me.fraPF.PerformLayout()
		Me.fraUP.ResumeLayout(False)
		Me.fraChannelFlow.ResumeLayout(False)
		Me.fraChannelFlow.PerformLayout()
		Me.fraUnknown.ResumeLayout(False)
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me.Process.ResumeLayout(False)
		Me.Units.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
