<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmexec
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
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Opt4 As System.Windows.Forms.RadioButton
    Public WithEvents Opt3 As System.Windows.Forms.RadioButton
    Public WithEvents Opt2 As System.Windows.Forms.RadioButton
    Public WithEvents Opt1 As System.Windows.Forms.RadioButton
    Public WithEvents Model As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents optbann As System.Windows.Forms.RadioButton
    Public WithEvents optbany As System.Windows.Forms.RadioButton
    Public WithEvents Units As System.Windows.Forms.GroupBox
    Public WithEvents optContinue As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmexec))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Model = New System.Windows.Forms.GroupBox
        Me.Opt4 = New System.Windows.Forms.RadioButton
        Me.Opt3 = New System.Windows.Forms.RadioButton
        Me.Opt2 = New System.Windows.Forms.RadioButton
        Me.Opt1 = New System.Windows.Forms.RadioButton
        Me.Command1 = New System.Windows.Forms.Button
        Me.Units = New System.Windows.Forms.GroupBox
        Me.optbann = New System.Windows.Forms.RadioButton
        Me.optbany = New System.Windows.Forms.RadioButton
        Me.optContinue = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.Model.SuspendLayout()
        Me.Units.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 16)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(329, 65)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Depth-Area Factor ""Link vs. Tributary Area"" Table Options:"
        '
        'Option2
        '
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(16, 40)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(233, 17)
        Me.Option2.TabIndex = 1
        Me.Option2.TabStop = True
        Me.Option2.Text = "Execute File without Depth-Area Table"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(16, 20)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(265, 17)
        Me.Option1.TabIndex = 0
        Me.Option1.TabStop = True
        Me.Option1.Text = "Execute File with Depth-Area Table"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Control
        Me.Model.Controls.Add(Me.Opt4)
        Me.Model.Controls.Add(Me.Opt3)
        Me.Model.Controls.Add(Me.Opt2)
        Me.Model.Controls.Add(Me.Opt1)
        Me.Model.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Model.Location = New System.Drawing.Point(8, 96)
        Me.Model.Name = "Model"
        Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Model.Size = New System.Drawing.Size(329, 121)
        Me.Model.TabIndex = 11
        Me.Model.TabStop = False
        Me.Model.Text = "Flood Routing Output Options"
        '
        'Opt4
        '
        Me.Opt4.BackColor = System.Drawing.SystemColors.Control
        Me.Opt4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt4.Location = New System.Drawing.Point(16, 90)
        Me.Opt4.Name = "Opt4"
        Me.Opt4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt4.Size = New System.Drawing.Size(289, 17)
        Me.Opt4.TabIndex = 5
        Me.Opt4.TabStop = True
        Me.Opt4.Text = "GRAPHICS (SciGraph) plots of Hydrographs"
        Me.Opt4.UseVisualStyleBackColor = False
        '
        'Opt3
        '
        Me.Opt3.BackColor = System.Drawing.SystemColors.Control
        Me.Opt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt3.Location = New System.Drawing.Point(16, 68)
        Me.Opt3.Name = "Opt3"
        Me.Opt3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt3.Size = New System.Drawing.Size(297, 17)
        Me.Opt3.TabIndex = 4
        Me.Opt3.TabStop = True
        Me.Opt3.Text = "Summary Table Results"
        Me.Opt3.UseVisualStyleBackColor = False
        '
        'Opt2
        '
        Me.Opt2.BackColor = System.Drawing.SystemColors.Control
        Me.Opt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt2.Location = New System.Drawing.Point(16, 46)
        Me.Opt2.Name = "Opt2"
        Me.Opt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt2.Size = New System.Drawing.Size(305, 17)
        Me.Opt2.TabIndex = 3
        Me.Opt2.TabStop = True
        Me.Opt2.Text = "Standard DETAILED Report on a Page Basis with Headings"
        Me.Opt2.UseVisualStyleBackColor = False
        '
        'Opt1
        '
        Me.Opt1.BackColor = System.Drawing.SystemColors.Control
        Me.Opt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1.Location = New System.Drawing.Point(16, 24)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt1.Size = New System.Drawing.Size(281, 17)
        Me.Opt1.TabIndex = 2
        Me.Opt1.TabStop = True
        Me.Opt1.Text = "Standard DETAILED Report"
        Me.Opt1.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(237, 315)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(105, 33)
        Me.Command1.TabIndex = 9
        Me.Command1.Text = "Exit"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Units
        '
        Me.Units.BackColor = System.Drawing.SystemColors.Control
        Me.Units.Controls.Add(Me.optbann)
        Me.Units.Controls.Add(Me.optbany)
        Me.Units.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Units.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Units.Location = New System.Drawing.Point(8, 231)
        Me.Units.Name = "Units"
        Me.Units.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Units.Size = New System.Drawing.Size(334, 67)
        Me.Units.TabIndex = 10
        Me.Units.TabStop = False
        Me.Units.Text = "Output Banner Option"
        '
        'optbann
        '
        Me.optbann.BackColor = System.Drawing.SystemColors.Control
        Me.optbann.Cursor = System.Windows.Forms.Cursors.Default
        Me.optbann.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optbann.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optbann.Location = New System.Drawing.Point(16, 40)
        Me.optbann.Name = "optbann"
        Me.optbann.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optbann.Size = New System.Drawing.Size(300, 17)
        Me.optbann.TabIndex = 7
        Me.optbann.TabStop = True
        Me.optbann.Text = "Exclude Output Banner"
        Me.optbann.UseVisualStyleBackColor = False
        '
        'optbany
        '
        Me.optbany.BackColor = System.Drawing.SystemColors.Control
        Me.optbany.Cursor = System.Windows.Forms.Cursors.Default
        Me.optbany.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optbany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optbany.Location = New System.Drawing.Point(16, 20)
        Me.optbany.Name = "optbany"
        Me.optbany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optbany.Size = New System.Drawing.Size(300, 17)
        Me.optbany.TabIndex = 6
        Me.optbany.TabStop = True
        Me.optbany.Text = "Include Output Banner"
        Me.optbany.UseVisualStyleBackColor = False
        '
        'optContinue
        '
        Me.optContinue.BackColor = System.Drawing.SystemColors.Control
        Me.optContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.optContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optContinue.Location = New System.Drawing.Point(126, 315)
        Me.optContinue.Name = "optContinue"
        Me.optContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optContinue.Size = New System.Drawing.Size(105, 33)
        Me.optContinue.TabIndex = 8
        Me.optContinue.Text = "OK"
        Me.optContinue.UseVisualStyleBackColor = False
        '
        'Frmexec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(368, 421)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Units)
        Me.Controls.Add(Me.optContinue)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(329, 225)
        Me.Name = "Frmexec"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Flood Routing Output Option"
        Me.Frame1.ResumeLayout(False)
        Me.Model.ResumeLayout(False)
        Me.Units.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
