<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmedit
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
	Public WithEvents Commandb As System.Windows.Forms.Button
	Public WithEvents optContinue As System.Windows.Forms.Button
	Public WithEvents Commande As System.Windows.Forms.Button
	Public WithEvents Optadj As System.Windows.Forms.RadioButton
	Public WithEvents optarea As System.Windows.Forms.RadioButton
	Public WithEvents optfactor As System.Windows.Forms.RadioButton
	Public WithEvents optxn As System.Windows.Forms.RadioButton
	Public WithEvents Optcont As System.Windows.Forms.RadioButton
	Public WithEvents Optlink As System.Windows.Forms.RadioButton
	Public WithEvents Model As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmedit))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button
        Me.Commandb = New System.Windows.Forms.Button
        Me.optContinue = New System.Windows.Forms.Button
        Me.Commande = New System.Windows.Forms.Button
        Me.Model = New System.Windows.Forms.GroupBox
        Me.Optadj = New System.Windows.Forms.RadioButton
        Me.optarea = New System.Windows.Forms.RadioButton
        Me.optfactor = New System.Windows.Forms.RadioButton
        Me.optxn = New System.Windows.Forms.RadioButton
        Me.Optcont = New System.Windows.Forms.RadioButton
        Me.Optlink = New System.Windows.Forms.RadioButton
        Me.Model.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(272, 288)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(105, 33)
        Me.Command1.TabIndex = 10
        Me.Command1.Text = "Exit"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Commandb
        '
        Me.Commandb.BackColor = System.Drawing.SystemColors.Control
        Me.Commandb.Cursor = System.Windows.Forms.Cursors.Default
        Me.Commandb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commandb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Commandb.Location = New System.Drawing.Point(161, 288)
        Me.Commandb.Name = "Commandb"
        Me.Commandb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Commandb.Size = New System.Drawing.Size(105, 33)
        Me.Commandb.TabIndex = 9
        Me.Commandb.Text = "Cancel"
        Me.Commandb.UseVisualStyleBackColor = False
        '
        'optContinue
        '
        Me.optContinue.BackColor = System.Drawing.SystemColors.Control
        Me.optContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.optContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optContinue.Location = New System.Drawing.Point(161, 249)
        Me.optContinue.Name = "optContinue"
        Me.optContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optContinue.Size = New System.Drawing.Size(105, 33)
        Me.optContinue.TabIndex = 7
        Me.optContinue.Text = "OK"
        Me.optContinue.UseVisualStyleBackColor = False
        '
        'Commande
        '
        Me.Commande.BackColor = System.Drawing.SystemColors.Control
        Me.Commande.Cursor = System.Windows.Forms.Cursors.Default
        Me.Commande.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commande.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Commande.Location = New System.Drawing.Point(272, 249)
        Me.Commande.Name = "Commande"
        Me.Commande.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Commande.Size = New System.Drawing.Size(105, 33)
        Me.Commande.TabIndex = 8
        Me.Commande.Text = "Save"
        Me.Commande.UseVisualStyleBackColor = False
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Control
        Me.Model.Controls.Add(Me.Optadj)
        Me.Model.Controls.Add(Me.optarea)
        Me.Model.Controls.Add(Me.optfactor)
        Me.Model.Controls.Add(Me.optxn)
        Me.Model.Controls.Add(Me.Optcont)
        Me.Model.Controls.Add(Me.Optlink)
        Me.Model.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Model.Location = New System.Drawing.Point(8, 27)
        Me.Model.Name = "Model"
        Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Model.Size = New System.Drawing.Size(369, 177)
        Me.Model.TabIndex = 5
        Me.Model.TabStop = False
        Me.Model.Text = "Flood Routing Editor Options"
        '
        'Optadj
        '
        Me.Optadj.BackColor = System.Drawing.SystemColors.Control
        Me.Optadj.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optadj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optadj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optadj.Location = New System.Drawing.Point(16, 144)
        Me.Optadj.Name = "Optadj"
        Me.Optadj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optadj.Size = New System.Drawing.Size(329, 17)
        Me.Optadj.TabIndex = 6
        Me.Optadj.TabStop = True
        Me.Optadj.Text = "Edit Depth-Area Factor ""Link vs. Tributary Area"" Table"
        Me.Optadj.UseVisualStyleBackColor = False
        '
        'optarea
        '
        Me.optarea.BackColor = System.Drawing.SystemColors.Control
        Me.optarea.Cursor = System.Windows.Forms.Cursors.Default
        Me.optarea.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optarea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optarea.Location = New System.Drawing.Point(16, 120)
        Me.optarea.Name = "optarea"
        Me.optarea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optarea.Size = New System.Drawing.Size(334, 17)
        Me.optarea.TabIndex = 4
        Me.optarea.TabStop = True
        Me.optarea.Text = "Globally Change all Depth-Area Factors via Total Catchment Area"
        Me.optarea.UseVisualStyleBackColor = False
        '
        'optfactor
        '
        Me.optfactor.BackColor = System.Drawing.SystemColors.Control
        Me.optfactor.Cursor = System.Windows.Forms.Cursors.Default
        Me.optfactor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optfactor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optfactor.Location = New System.Drawing.Point(16, 96)
        Me.optfactor.Name = "optfactor"
        Me.optfactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optfactor.Size = New System.Drawing.Size(334, 17)
        Me.optfactor.TabIndex = 3
        Me.optfactor.TabStop = True
        Me.optfactor.Text = "Globally Change all Depth-Area Factors per User Specified Values"
        Me.optfactor.UseVisualStyleBackColor = False
        '
        'optxn
        '
        Me.optxn.BackColor = System.Drawing.SystemColors.Control
        Me.optxn.Cursor = System.Windows.Forms.Cursors.Default
        Me.optxn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optxn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optxn.Location = New System.Drawing.Point(16, 72)
        Me.optxn.Name = "optxn"
        Me.optxn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optxn.Size = New System.Drawing.Size(300, 17)
        Me.optxn.TabIndex = 2
        Me.optxn.TabStop = True
        Me.optxn.Text = "Globally Change a Specified Basin Factor to Another Value"
        Me.optxn.UseVisualStyleBackColor = False
        '
        'Optcont
        '
        Me.Optcont.BackColor = System.Drawing.SystemColors.Control
        Me.Optcont.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optcont.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optcont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optcont.Location = New System.Drawing.Point(16, 48)
        Me.Optcont.Name = "Optcont"
        Me.Optcont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optcont.Size = New System.Drawing.Size(305, 17)
        Me.Optcont.TabIndex = 1
        Me.Optcont.TabStop = True
        Me.Optcont.Text = "Edit Model Control Section"
        Me.Optcont.UseVisualStyleBackColor = False
        '
        'Optlink
        '
        Me.Optlink.BackColor = System.Drawing.SystemColors.Control
        Me.Optlink.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optlink.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optlink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optlink.Location = New System.Drawing.Point(16, 24)
        Me.Optlink.Name = "Optlink"
        Me.Optlink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optlink.Size = New System.Drawing.Size(281, 17)
        Me.Optlink.TabIndex = 0
        Me.Optlink.TabStop = True
        Me.Optlink.Text = "Edit Link Processes"
        Me.Optlink.UseVisualStyleBackColor = False
        '
        'Frmedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(389, 339)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Commandb)
        Me.Controls.Add(Me.optContinue)
        Me.Controls.Add(Me.Commande)
        Me.Controls.Add(Me.Model)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "Frmedit"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flood Routing Editor"
        Me.Model.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
