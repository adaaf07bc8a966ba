Partial Class frmuser
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmuser))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtf15 = New System.Windows.Forms.TextBox()
        Me.Txtf14 = New System.Windows.Forms.TextBox()
        Me.txtxarea = New System.Windows.Forms.TextBox()
        Me.txtf11 = New System.Windows.Forms.TextBox()
        Me.txtf12 = New System.Windows.Forms.TextBox()
        Me.txtf16 = New System.Windows.Forms.TextBox()
        Me.txtf13 = New System.Windows.Forms.TextBox()
        Me.txtf17 = New System.Windows.Forms.TextBox()
        Me.txtf18 = New System.Windows.Forms.TextBox()
        Me.txtf19 = New System.Windows.Forms.TextBox()
        Me.txtf20 = New System.Windows.Forms.TextBox()
        Me.txtint20 = New System.Windows.Forms.TextBox()
        Me.txtint19 = New System.Windows.Forms.TextBox()
        Me.txtint18 = New System.Windows.Forms.TextBox()
        Me.txtint17 = New System.Windows.Forms.TextBox()
        Me.txtint13 = New System.Windows.Forms.TextBox()
        Me.txtint16 = New System.Windows.Forms.TextBox()
        Me.txtint15 = New System.Windows.Forms.TextBox()
        Me.txtint14 = New System.Windows.Forms.TextBox()
        Me.txtint12 = New System.Windows.Forms.TextBox()
        Me.txtint11 = New System.Windows.Forms.TextBox()
        Me.txtf41 = New System.Windows.Forms.TextBox()
        Me.txtf42 = New System.Windows.Forms.TextBox()
        Me.txtf43 = New System.Windows.Forms.TextBox()
        Me.txtf44 = New System.Windows.Forms.TextBox()
        Me.txtf45 = New System.Windows.Forms.TextBox()
        Me.txtf46 = New System.Windows.Forms.TextBox()
        Me.txtf47 = New System.Windows.Forms.TextBox()
        Me.txtf48 = New System.Windows.Forms.TextBox()
        Me.txtf49 = New System.Windows.Forms.TextBox()
        Me.txtf50 = New System.Windows.Forms.TextBox()
        Me.BacktoMainSt = New System.Windows.Forms.Button()
        Me.txtxna = New System.Windows.Forms.TextBox()
        Me.txtint41 = New System.Windows.Forms.TextBox()
        Me.txtint42 = New System.Windows.Forms.TextBox()
        Me.txtint43 = New System.Windows.Forms.TextBox()
        Me.txtint44 = New System.Windows.Forms.TextBox()
        Me.txtint45 = New System.Windows.Forms.TextBox()
        Me.txtint46 = New System.Windows.Forms.TextBox()
        Me.txtint47 = New System.Windows.Forms.TextBox()
        Me.txtint48 = New System.Windows.Forms.TextBox()
        Me.txtint49 = New System.Windows.Forms.TextBox()
        Me.txtint50 = New System.Windows.Forms.TextBox()
        Me.txtint21 = New System.Windows.Forms.TextBox()
        Me.txtint22 = New System.Windows.Forms.TextBox()
        Me.txtint23 = New System.Windows.Forms.TextBox()
        Me.txtint24 = New System.Windows.Forms.TextBox()
        Me.txtint25 = New System.Windows.Forms.TextBox()
        Me.txtint26 = New System.Windows.Forms.TextBox()
        Me.txtint27 = New System.Windows.Forms.TextBox()
        Me.txtint28 = New System.Windows.Forms.TextBox()
        Me.txtint29 = New System.Windows.Forms.TextBox()
        Me.txtint30 = New System.Windows.Forms.TextBox()
        Me.txtint1 = New System.Windows.Forms.TextBox()
        Me.txtf1 = New System.Windows.Forms.TextBox()
        Me.txtint2 = New System.Windows.Forms.TextBox()
        Me.txtf2 = New System.Windows.Forms.TextBox()
        Me.txtint4 = New System.Windows.Forms.TextBox()
        Me.txtf4 = New System.Windows.Forms.TextBox()
        Me.txtint5 = New System.Windows.Forms.TextBox()
        Me.txtf5 = New System.Windows.Forms.TextBox()
        Me.txtint6 = New System.Windows.Forms.TextBox()
        Me.txtf6 = New System.Windows.Forms.TextBox()
        Me.txtint3 = New System.Windows.Forms.TextBox()
        Me.txtf3 = New System.Windows.Forms.TextBox()
        Me.txtint7 = New System.Windows.Forms.TextBox()
        Me.txtf7 = New System.Windows.Forms.TextBox()
        Me.txtint8 = New System.Windows.Forms.TextBox()
        Me.txtf8 = New System.Windows.Forms.TextBox()
        Me.txtint9 = New System.Windows.Forms.TextBox()
        Me.txtf9 = New System.Windows.Forms.TextBox()
        Me.txtint10 = New System.Windows.Forms.TextBox()
        Me.txtf10 = New System.Windows.Forms.TextBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.txtf40 = New System.Windows.Forms.TextBox()
        Me.txtint40 = New System.Windows.Forms.TextBox()
        Me.txtf30 = New System.Windows.Forms.TextBox()
        Me.txtf39 = New System.Windows.Forms.TextBox()
        Me.txtint39 = New System.Windows.Forms.TextBox()
        Me.txtf29 = New System.Windows.Forms.TextBox()
        Me.txtf38 = New System.Windows.Forms.TextBox()
        Me.txtint38 = New System.Windows.Forms.TextBox()
        Me.txtf28 = New System.Windows.Forms.TextBox()
        Me.txtf37 = New System.Windows.Forms.TextBox()
        Me.txtint37 = New System.Windows.Forms.TextBox()
        Me.txtf27 = New System.Windows.Forms.TextBox()
        Me.txtf36 = New System.Windows.Forms.TextBox()
        Me.txtint36 = New System.Windows.Forms.TextBox()
        Me.txtf26 = New System.Windows.Forms.TextBox()
        Me.txtf35 = New System.Windows.Forms.TextBox()
        Me.txtint35 = New System.Windows.Forms.TextBox()
        Me.txtf25 = New System.Windows.Forms.TextBox()
        Me.txtf34 = New System.Windows.Forms.TextBox()
        Me.txtint34 = New System.Windows.Forms.TextBox()
        Me.txtf24 = New System.Windows.Forms.TextBox()
        Me.txtf33 = New System.Windows.Forms.TextBox()
        Me.txtint33 = New System.Windows.Forms.TextBox()
        Me.txtf23 = New System.Windows.Forms.TextBox()
        Me.txtf32 = New System.Windows.Forms.TextBox()
        Me.txtint32 = New System.Windows.Forms.TextBox()
        Me.txtf22 = New System.Windows.Forms.TextBox()
        Me.txtf31 = New System.Windows.Forms.TextBox()
        Me.txtint31 = New System.Windows.Forms.TextBox()
        Me.txtf21 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelDemo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtf15
        '
        Me.txtf15.AcceptsReturn = True
        Me.txtf15.BackColor = System.Drawing.SystemColors.Window
        Me.txtf15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf15.Location = New System.Drawing.Point(220, 313)
        Me.txtf15.MaxLength = 0
        Me.txtf15.Name = "txtf15"
        Me.txtf15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf15.Size = New System.Drawing.Size(57, 20)
        Me.txtf15.TabIndex = 31
        Me.txtf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtf14
        '
        Me.Txtf14.AcceptsReturn = True
        Me.Txtf14.BackColor = System.Drawing.SystemColors.Window
        Me.Txtf14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtf14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtf14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtf14.Location = New System.Drawing.Point(220, 274)
        Me.Txtf14.MaxLength = 0
        Me.Txtf14.Name = "Txtf14"
        Me.Txtf14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtf14.Size = New System.Drawing.Size(57, 20)
        Me.Txtf14.TabIndex = 29
        Me.Txtf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtxarea
        '
        Me.txtxarea.AcceptsReturn = True
        Me.txtxarea.BackColor = System.Drawing.SystemColors.Window
        Me.txtxarea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtxarea.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxarea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtxarea.Location = New System.Drawing.Point(368, 48)
        Me.txtxarea.MaxLength = 0
        Me.txtxarea.Name = "txtxarea"
        Me.txtxarea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtxarea.Size = New System.Drawing.Size(57, 20)
        Me.txtxarea.TabIndex = 1
        Me.txtxarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf11
        '
        Me.txtf11.AcceptsReturn = True
        Me.txtf11.BackColor = System.Drawing.SystemColors.Window
        Me.txtf11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf11.Location = New System.Drawing.Point(220, 157)
        Me.txtf11.MaxLength = 0
        Me.txtf11.Name = "txtf11"
        Me.txtf11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf11.Size = New System.Drawing.Size(57, 20)
        Me.txtf11.TabIndex = 23
        Me.txtf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf12
        '
        Me.txtf12.AcceptsReturn = True
        Me.txtf12.BackColor = System.Drawing.SystemColors.Window
        Me.txtf12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf12.Location = New System.Drawing.Point(220, 196)
        Me.txtf12.MaxLength = 0
        Me.txtf12.Name = "txtf12"
        Me.txtf12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf12.Size = New System.Drawing.Size(57, 20)
        Me.txtf12.TabIndex = 25
        Me.txtf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf16
        '
        Me.txtf16.AcceptsReturn = True
        Me.txtf16.BackColor = System.Drawing.SystemColors.Window
        Me.txtf16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf16.Location = New System.Drawing.Point(220, 352)
        Me.txtf16.MaxLength = 0
        Me.txtf16.Name = "txtf16"
        Me.txtf16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf16.Size = New System.Drawing.Size(57, 20)
        Me.txtf16.TabIndex = 33
        Me.txtf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf13
        '
        Me.txtf13.AcceptsReturn = True
        Me.txtf13.BackColor = System.Drawing.SystemColors.Window
        Me.txtf13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf13.Location = New System.Drawing.Point(220, 235)
        Me.txtf13.MaxLength = 0
        Me.txtf13.Name = "txtf13"
        Me.txtf13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf13.Size = New System.Drawing.Size(57, 20)
        Me.txtf13.TabIndex = 27
        Me.txtf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf17
        '
        Me.txtf17.AcceptsReturn = True
        Me.txtf17.BackColor = System.Drawing.SystemColors.Window
        Me.txtf17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf17.Location = New System.Drawing.Point(220, 391)
        Me.txtf17.MaxLength = 0
        Me.txtf17.Name = "txtf17"
        Me.txtf17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf17.Size = New System.Drawing.Size(57, 20)
        Me.txtf17.TabIndex = 35
        Me.txtf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf18
        '
        Me.txtf18.AcceptsReturn = True
        Me.txtf18.BackColor = System.Drawing.SystemColors.Window
        Me.txtf18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf18.Location = New System.Drawing.Point(220, 430)
        Me.txtf18.MaxLength = 0
        Me.txtf18.Name = "txtf18"
        Me.txtf18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf18.Size = New System.Drawing.Size(57, 20)
        Me.txtf18.TabIndex = 37
        Me.txtf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf19
        '
        Me.txtf19.AcceptsReturn = True
        Me.txtf19.BackColor = System.Drawing.SystemColors.Window
        Me.txtf19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf19.Location = New System.Drawing.Point(220, 472)
        Me.txtf19.MaxLength = 0
        Me.txtf19.Name = "txtf19"
        Me.txtf19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf19.Size = New System.Drawing.Size(57, 20)
        Me.txtf19.TabIndex = 39
        Me.txtf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf20
        '
        Me.txtf20.AcceptsReturn = True
        Me.txtf20.BackColor = System.Drawing.SystemColors.Window
        Me.txtf20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf20.Location = New System.Drawing.Point(220, 509)
        Me.txtf20.MaxLength = 0
        Me.txtf20.Name = "txtf20"
        Me.txtf20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf20.Size = New System.Drawing.Size(57, 20)
        Me.txtf20.TabIndex = 41
        Me.txtf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint20
        '
        Me.txtint20.AcceptsReturn = True
        Me.txtint20.BackColor = System.Drawing.SystemColors.Window
        Me.txtint20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint20.Location = New System.Drawing.Point(154, 509)
        Me.txtint20.MaxLength = 0
        Me.txtint20.Name = "txtint20"
        Me.txtint20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint20.Size = New System.Drawing.Size(57, 20)
        Me.txtint20.TabIndex = 40
        Me.txtint20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint19
        '
        Me.txtint19.AcceptsReturn = True
        Me.txtint19.BackColor = System.Drawing.SystemColors.Window
        Me.txtint19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint19.Location = New System.Drawing.Point(154, 472)
        Me.txtint19.MaxLength = 0
        Me.txtint19.Name = "txtint19"
        Me.txtint19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint19.Size = New System.Drawing.Size(57, 20)
        Me.txtint19.TabIndex = 38
        Me.txtint19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint18
        '
        Me.txtint18.AcceptsReturn = True
        Me.txtint18.BackColor = System.Drawing.SystemColors.Window
        Me.txtint18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint18.Location = New System.Drawing.Point(154, 430)
        Me.txtint18.MaxLength = 0
        Me.txtint18.Name = "txtint18"
        Me.txtint18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint18.Size = New System.Drawing.Size(57, 20)
        Me.txtint18.TabIndex = 36
        Me.txtint18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint17
        '
        Me.txtint17.AcceptsReturn = True
        Me.txtint17.BackColor = System.Drawing.SystemColors.Window
        Me.txtint17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint17.Location = New System.Drawing.Point(154, 391)
        Me.txtint17.MaxLength = 0
        Me.txtint17.Name = "txtint17"
        Me.txtint17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint17.Size = New System.Drawing.Size(57, 20)
        Me.txtint17.TabIndex = 34
        Me.txtint17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint13
        '
        Me.txtint13.AcceptsReturn = True
        Me.txtint13.BackColor = System.Drawing.SystemColors.Window
        Me.txtint13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint13.Location = New System.Drawing.Point(152, 235)
        Me.txtint13.MaxLength = 0
        Me.txtint13.Name = "txtint13"
        Me.txtint13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint13.Size = New System.Drawing.Size(57, 20)
        Me.txtint13.TabIndex = 26
        Me.txtint13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint16
        '
        Me.txtint16.AcceptsReturn = True
        Me.txtint16.BackColor = System.Drawing.SystemColors.Window
        Me.txtint16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint16.Location = New System.Drawing.Point(154, 352)
        Me.txtint16.MaxLength = 0
        Me.txtint16.Name = "txtint16"
        Me.txtint16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint16.Size = New System.Drawing.Size(57, 20)
        Me.txtint16.TabIndex = 32
        Me.txtint16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint15
        '
        Me.txtint15.AcceptsReturn = True
        Me.txtint15.BackColor = System.Drawing.SystemColors.Window
        Me.txtint15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint15.Location = New System.Drawing.Point(154, 313)
        Me.txtint15.MaxLength = 0
        Me.txtint15.Name = "txtint15"
        Me.txtint15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint15.Size = New System.Drawing.Size(57, 20)
        Me.txtint15.TabIndex = 30
        Me.txtint15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint14
        '
        Me.txtint14.AcceptsReturn = True
        Me.txtint14.BackColor = System.Drawing.SystemColors.Window
        Me.txtint14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint14.Location = New System.Drawing.Point(154, 274)
        Me.txtint14.MaxLength = 0
        Me.txtint14.Name = "txtint14"
        Me.txtint14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint14.Size = New System.Drawing.Size(57, 20)
        Me.txtint14.TabIndex = 28
        Me.txtint14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint12
        '
        Me.txtint12.AcceptsReturn = True
        Me.txtint12.BackColor = System.Drawing.SystemColors.Window
        Me.txtint12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint12.Location = New System.Drawing.Point(154, 196)
        Me.txtint12.MaxLength = 0
        Me.txtint12.Name = "txtint12"
        Me.txtint12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint12.Size = New System.Drawing.Size(57, 20)
        Me.txtint12.TabIndex = 24
        Me.txtint12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint11
        '
        Me.txtint11.AcceptsReturn = True
        Me.txtint11.BackColor = System.Drawing.SystemColors.Window
        Me.txtint11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint11.Location = New System.Drawing.Point(154, 157)
        Me.txtint11.MaxLength = 0
        Me.txtint11.Name = "txtint11"
        Me.txtint11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint11.Size = New System.Drawing.Size(57, 20)
        Me.txtint11.TabIndex = 22
        Me.txtint11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf41
        '
        Me.txtf41.AcceptsReturn = True
        Me.txtf41.BackColor = System.Drawing.SystemColors.Window
        Me.txtf41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf41.Location = New System.Drawing.Point(652, 157)
        Me.txtf41.MaxLength = 0
        Me.txtf41.Name = "txtf41"
        Me.txtf41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf41.Size = New System.Drawing.Size(57, 20)
        Me.txtf41.TabIndex = 83
        Me.txtf41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf42
        '
        Me.txtf42.AcceptsReturn = True
        Me.txtf42.BackColor = System.Drawing.SystemColors.Window
        Me.txtf42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf42.Location = New System.Drawing.Point(652, 196)
        Me.txtf42.MaxLength = 0
        Me.txtf42.Name = "txtf42"
        Me.txtf42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf42.Size = New System.Drawing.Size(57, 20)
        Me.txtf42.TabIndex = 85
        Me.txtf42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf43
        '
        Me.txtf43.AcceptsReturn = True
        Me.txtf43.BackColor = System.Drawing.SystemColors.Window
        Me.txtf43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf43.Location = New System.Drawing.Point(652, 235)
        Me.txtf43.MaxLength = 0
        Me.txtf43.Name = "txtf43"
        Me.txtf43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf43.Size = New System.Drawing.Size(57, 20)
        Me.txtf43.TabIndex = 87
        Me.txtf43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf44
        '
        Me.txtf44.AcceptsReturn = True
        Me.txtf44.BackColor = System.Drawing.SystemColors.Window
        Me.txtf44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf44.Location = New System.Drawing.Point(652, 274)
        Me.txtf44.MaxLength = 0
        Me.txtf44.Name = "txtf44"
        Me.txtf44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf44.Size = New System.Drawing.Size(57, 20)
        Me.txtf44.TabIndex = 89
        Me.txtf44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf45
        '
        Me.txtf45.AcceptsReturn = True
        Me.txtf45.BackColor = System.Drawing.SystemColors.Window
        Me.txtf45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf45.Location = New System.Drawing.Point(652, 313)
        Me.txtf45.MaxLength = 0
        Me.txtf45.Name = "txtf45"
        Me.txtf45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf45.Size = New System.Drawing.Size(57, 20)
        Me.txtf45.TabIndex = 91
        Me.txtf45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf46
        '
        Me.txtf46.AcceptsReturn = True
        Me.txtf46.BackColor = System.Drawing.SystemColors.Window
        Me.txtf46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf46.Location = New System.Drawing.Point(652, 352)
        Me.txtf46.MaxLength = 0
        Me.txtf46.Name = "txtf46"
        Me.txtf46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf46.Size = New System.Drawing.Size(57, 20)
        Me.txtf46.TabIndex = 93
        Me.txtf46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf47
        '
        Me.txtf47.AcceptsReturn = True
        Me.txtf47.BackColor = System.Drawing.SystemColors.Window
        Me.txtf47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf47.Location = New System.Drawing.Point(652, 391)
        Me.txtf47.MaxLength = 0
        Me.txtf47.Name = "txtf47"
        Me.txtf47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf47.Size = New System.Drawing.Size(57, 20)
        Me.txtf47.TabIndex = 95
        Me.txtf47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf48
        '
        Me.txtf48.AcceptsReturn = True
        Me.txtf48.BackColor = System.Drawing.SystemColors.Window
        Me.txtf48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf48.Location = New System.Drawing.Point(652, 430)
        Me.txtf48.MaxLength = 0
        Me.txtf48.Name = "txtf48"
        Me.txtf48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf48.Size = New System.Drawing.Size(57, 20)
        Me.txtf48.TabIndex = 97
        Me.txtf48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf49
        '
        Me.txtf49.AcceptsReturn = True
        Me.txtf49.BackColor = System.Drawing.SystemColors.Window
        Me.txtf49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf49.Location = New System.Drawing.Point(652, 470)
        Me.txtf49.MaxLength = 0
        Me.txtf49.Name = "txtf49"
        Me.txtf49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf49.Size = New System.Drawing.Size(57, 20)
        Me.txtf49.TabIndex = 99
        Me.txtf49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf50
        '
        Me.txtf50.AcceptsReturn = True
        Me.txtf50.BackColor = System.Drawing.SystemColors.Window
        Me.txtf50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf50.Location = New System.Drawing.Point(652, 509)
        Me.txtf50.MaxLength = 0
        Me.txtf50.Name = "txtf50"
        Me.txtf50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf50.Size = New System.Drawing.Size(57, 20)
        Me.txtf50.TabIndex = 101
        Me.txtf50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BacktoMainSt
        '
        Me.BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
        Me.BacktoMainSt.CausesValidation = False
        Me.BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
        Me.BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BacktoMainSt.Location = New System.Drawing.Point(493, 560)
        Me.BacktoMainSt.Name = "BacktoMainSt"
        Me.BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMainSt.TabIndex = 101
        Me.BacktoMainSt.Text = "Cancel"
        Me.BacktoMainSt.UseVisualStyleBackColor = False
        '
        'txtxna
        '
        Me.txtxna.AcceptsReturn = True
        Me.txtxna.BackColor = System.Drawing.SystemColors.Window
        Me.txtxna.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtxna.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxna.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtxna.Location = New System.Drawing.Point(367, 12)
        Me.txtxna.MaxLength = 0
        Me.txtxna.Name = "txtxna"
        Me.txtxna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtxna.Size = New System.Drawing.Size(57, 20)
        Me.txtxna.TabIndex = 0
        Me.txtxna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint41
        '
        Me.txtint41.AcceptsReturn = True
        Me.txtint41.BackColor = System.Drawing.SystemColors.Window
        Me.txtint41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint41.Location = New System.Drawing.Point(586, 157)
        Me.txtint41.MaxLength = 0
        Me.txtint41.Name = "txtint41"
        Me.txtint41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint41.Size = New System.Drawing.Size(57, 20)
        Me.txtint41.TabIndex = 82
        Me.txtint41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint42
        '
        Me.txtint42.AcceptsReturn = True
        Me.txtint42.BackColor = System.Drawing.SystemColors.Window
        Me.txtint42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint42.Location = New System.Drawing.Point(586, 196)
        Me.txtint42.MaxLength = 0
        Me.txtint42.Name = "txtint42"
        Me.txtint42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint42.Size = New System.Drawing.Size(57, 20)
        Me.txtint42.TabIndex = 84
        Me.txtint42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint43
        '
        Me.txtint43.AcceptsReturn = True
        Me.txtint43.BackColor = System.Drawing.SystemColors.Window
        Me.txtint43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint43.Location = New System.Drawing.Point(586, 235)
        Me.txtint43.MaxLength = 0
        Me.txtint43.Name = "txtint43"
        Me.txtint43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint43.Size = New System.Drawing.Size(57, 20)
        Me.txtint43.TabIndex = 86
        Me.txtint43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint44
        '
        Me.txtint44.AcceptsReturn = True
        Me.txtint44.BackColor = System.Drawing.SystemColors.Window
        Me.txtint44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint44.Location = New System.Drawing.Point(586, 274)
        Me.txtint44.MaxLength = 0
        Me.txtint44.Name = "txtint44"
        Me.txtint44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint44.Size = New System.Drawing.Size(57, 20)
        Me.txtint44.TabIndex = 88
        Me.txtint44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint45
        '
        Me.txtint45.AcceptsReturn = True
        Me.txtint45.BackColor = System.Drawing.SystemColors.Window
        Me.txtint45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint45.Location = New System.Drawing.Point(586, 313)
        Me.txtint45.MaxLength = 0
        Me.txtint45.Name = "txtint45"
        Me.txtint45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint45.Size = New System.Drawing.Size(57, 20)
        Me.txtint45.TabIndex = 90
        Me.txtint45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint46
        '
        Me.txtint46.AcceptsReturn = True
        Me.txtint46.BackColor = System.Drawing.SystemColors.Window
        Me.txtint46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint46.Location = New System.Drawing.Point(586, 352)
        Me.txtint46.MaxLength = 0
        Me.txtint46.Name = "txtint46"
        Me.txtint46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint46.Size = New System.Drawing.Size(57, 20)
        Me.txtint46.TabIndex = 92
        Me.txtint46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint47
        '
        Me.txtint47.AcceptsReturn = True
        Me.txtint47.BackColor = System.Drawing.SystemColors.Window
        Me.txtint47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint47.Location = New System.Drawing.Point(586, 392)
        Me.txtint47.MaxLength = 0
        Me.txtint47.Name = "txtint47"
        Me.txtint47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint47.Size = New System.Drawing.Size(57, 20)
        Me.txtint47.TabIndex = 94
        Me.txtint47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint48
        '
        Me.txtint48.AcceptsReturn = True
        Me.txtint48.BackColor = System.Drawing.SystemColors.Window
        Me.txtint48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint48.Location = New System.Drawing.Point(586, 432)
        Me.txtint48.MaxLength = 0
        Me.txtint48.Name = "txtint48"
        Me.txtint48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint48.Size = New System.Drawing.Size(57, 20)
        Me.txtint48.TabIndex = 96
        Me.txtint48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint49
        '
        Me.txtint49.AcceptsReturn = True
        Me.txtint49.BackColor = System.Drawing.SystemColors.Window
        Me.txtint49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint49.Location = New System.Drawing.Point(586, 470)
        Me.txtint49.MaxLength = 0
        Me.txtint49.Name = "txtint49"
        Me.txtint49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint49.Size = New System.Drawing.Size(57, 20)
        Me.txtint49.TabIndex = 98
        Me.txtint49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint50
        '
        Me.txtint50.AcceptsReturn = True
        Me.txtint50.BackColor = System.Drawing.SystemColors.Window
        Me.txtint50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint50.Location = New System.Drawing.Point(586, 509)
        Me.txtint50.MaxLength = 0
        Me.txtint50.Name = "txtint50"
        Me.txtint50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint50.Size = New System.Drawing.Size(57, 20)
        Me.txtint50.TabIndex = 100
        Me.txtint50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint21
        '
        Me.txtint21.AcceptsReturn = True
        Me.txtint21.BackColor = System.Drawing.SystemColors.Window
        Me.txtint21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint21.Location = New System.Drawing.Point(299, 157)
        Me.txtint21.MaxLength = 0
        Me.txtint21.Name = "txtint21"
        Me.txtint21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint21.Size = New System.Drawing.Size(57, 20)
        Me.txtint21.TabIndex = 42
        Me.txtint21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint22
        '
        Me.txtint22.AcceptsReturn = True
        Me.txtint22.BackColor = System.Drawing.SystemColors.Window
        Me.txtint22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint22.Location = New System.Drawing.Point(299, 196)
        Me.txtint22.MaxLength = 0
        Me.txtint22.Name = "txtint22"
        Me.txtint22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint22.Size = New System.Drawing.Size(57, 20)
        Me.txtint22.TabIndex = 44
        Me.txtint22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint23
        '
        Me.txtint23.AcceptsReturn = True
        Me.txtint23.BackColor = System.Drawing.SystemColors.Window
        Me.txtint23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint23.Location = New System.Drawing.Point(299, 235)
        Me.txtint23.MaxLength = 0
        Me.txtint23.Name = "txtint23"
        Me.txtint23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint23.Size = New System.Drawing.Size(57, 20)
        Me.txtint23.TabIndex = 46
        Me.txtint23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint24
        '
        Me.txtint24.AcceptsReturn = True
        Me.txtint24.BackColor = System.Drawing.SystemColors.Window
        Me.txtint24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint24.Location = New System.Drawing.Point(299, 274)
        Me.txtint24.MaxLength = 0
        Me.txtint24.Name = "txtint24"
        Me.txtint24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint24.Size = New System.Drawing.Size(57, 20)
        Me.txtint24.TabIndex = 48
        Me.txtint24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint25
        '
        Me.txtint25.AcceptsReturn = True
        Me.txtint25.BackColor = System.Drawing.SystemColors.Window
        Me.txtint25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint25.Location = New System.Drawing.Point(299, 313)
        Me.txtint25.MaxLength = 0
        Me.txtint25.Name = "txtint25"
        Me.txtint25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint25.Size = New System.Drawing.Size(57, 20)
        Me.txtint25.TabIndex = 50
        Me.txtint25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint26
        '
        Me.txtint26.AcceptsReturn = True
        Me.txtint26.BackColor = System.Drawing.SystemColors.Window
        Me.txtint26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint26.Location = New System.Drawing.Point(299, 352)
        Me.txtint26.MaxLength = 0
        Me.txtint26.Name = "txtint26"
        Me.txtint26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint26.Size = New System.Drawing.Size(57, 20)
        Me.txtint26.TabIndex = 52
        Me.txtint26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint27
        '
        Me.txtint27.AcceptsReturn = True
        Me.txtint27.BackColor = System.Drawing.SystemColors.Window
        Me.txtint27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint27.Location = New System.Drawing.Point(299, 391)
        Me.txtint27.MaxLength = 0
        Me.txtint27.Name = "txtint27"
        Me.txtint27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint27.Size = New System.Drawing.Size(57, 20)
        Me.txtint27.TabIndex = 54
        Me.txtint27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint28
        '
        Me.txtint28.AcceptsReturn = True
        Me.txtint28.BackColor = System.Drawing.SystemColors.Window
        Me.txtint28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint28.Location = New System.Drawing.Point(299, 430)
        Me.txtint28.MaxLength = 0
        Me.txtint28.Name = "txtint28"
        Me.txtint28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint28.Size = New System.Drawing.Size(57, 20)
        Me.txtint28.TabIndex = 56
        Me.txtint28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint29
        '
        Me.txtint29.AcceptsReturn = True
        Me.txtint29.BackColor = System.Drawing.SystemColors.Window
        Me.txtint29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint29.Location = New System.Drawing.Point(299, 470)
        Me.txtint29.MaxLength = 0
        Me.txtint29.Name = "txtint29"
        Me.txtint29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint29.Size = New System.Drawing.Size(57, 20)
        Me.txtint29.TabIndex = 58
        Me.txtint29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint30
        '
        Me.txtint30.AcceptsReturn = True
        Me.txtint30.BackColor = System.Drawing.SystemColors.Window
        Me.txtint30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint30.Location = New System.Drawing.Point(299, 509)
        Me.txtint30.MaxLength = 0
        Me.txtint30.Name = "txtint30"
        Me.txtint30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint30.Size = New System.Drawing.Size(57, 20)
        Me.txtint30.TabIndex = 60
        Me.txtint30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint1
        '
        Me.txtint1.AcceptsReturn = True
        Me.txtint1.BackColor = System.Drawing.SystemColors.Window
        Me.txtint1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint1.Enabled = False
        Me.txtint1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint1.Location = New System.Drawing.Point(8, 157)
        Me.txtint1.MaxLength = 0
        Me.txtint1.Name = "txtint1"
        Me.txtint1.ReadOnly = True
        Me.txtint1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint1.Size = New System.Drawing.Size(57, 20)
        Me.txtint1.TabIndex = 2
        Me.txtint1.TabStop = False
        Me.txtint1.Text = "1"
        Me.txtint1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf1
        '
        Me.txtf1.AcceptsReturn = True
        Me.txtf1.BackColor = System.Drawing.SystemColors.Window
        Me.txtf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf1.Location = New System.Drawing.Point(75, 157)
        Me.txtf1.MaxLength = 0
        Me.txtf1.Name = "txtf1"
        Me.txtf1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf1.Size = New System.Drawing.Size(57, 20)
        Me.txtf1.TabIndex = 3
        Me.txtf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint2
        '
        Me.txtint2.AcceptsReturn = True
        Me.txtint2.BackColor = System.Drawing.SystemColors.Window
        Me.txtint2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint2.Location = New System.Drawing.Point(8, 196)
        Me.txtint2.MaxLength = 0
        Me.txtint2.Name = "txtint2"
        Me.txtint2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint2.Size = New System.Drawing.Size(57, 20)
        Me.txtint2.TabIndex = 4
        Me.txtint2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf2
        '
        Me.txtf2.AcceptsReturn = True
        Me.txtf2.BackColor = System.Drawing.SystemColors.Window
        Me.txtf2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf2.Location = New System.Drawing.Point(75, 196)
        Me.txtf2.MaxLength = 0
        Me.txtf2.Name = "txtf2"
        Me.txtf2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf2.Size = New System.Drawing.Size(57, 20)
        Me.txtf2.TabIndex = 5
        Me.txtf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint4
        '
        Me.txtint4.AcceptsReturn = True
        Me.txtint4.BackColor = System.Drawing.SystemColors.Window
        Me.txtint4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint4.Location = New System.Drawing.Point(8, 274)
        Me.txtint4.MaxLength = 0
        Me.txtint4.Name = "txtint4"
        Me.txtint4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint4.Size = New System.Drawing.Size(57, 20)
        Me.txtint4.TabIndex = 8
        Me.txtint4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf4
        '
        Me.txtf4.AcceptsReturn = True
        Me.txtf4.BackColor = System.Drawing.SystemColors.Window
        Me.txtf4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf4.Location = New System.Drawing.Point(75, 274)
        Me.txtf4.MaxLength = 0
        Me.txtf4.Name = "txtf4"
        Me.txtf4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf4.Size = New System.Drawing.Size(57, 20)
        Me.txtf4.TabIndex = 9
        Me.txtf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint5
        '
        Me.txtint5.AcceptsReturn = True
        Me.txtint5.BackColor = System.Drawing.SystemColors.Window
        Me.txtint5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint5.Location = New System.Drawing.Point(8, 313)
        Me.txtint5.MaxLength = 0
        Me.txtint5.Name = "txtint5"
        Me.txtint5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint5.Size = New System.Drawing.Size(57, 20)
        Me.txtint5.TabIndex = 10
        Me.txtint5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf5
        '
        Me.txtf5.AcceptsReturn = True
        Me.txtf5.BackColor = System.Drawing.SystemColors.Window
        Me.txtf5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf5.Location = New System.Drawing.Point(75, 313)
        Me.txtf5.MaxLength = 0
        Me.txtf5.Name = "txtf5"
        Me.txtf5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf5.Size = New System.Drawing.Size(57, 20)
        Me.txtf5.TabIndex = 11
        Me.txtf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint6
        '
        Me.txtint6.AcceptsReturn = True
        Me.txtint6.BackColor = System.Drawing.SystemColors.Window
        Me.txtint6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint6.Location = New System.Drawing.Point(8, 352)
        Me.txtint6.MaxLength = 0
        Me.txtint6.Name = "txtint6"
        Me.txtint6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint6.Size = New System.Drawing.Size(57, 20)
        Me.txtint6.TabIndex = 12
        Me.txtint6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf6
        '
        Me.txtf6.AcceptsReturn = True
        Me.txtf6.BackColor = System.Drawing.SystemColors.Window
        Me.txtf6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf6.Location = New System.Drawing.Point(75, 352)
        Me.txtf6.MaxLength = 0
        Me.txtf6.Name = "txtf6"
        Me.txtf6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf6.Size = New System.Drawing.Size(57, 20)
        Me.txtf6.TabIndex = 13
        Me.txtf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint3
        '
        Me.txtint3.AcceptsReturn = True
        Me.txtint3.BackColor = System.Drawing.SystemColors.Window
        Me.txtint3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint3.Location = New System.Drawing.Point(8, 235)
        Me.txtint3.MaxLength = 0
        Me.txtint3.Name = "txtint3"
        Me.txtint3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint3.Size = New System.Drawing.Size(57, 20)
        Me.txtint3.TabIndex = 6
        Me.txtint3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf3
        '
        Me.txtf3.AcceptsReturn = True
        Me.txtf3.BackColor = System.Drawing.SystemColors.Window
        Me.txtf3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf3.Location = New System.Drawing.Point(75, 235)
        Me.txtf3.MaxLength = 0
        Me.txtf3.Name = "txtf3"
        Me.txtf3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf3.Size = New System.Drawing.Size(57, 20)
        Me.txtf3.TabIndex = 7
        Me.txtf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint7
        '
        Me.txtint7.AcceptsReturn = True
        Me.txtint7.BackColor = System.Drawing.SystemColors.Window
        Me.txtint7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint7.Location = New System.Drawing.Point(8, 391)
        Me.txtint7.MaxLength = 0
        Me.txtint7.Name = "txtint7"
        Me.txtint7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint7.Size = New System.Drawing.Size(57, 20)
        Me.txtint7.TabIndex = 14
        Me.txtint7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf7
        '
        Me.txtf7.AcceptsReturn = True
        Me.txtf7.BackColor = System.Drawing.SystemColors.Window
        Me.txtf7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf7.Location = New System.Drawing.Point(75, 392)
        Me.txtf7.MaxLength = 0
        Me.txtf7.Name = "txtf7"
        Me.txtf7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf7.Size = New System.Drawing.Size(57, 20)
        Me.txtf7.TabIndex = 15
        Me.txtf7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint8
        '
        Me.txtint8.AcceptsReturn = True
        Me.txtint8.BackColor = System.Drawing.SystemColors.Window
        Me.txtint8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint8.Location = New System.Drawing.Point(8, 430)
        Me.txtint8.MaxLength = 0
        Me.txtint8.Name = "txtint8"
        Me.txtint8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint8.Size = New System.Drawing.Size(57, 20)
        Me.txtint8.TabIndex = 16
        Me.txtint8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf8
        '
        Me.txtf8.AcceptsReturn = True
        Me.txtf8.BackColor = System.Drawing.SystemColors.Window
        Me.txtf8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf8.Location = New System.Drawing.Point(75, 432)
        Me.txtf8.MaxLength = 0
        Me.txtf8.Name = "txtf8"
        Me.txtf8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf8.Size = New System.Drawing.Size(57, 20)
        Me.txtf8.TabIndex = 17
        Me.txtf8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint9
        '
        Me.txtint9.AcceptsReturn = True
        Me.txtint9.BackColor = System.Drawing.SystemColors.Window
        Me.txtint9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint9.Location = New System.Drawing.Point(8, 470)
        Me.txtint9.MaxLength = 0
        Me.txtint9.Name = "txtint9"
        Me.txtint9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint9.Size = New System.Drawing.Size(57, 20)
        Me.txtint9.TabIndex = 18
        Me.txtint9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf9
        '
        Me.txtf9.AcceptsReturn = True
        Me.txtf9.BackColor = System.Drawing.SystemColors.Window
        Me.txtf9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf9.Location = New System.Drawing.Point(75, 470)
        Me.txtf9.MaxLength = 0
        Me.txtf9.Name = "txtf9"
        Me.txtf9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf9.Size = New System.Drawing.Size(57, 20)
        Me.txtf9.TabIndex = 19
        Me.txtf9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint10
        '
        Me.txtint10.AcceptsReturn = True
        Me.txtint10.BackColor = System.Drawing.SystemColors.Window
        Me.txtint10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint10.Location = New System.Drawing.Point(8, 509)
        Me.txtint10.MaxLength = 0
        Me.txtint10.Name = "txtint10"
        Me.txtint10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint10.Size = New System.Drawing.Size(57, 20)
        Me.txtint10.TabIndex = 20
        Me.txtint10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf10
        '
        Me.txtf10.AcceptsReturn = True
        Me.txtf10.BackColor = System.Drawing.SystemColors.Window
        Me.txtf10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf10.Location = New System.Drawing.Point(75, 509)
        Me.txtf10.MaxLength = 0
        Me.txtf10.Name = "txtf10"
        Me.txtf10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf10.Size = New System.Drawing.Size(57, 20)
        Me.txtf10.TabIndex = 21
        Me.txtf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(604, 560)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(105, 33)
        Me.Command2.TabIndex = 102
        Me.Command2.Text = "Exit"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(382, 560)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(105, 33)
        Me.Command1.TabIndex = 100
        Me.Command1.Text = "OK"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'txtf40
        '
        Me.txtf40.AcceptsReturn = True
        Me.txtf40.BackColor = System.Drawing.SystemColors.Window
        Me.txtf40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf40.Location = New System.Drawing.Point(507, 509)
        Me.txtf40.MaxLength = 0
        Me.txtf40.Name = "txtf40"
        Me.txtf40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf40.Size = New System.Drawing.Size(57, 20)
        Me.txtf40.TabIndex = 81
        Me.txtf40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint40
        '
        Me.txtint40.AcceptsReturn = True
        Me.txtint40.BackColor = System.Drawing.SystemColors.Window
        Me.txtint40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint40.Location = New System.Drawing.Point(444, 509)
        Me.txtint40.MaxLength = 0
        Me.txtint40.Name = "txtint40"
        Me.txtint40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint40.Size = New System.Drawing.Size(57, 20)
        Me.txtint40.TabIndex = 80
        Me.txtint40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf30
        '
        Me.txtf30.AcceptsReturn = True
        Me.txtf30.BackColor = System.Drawing.SystemColors.Window
        Me.txtf30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf30.Location = New System.Drawing.Point(366, 509)
        Me.txtf30.MaxLength = 0
        Me.txtf30.Name = "txtf30"
        Me.txtf30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf30.Size = New System.Drawing.Size(57, 20)
        Me.txtf30.TabIndex = 61
        Me.txtf30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf39
        '
        Me.txtf39.AcceptsReturn = True
        Me.txtf39.BackColor = System.Drawing.SystemColors.Window
        Me.txtf39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf39.Location = New System.Drawing.Point(507, 470)
        Me.txtf39.MaxLength = 0
        Me.txtf39.Name = "txtf39"
        Me.txtf39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf39.Size = New System.Drawing.Size(57, 20)
        Me.txtf39.TabIndex = 79
        Me.txtf39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint39
        '
        Me.txtint39.AcceptsReturn = True
        Me.txtint39.BackColor = System.Drawing.SystemColors.Window
        Me.txtint39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint39.Location = New System.Drawing.Point(444, 470)
        Me.txtint39.MaxLength = 0
        Me.txtint39.Name = "txtint39"
        Me.txtint39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint39.Size = New System.Drawing.Size(57, 20)
        Me.txtint39.TabIndex = 78
        Me.txtint39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf29
        '
        Me.txtf29.AcceptsReturn = True
        Me.txtf29.BackColor = System.Drawing.SystemColors.Window
        Me.txtf29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf29.Location = New System.Drawing.Point(366, 470)
        Me.txtf29.MaxLength = 0
        Me.txtf29.Name = "txtf29"
        Me.txtf29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf29.Size = New System.Drawing.Size(57, 20)
        Me.txtf29.TabIndex = 59
        Me.txtf29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf38
        '
        Me.txtf38.AcceptsReturn = True
        Me.txtf38.BackColor = System.Drawing.SystemColors.Window
        Me.txtf38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf38.Location = New System.Drawing.Point(507, 430)
        Me.txtf38.MaxLength = 0
        Me.txtf38.Name = "txtf38"
        Me.txtf38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf38.Size = New System.Drawing.Size(57, 20)
        Me.txtf38.TabIndex = 77
        Me.txtf38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint38
        '
        Me.txtint38.AcceptsReturn = True
        Me.txtint38.BackColor = System.Drawing.SystemColors.Window
        Me.txtint38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint38.Location = New System.Drawing.Point(444, 430)
        Me.txtint38.MaxLength = 0
        Me.txtint38.Name = "txtint38"
        Me.txtint38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint38.Size = New System.Drawing.Size(57, 20)
        Me.txtint38.TabIndex = 76
        Me.txtint38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf28
        '
        Me.txtf28.AcceptsReturn = True
        Me.txtf28.BackColor = System.Drawing.SystemColors.Window
        Me.txtf28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf28.Location = New System.Drawing.Point(366, 430)
        Me.txtf28.MaxLength = 0
        Me.txtf28.Name = "txtf28"
        Me.txtf28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf28.Size = New System.Drawing.Size(57, 20)
        Me.txtf28.TabIndex = 57
        Me.txtf28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf37
        '
        Me.txtf37.AcceptsReturn = True
        Me.txtf37.BackColor = System.Drawing.SystemColors.Window
        Me.txtf37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf37.Location = New System.Drawing.Point(507, 392)
        Me.txtf37.MaxLength = 0
        Me.txtf37.Name = "txtf37"
        Me.txtf37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf37.Size = New System.Drawing.Size(57, 20)
        Me.txtf37.TabIndex = 75
        Me.txtf37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint37
        '
        Me.txtint37.AcceptsReturn = True
        Me.txtint37.BackColor = System.Drawing.SystemColors.Window
        Me.txtint37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint37.Location = New System.Drawing.Point(444, 392)
        Me.txtint37.MaxLength = 0
        Me.txtint37.Name = "txtint37"
        Me.txtint37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint37.Size = New System.Drawing.Size(57, 20)
        Me.txtint37.TabIndex = 74
        Me.txtint37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf27
        '
        Me.txtf27.AcceptsReturn = True
        Me.txtf27.BackColor = System.Drawing.SystemColors.Window
        Me.txtf27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf27.Location = New System.Drawing.Point(366, 392)
        Me.txtf27.MaxLength = 0
        Me.txtf27.Name = "txtf27"
        Me.txtf27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf27.Size = New System.Drawing.Size(57, 20)
        Me.txtf27.TabIndex = 55
        Me.txtf27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf36
        '
        Me.txtf36.AcceptsReturn = True
        Me.txtf36.BackColor = System.Drawing.SystemColors.Window
        Me.txtf36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf36.Location = New System.Drawing.Point(507, 352)
        Me.txtf36.MaxLength = 0
        Me.txtf36.Name = "txtf36"
        Me.txtf36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf36.Size = New System.Drawing.Size(57, 20)
        Me.txtf36.TabIndex = 73
        Me.txtf36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint36
        '
        Me.txtint36.AcceptsReturn = True
        Me.txtint36.BackColor = System.Drawing.SystemColors.Window
        Me.txtint36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint36.Location = New System.Drawing.Point(444, 352)
        Me.txtint36.MaxLength = 0
        Me.txtint36.Name = "txtint36"
        Me.txtint36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint36.Size = New System.Drawing.Size(57, 20)
        Me.txtint36.TabIndex = 72
        Me.txtint36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf26
        '
        Me.txtf26.AcceptsReturn = True
        Me.txtf26.BackColor = System.Drawing.SystemColors.Window
        Me.txtf26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf26.Location = New System.Drawing.Point(366, 352)
        Me.txtf26.MaxLength = 0
        Me.txtf26.Name = "txtf26"
        Me.txtf26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf26.Size = New System.Drawing.Size(57, 20)
        Me.txtf26.TabIndex = 53
        Me.txtf26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf35
        '
        Me.txtf35.AcceptsReturn = True
        Me.txtf35.BackColor = System.Drawing.SystemColors.Window
        Me.txtf35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf35.Location = New System.Drawing.Point(507, 313)
        Me.txtf35.MaxLength = 0
        Me.txtf35.Name = "txtf35"
        Me.txtf35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf35.Size = New System.Drawing.Size(57, 20)
        Me.txtf35.TabIndex = 71
        Me.txtf35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint35
        '
        Me.txtint35.AcceptsReturn = True
        Me.txtint35.BackColor = System.Drawing.SystemColors.Window
        Me.txtint35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint35.Location = New System.Drawing.Point(444, 313)
        Me.txtint35.MaxLength = 0
        Me.txtint35.Name = "txtint35"
        Me.txtint35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint35.Size = New System.Drawing.Size(57, 20)
        Me.txtint35.TabIndex = 70
        Me.txtint35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf25
        '
        Me.txtf25.AcceptsReturn = True
        Me.txtf25.BackColor = System.Drawing.SystemColors.Window
        Me.txtf25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf25.Location = New System.Drawing.Point(366, 313)
        Me.txtf25.MaxLength = 0
        Me.txtf25.Name = "txtf25"
        Me.txtf25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf25.Size = New System.Drawing.Size(57, 20)
        Me.txtf25.TabIndex = 51
        Me.txtf25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf34
        '
        Me.txtf34.AcceptsReturn = True
        Me.txtf34.BackColor = System.Drawing.SystemColors.Window
        Me.txtf34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf34.Location = New System.Drawing.Point(507, 274)
        Me.txtf34.MaxLength = 0
        Me.txtf34.Name = "txtf34"
        Me.txtf34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf34.Size = New System.Drawing.Size(57, 20)
        Me.txtf34.TabIndex = 69
        Me.txtf34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint34
        '
        Me.txtint34.AcceptsReturn = True
        Me.txtint34.BackColor = System.Drawing.SystemColors.Window
        Me.txtint34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint34.Location = New System.Drawing.Point(444, 274)
        Me.txtint34.MaxLength = 0
        Me.txtint34.Name = "txtint34"
        Me.txtint34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint34.Size = New System.Drawing.Size(57, 20)
        Me.txtint34.TabIndex = 68
        Me.txtint34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf24
        '
        Me.txtf24.AcceptsReturn = True
        Me.txtf24.BackColor = System.Drawing.SystemColors.Window
        Me.txtf24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf24.Location = New System.Drawing.Point(366, 274)
        Me.txtf24.MaxLength = 0
        Me.txtf24.Name = "txtf24"
        Me.txtf24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf24.Size = New System.Drawing.Size(57, 20)
        Me.txtf24.TabIndex = 49
        Me.txtf24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf33
        '
        Me.txtf33.AcceptsReturn = True
        Me.txtf33.BackColor = System.Drawing.SystemColors.Window
        Me.txtf33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf33.Location = New System.Drawing.Point(507, 235)
        Me.txtf33.MaxLength = 0
        Me.txtf33.Name = "txtf33"
        Me.txtf33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf33.Size = New System.Drawing.Size(57, 20)
        Me.txtf33.TabIndex = 67
        Me.txtf33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint33
        '
        Me.txtint33.AcceptsReturn = True
        Me.txtint33.BackColor = System.Drawing.SystemColors.Window
        Me.txtint33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint33.Location = New System.Drawing.Point(444, 235)
        Me.txtint33.MaxLength = 0
        Me.txtint33.Name = "txtint33"
        Me.txtint33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint33.Size = New System.Drawing.Size(57, 20)
        Me.txtint33.TabIndex = 66
        Me.txtint33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf23
        '
        Me.txtf23.AcceptsReturn = True
        Me.txtf23.BackColor = System.Drawing.SystemColors.Window
        Me.txtf23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf23.Location = New System.Drawing.Point(366, 235)
        Me.txtf23.MaxLength = 0
        Me.txtf23.Name = "txtf23"
        Me.txtf23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf23.Size = New System.Drawing.Size(57, 20)
        Me.txtf23.TabIndex = 47
        Me.txtf23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf32
        '
        Me.txtf32.AcceptsReturn = True
        Me.txtf32.BackColor = System.Drawing.SystemColors.Window
        Me.txtf32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf32.Location = New System.Drawing.Point(507, 196)
        Me.txtf32.MaxLength = 0
        Me.txtf32.Name = "txtf32"
        Me.txtf32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf32.Size = New System.Drawing.Size(57, 20)
        Me.txtf32.TabIndex = 65
        Me.txtf32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint32
        '
        Me.txtint32.AcceptsReturn = True
        Me.txtint32.BackColor = System.Drawing.SystemColors.Window
        Me.txtint32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint32.Location = New System.Drawing.Point(444, 196)
        Me.txtint32.MaxLength = 0
        Me.txtint32.Name = "txtint32"
        Me.txtint32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint32.Size = New System.Drawing.Size(57, 20)
        Me.txtint32.TabIndex = 64
        Me.txtint32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf22
        '
        Me.txtf22.AcceptsReturn = True
        Me.txtf22.BackColor = System.Drawing.SystemColors.Window
        Me.txtf22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf22.Location = New System.Drawing.Point(366, 196)
        Me.txtf22.MaxLength = 0
        Me.txtf22.Name = "txtf22"
        Me.txtf22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf22.Size = New System.Drawing.Size(57, 20)
        Me.txtf22.TabIndex = 45
        Me.txtf22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf31
        '
        Me.txtf31.AcceptsReturn = True
        Me.txtf31.BackColor = System.Drawing.SystemColors.Window
        Me.txtf31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf31.Location = New System.Drawing.Point(507, 157)
        Me.txtf31.MaxLength = 0
        Me.txtf31.Name = "txtf31"
        Me.txtf31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf31.Size = New System.Drawing.Size(57, 20)
        Me.txtf31.TabIndex = 63
        Me.txtf31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtint31
        '
        Me.txtint31.AcceptsReturn = True
        Me.txtint31.BackColor = System.Drawing.SystemColors.Window
        Me.txtint31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtint31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtint31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtint31.Location = New System.Drawing.Point(444, 157)
        Me.txtint31.MaxLength = 0
        Me.txtint31.Name = "txtint31"
        Me.txtint31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtint31.Size = New System.Drawing.Size(57, 20)
        Me.txtint31.TabIndex = 62
        Me.txtint31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtf21
        '
        Me.txtf21.AcceptsReturn = True
        Me.txtf21.BackColor = System.Drawing.SystemColors.Window
        Me.txtf21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtf21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtf21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtf21.Location = New System.Drawing.Point(366, 157)
        Me.txtf21.MaxLength = 0
        Me.txtf21.Name = "txtf21"
        Me.txtf21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtf21.Size = New System.Drawing.Size(57, 20)
        Me.txtf21.TabIndex = 43
        Me.txtf21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(16, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(346, 24)
        Me.Label17.TabIndex = 118
        Me.Label17.Text = ":ALLOWABLE VALUES ARE [0.1] TO [99999]"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(337, 17)
        Me.Label16.TabIndex = 117
        Me.Label16.Text = "Total Catchment Area Associated with the User Specified Hydrogaph"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(16, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(340, 24)
        Me.Label15.TabIndex = 116
        Me.Label15.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(226, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 34)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Flow Rate"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(161, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(48, 34)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Interval Number"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(662, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(47, 34)
        Me.Label13.TabIndex = 113
        Me.Label13.Text = "Flow Rate"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDemo
        '
        Me.LabelDemo.BackColor = System.Drawing.SystemColors.Control
        Me.LabelDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDemo.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDemo.ForeColor = System.Drawing.Color.Red
        Me.LabelDemo.Location = New System.Drawing.Point(496, 8)
        Me.LabelDemo.Name = "LabelDemo"
        Me.LabelDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelDemo.Size = New System.Drawing.Size(105, 25)
        Me.LabelDemo.TabIndex = 112
        Me.LabelDemo.Text = "DEMO"
        Me.LabelDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelDemo.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(593, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(50, 34)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Interval Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(49, 34)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Interval Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(81, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 34)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "Flow Rate"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(307, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(46, 34)
        Me.Label7.TabIndex = 108
        Me.Label7.Text = "Interval Number"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(372, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(41, 34)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Flow Rate"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(452, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(49, 34)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Interval Number"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(513, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(41, 34)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "Flow Rate"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(24, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(560, 28)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(334, 17)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Stream Number to Receive and Add the User Specified Hydrograph"
        '
        'frmuser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(727, 607)
        Me.Controls.Add(Me.txtf15)
        Me.Controls.Add(Me.Txtf14)
        Me.Controls.Add(Me.txtxarea)
        Me.Controls.Add(Me.txtf11)
        Me.Controls.Add(Me.txtf12)
        Me.Controls.Add(Me.txtf16)
        Me.Controls.Add(Me.txtf13)
        Me.Controls.Add(Me.txtf17)
        Me.Controls.Add(Me.txtf18)
        Me.Controls.Add(Me.txtf19)
        Me.Controls.Add(Me.txtf20)
        Me.Controls.Add(Me.txtint20)
        Me.Controls.Add(Me.txtint19)
        Me.Controls.Add(Me.txtint18)
        Me.Controls.Add(Me.txtint17)
        Me.Controls.Add(Me.txtint13)
        Me.Controls.Add(Me.txtint16)
        Me.Controls.Add(Me.txtint15)
        Me.Controls.Add(Me.txtint14)
        Me.Controls.Add(Me.txtint12)
        Me.Controls.Add(Me.txtint11)
        Me.Controls.Add(Me.txtf41)
        Me.Controls.Add(Me.txtf42)
        Me.Controls.Add(Me.txtf43)
        Me.Controls.Add(Me.txtf44)
        Me.Controls.Add(Me.txtf45)
        Me.Controls.Add(Me.txtf46)
        Me.Controls.Add(Me.txtf47)
        Me.Controls.Add(Me.txtf48)
        Me.Controls.Add(Me.txtf49)
        Me.Controls.Add(Me.txtf50)
        Me.Controls.Add(Me.BacktoMainSt)
        Me.Controls.Add(Me.txtxna)
        Me.Controls.Add(Me.txtint41)
        Me.Controls.Add(Me.txtint42)
        Me.Controls.Add(Me.txtint43)
        Me.Controls.Add(Me.txtint44)
        Me.Controls.Add(Me.txtint45)
        Me.Controls.Add(Me.txtint46)
        Me.Controls.Add(Me.txtint47)
        Me.Controls.Add(Me.txtint48)
        Me.Controls.Add(Me.txtint49)
        Me.Controls.Add(Me.txtint50)
        Me.Controls.Add(Me.txtint21)
        Me.Controls.Add(Me.txtint22)
        Me.Controls.Add(Me.txtint23)
        Me.Controls.Add(Me.txtint24)
        Me.Controls.Add(Me.txtint25)
        Me.Controls.Add(Me.txtint26)
        Me.Controls.Add(Me.txtint27)
        Me.Controls.Add(Me.txtint28)
        Me.Controls.Add(Me.txtint29)
        Me.Controls.Add(Me.txtint30)
        Me.Controls.Add(Me.txtint1)
        Me.Controls.Add(Me.txtf1)
        Me.Controls.Add(Me.txtint2)
        Me.Controls.Add(Me.txtf2)
        Me.Controls.Add(Me.txtint4)
        Me.Controls.Add(Me.txtf4)
        Me.Controls.Add(Me.txtint5)
        Me.Controls.Add(Me.txtf5)
        Me.Controls.Add(Me.txtint6)
        Me.Controls.Add(Me.txtf6)
        Me.Controls.Add(Me.txtint3)
        Me.Controls.Add(Me.txtf3)
        Me.Controls.Add(Me.txtint7)
        Me.Controls.Add(Me.txtf7)
        Me.Controls.Add(Me.txtint8)
        Me.Controls.Add(Me.txtf8)
        Me.Controls.Add(Me.txtint9)
        Me.Controls.Add(Me.txtf9)
        Me.Controls.Add(Me.txtint10)
        Me.Controls.Add(Me.txtf10)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.txtf40)
        Me.Controls.Add(Me.txtint40)
        Me.Controls.Add(Me.txtf30)
        Me.Controls.Add(Me.txtf39)
        Me.Controls.Add(Me.txtint39)
        Me.Controls.Add(Me.txtf29)
        Me.Controls.Add(Me.txtf38)
        Me.Controls.Add(Me.txtint38)
        Me.Controls.Add(Me.txtf28)
        Me.Controls.Add(Me.txtf37)
        Me.Controls.Add(Me.txtint37)
        Me.Controls.Add(Me.txtf27)
        Me.Controls.Add(Me.txtf36)
        Me.Controls.Add(Me.txtint36)
        Me.Controls.Add(Me.txtf26)
        Me.Controls.Add(Me.txtf35)
        Me.Controls.Add(Me.txtint35)
        Me.Controls.Add(Me.txtf25)
        Me.Controls.Add(Me.txtf34)
        Me.Controls.Add(Me.txtint34)
        Me.Controls.Add(Me.txtf24)
        Me.Controls.Add(Me.txtf33)
        Me.Controls.Add(Me.txtint33)
        Me.Controls.Add(Me.txtf23)
        Me.Controls.Add(Me.txtf32)
        Me.Controls.Add(Me.txtint32)
        Me.Controls.Add(Me.txtf22)
        Me.Controls.Add(Me.txtf31)
        Me.Controls.Add(Me.txtint31)
        Me.Controls.Add(Me.txtf21)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LabelDemo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(151, 91)
        Me.Name = "frmuser"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "User Specified Hydrograph Data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
