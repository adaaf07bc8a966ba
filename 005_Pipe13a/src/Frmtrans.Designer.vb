<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmtrans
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
	Public WithEvents txtq As System.Windows.Forms.TextBox
	Public WithEvents txtxn1 As System.Windows.Forms.TextBox
	Public WithEvents txtd1 As System.Windows.Forms.TextBox
	Public WithEvents txtxn2 As System.Windows.Forms.TextBox
	Public WithEvents txtxl As System.Windows.Forms.TextBox
	Public WithEvents txtd2 As System.Windows.Forms.TextBox
	Public WithEvents BacktoMain As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button
	Public WithEvents continue_Renamed As System.Windows.Forms.Button
	Public WithEvents txtdelta As System.Windows.Forms.TextBox
	Public WithEvents LableDemo As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents LabelCBOpen As System.Windows.Forms.Label
	Public WithEvents LabelCBApp As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents LabelUserInput As System.Windows.Forms.Label
	Public WithEvents LabelCBDepth As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrans))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtq = New System.Windows.Forms.TextBox
        Me.txtxn1 = New System.Windows.Forms.TextBox
        Me.txtd1 = New System.Windows.Forms.TextBox
        Me.txtxn2 = New System.Windows.Forms.TextBox
        Me.txtxl = New System.Windows.Forms.TextBox
        Me.txtd2 = New System.Windows.Forms.TextBox
        Me.BacktoMain = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.txtdelta = New System.Windows.Forms.TextBox
        Me.LableDemo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelCBOpen = New System.Windows.Forms.Label
        Me.LabelCBApp = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelUserInput = New System.Windows.Forms.Label
        Me.LabelCBDepth = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtq
        '
        Me.txtq.AcceptsReturn = True
        Me.txtq.BackColor = System.Drawing.SystemColors.Window
        Me.txtq.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtq.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtq.ForeColor = System.Drawing.Color.Red
        Me.txtq.Location = New System.Drawing.Point(224, 48)
        Me.txtq.MaxLength = 0
        Me.txtq.Name = "txtq"
        Me.txtq.ReadOnly = True
        Me.txtq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtq.Size = New System.Drawing.Size(73, 20)
        Me.txtq.TabIndex = 0
        Me.txtq.TabStop = False
        Me.txtq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtxn1
        '
        Me.txtxn1.AcceptsReturn = True
        Me.txtxn1.BackColor = System.Drawing.SystemColors.Window
        Me.txtxn1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtxn1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxn1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtxn1.Location = New System.Drawing.Point(319, 186)
        Me.txtxn1.MaxLength = 0
        Me.txtxn1.Name = "txtxn1"
        Me.txtxn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtxn1.Size = New System.Drawing.Size(73, 20)
        Me.txtxn1.TabIndex = 4
        Me.txtxn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtd1
        '
        Me.txtd1.AcceptsReturn = True
        Me.txtd1.BackColor = System.Drawing.SystemColors.Window
        Me.txtd1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtd1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtd1.Location = New System.Drawing.Point(224, 184)
        Me.txtd1.MaxLength = 0
        Me.txtd1.Name = "txtd1"
        Me.txtd1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtd1.Size = New System.Drawing.Size(73, 20)
        Me.txtd1.TabIndex = 3
        Me.txtd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtxn2
        '
        Me.txtxn2.AcceptsReturn = True
        Me.txtxn2.BackColor = System.Drawing.SystemColors.Window
        Me.txtxn2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtxn2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxn2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtxn2.Location = New System.Drawing.Point(319, 144)
        Me.txtxn2.MaxLength = 0
        Me.txtxn2.Name = "txtxn2"
        Me.txtxn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtxn2.Size = New System.Drawing.Size(73, 20)
        Me.txtxn2.TabIndex = 2
        Me.txtxn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtxl
        '
        Me.txtxl.AcceptsReturn = True
        Me.txtxl.BackColor = System.Drawing.SystemColors.Window
        Me.txtxl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtxl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtxl.Location = New System.Drawing.Point(224, 228)
        Me.txtxl.MaxLength = 0
        Me.txtxl.Name = "txtxl"
        Me.txtxl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtxl.Size = New System.Drawing.Size(73, 20)
        Me.txtxl.TabIndex = 5
        Me.txtxl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtd2
        '
        Me.txtd2.AcceptsReturn = True
        Me.txtd2.BackColor = System.Drawing.SystemColors.Window
        Me.txtd2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtd2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd2.ForeColor = System.Drawing.Color.Red
        Me.txtd2.Location = New System.Drawing.Point(224, 144)
        Me.txtd2.MaxLength = 0
        Me.txtd2.Name = "txtd2"
        Me.txtd2.ReadOnly = True
        Me.txtd2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtd2.Size = New System.Drawing.Size(73, 20)
        Me.txtd2.TabIndex = 1
        Me.txtd2.TabStop = False
        Me.txtd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BacktoMain
        '
        Me.BacktoMain.BackColor = System.Drawing.SystemColors.Control
        Me.BacktoMain.CausesValidation = False
        Me.BacktoMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.BacktoMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BacktoMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BacktoMain.Location = New System.Drawing.Point(489, 266)
        Me.BacktoMain.Name = "BacktoMain"
        Me.BacktoMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMain.TabIndex = 9
        Me.BacktoMain.Text = "Cancel"
        Me.BacktoMain.UseVisualStyleBackColor = False
        '
        'End_Renamed
        '
        Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.End_Renamed.CausesValidation = False
        Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.End_Renamed.Location = New System.Drawing.Point(489, 305)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 8
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.UseVisualStyleBackColor = False
        '
        'continue_Renamed
        '
        Me.continue_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.continue_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.continue_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.continue_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.continue_Renamed.Location = New System.Drawing.Point(489, 227)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 7
        Me.continue_Renamed.Text = "Process Data"
        Me.continue_Renamed.UseVisualStyleBackColor = False
        '
        'txtdelta
        '
        Me.txtdelta.AcceptsReturn = True
        Me.txtdelta.BackColor = System.Drawing.SystemColors.Window
        Me.txtdelta.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdelta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdelta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdelta.Location = New System.Drawing.Point(224, 288)
        Me.txtdelta.MaxLength = 0
        Me.txtdelta.Name = "txtdelta"
        Me.txtdelta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdelta.Size = New System.Drawing.Size(73, 20)
        Me.txtdelta.TabIndex = 6
        Me.txtdelta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LableDemo
        '
        Me.LableDemo.BackColor = System.Drawing.SystemColors.Control
        Me.LableDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LableDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LableDemo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LableDemo.ForeColor = System.Drawing.Color.Red
        Me.LableDemo.Location = New System.Drawing.Point(320, 16)
        Me.LableDemo.Name = "LableDemo"
        Me.LableDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LableDemo.Size = New System.Drawing.Size(105, 33)
        Me.LableDemo.TabIndex = 19
        Me.LableDemo.Text = "DEMO"
        Me.LableDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LableDemo.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(16, 305)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(177, 33)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "(Note: see LACFCD Design Manual Chart No, B-11 for Description.)"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Pipe Flow Rate (cfs)"
        '
        'LabelCBOpen
        '
        Me.LabelCBOpen.BackColor = System.Drawing.SystemColors.Control
        Me.LabelCBOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCBOpen.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCBOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCBOpen.Location = New System.Drawing.Point(232, 104)
        Me.LabelCBOpen.Name = "LabelCBOpen"
        Me.LabelCBOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCBOpen.Size = New System.Drawing.Size(51, 33)
        Me.LabelCBOpen.TabIndex = 16
        Me.LabelCBOpen.Text = "Diameter (inches)"
        Me.LabelCBOpen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCBApp
        '
        Me.LabelCBApp.BackColor = System.Drawing.SystemColors.Control
        Me.LabelCBApp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCBApp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCBApp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCBApp.Location = New System.Drawing.Point(317, 104)
        Me.LabelCBApp.Name = "LabelCBApp"
        Me.LabelCBApp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCBApp.Size = New System.Drawing.Size(65, 31)
        Me.LabelCBApp.TabIndex = 15
        Me.LabelCBApp.Text = "Pipe Friction Factor"
        Me.LabelCBApp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(193, 17)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Total Angle of Transition (degree)"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(113, 17)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Upstream Pipe"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Downstream Pipe"
        '
        'LabelUserInput
        '
        Me.LabelUserInput.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUserInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelUserInput.Size = New System.Drawing.Size(280, 13)
        Me.LabelUserInput.TabIndex = 10
        Me.LabelUserInput.Text = "--- Data Entry for Pipe Transition Losses ---"
        '
        'LabelCBDepth
        '
        Me.LabelCBDepth.BackColor = System.Drawing.SystemColors.Control
        Me.LabelCBDepth.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCBDepth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCBDepth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCBDepth.Location = New System.Drawing.Point(16, 232)
        Me.LabelCBDepth.Name = "LabelCBDepth"
        Me.LabelCBDepth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCBDepth.Size = New System.Drawing.Size(152, 17)
        Me.LabelCBDepth.TabIndex = 11
        Me.LabelCBDepth.Text = "Length of Transition (feet)"
        '
        'Frmtrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(622, 357)
        Me.Controls.Add(Me.txtq)
        Me.Controls.Add(Me.txtxn1)
        Me.Controls.Add(Me.txtd1)
        Me.Controls.Add(Me.txtxn2)
        Me.Controls.Add(Me.txtxl)
        Me.Controls.Add(Me.txtd2)
        Me.Controls.Add(Me.BacktoMain)
        Me.Controls.Add(Me.End_Renamed)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.txtdelta)
        Me.Controls.Add(Me.LableDemo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelCBOpen)
        Me.Controls.Add(Me.LabelCBApp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.LabelCBDepth)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Frmtrans"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pipe Transition Losses"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
