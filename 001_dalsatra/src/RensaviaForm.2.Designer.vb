Partial Class RensaviaForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmmExit = New System.Windows.Forms.Button
        Me.Verifcation = New System.Windows.Forms.Button
        Me.TxtSCH = New System.Windows.Forms.TextBox
        Me.TxtWSPG = New System.Windows.Forms.TextBox
        Me.TxtMORA = New System.Windows.Forms.TextBox
        Me.TxtPLM = New System.Windows.Forms.TextBox
        Me.CbiTextBox = New System.Windows.Forms.TextBox
        Me.TxtCOST = New System.Windows.Forms.TextBox
        Me.TxtPPRO = New System.Windows.Forms.TextBox
        Me.TxtCH1 = New System.Windows.Forms.TextBox
        Me.TxtPIPE = New System.Windows.Forms.TextBox
        Me.TxtHELE2 = New System.Windows.Forms.TextBox
        Me.TxtHELE1 = New System.Windows.Forms.TextBox
        Me.TxtFLSD = New System.Windows.Forms.TextBox
        Me.FlrvTextBox = New System.Windows.Forms.TextBox
        Me.TxtFLCL = New System.Windows.Forms.TextBox
        Me.FlsjTextBox = New System.Windows.Forms.TextBox
        Me.FlknTextBox = New System.Windows.Forms.TextBox
        Me.FlsbTextBox = New System.Windows.Forms.TextBox
        Me.TxtFLOC = New System.Windows.Forms.TextBox
        Me.UhsdTextBox = New System.Windows.Forms.TextBox
        Me.UhrvTextBox = New System.Windows.Forms.TextBox
        Me.UhclTextBox = New System.Windows.Forms.TextBox
        Me.UhsjTextBox = New System.Windows.Forms.TextBox
        Me.UhknTextBox = New System.Windows.Forms.TextBox
        Me.UhsbTextBox = New System.Windows.Forms.TextBox
        Me.TxtUHOC = New System.Windows.Forms.TextBox
        Me.TxtRatOC = New System.Windows.Forms.TextBox
        Me.TxtRATHEC1 = New System.Windows.Forms.TextBox
        Me.TxtRatSD = New System.Windows.Forms.TextBox
        Me.TxtRatRV = New System.Windows.Forms.TextBox
        Me.TxtRatLA = New System.Windows.Forms.TextBox
        Me.TxtRatMora = New System.Windows.Forms.TextBox
        Me.TxtRatCL = New System.Windows.Forms.TextBox
        Me.TxtRatSJ = New System.Windows.Forms.TextBox
        Me.TxtRatKN = New System.Windows.Forms.TextBox
        Me.TxtRatSB = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line2, Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(939, 643)
        Me.ShapeContainer1.TabIndex = 67
        Me.ShapeContainer1.TabStop = False
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 648
        Me.Line2.X2 = 648
        Me.Line2.Y1 = 56
        Me.Line2.Y2 = 696
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 24
        Me.Line1.X2 = 648
        Me.Line1.Y1 = 536
        Me.Line1.Y2 = 536
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(728, 528)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(201, 25)
        Me.ProgressBar1.TabIndex = 66
        Me.ProgressBar1.Visible = False
        '
        'cmmExit
        '
        Me.cmmExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmmExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmExit.Location = New System.Drawing.Point(728, 568)
        Me.cmmExit.Name = "cmmExit"
        Me.cmmExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmExit.Size = New System.Drawing.Size(201, 41)
        Me.cmmExit.TabIndex = 65
        Me.cmmExit.Text = "Exit"
        Me.cmmExit.UseVisualStyleBackColor = False
        '
        'Verifcation
        '
        Me.Verifcation.BackColor = System.Drawing.SystemColors.Control
        Me.Verifcation.Cursor = System.Windows.Forms.Cursors.Default
        Me.Verifcation.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Verifcation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Verifcation.Location = New System.Drawing.Point(728, 480)
        Me.Verifcation.Name = "Verifcation"
        Me.Verifcation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Verifcation.Size = New System.Drawing.Size(201, 41)
        Me.Verifcation.TabIndex = 35
        Me.Verifcation.Text = "Process Codes"
        Me.Verifcation.UseVisualStyleBackColor = False
        '
        'TxtSCH
        '
        Me.TxtSCH.AcceptsReturn = True
        Me.TxtSCH.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSCH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSCH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSCH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSCH.Location = New System.Drawing.Point(864, 344)
        Me.TxtSCH.MaxLength = 9
        Me.TxtSCH.Name = "TxtSCH"
        Me.TxtSCH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSCH.Size = New System.Drawing.Size(121, 20)
        Me.TxtSCH.TabIndex = 34
        '
        'TxtWSPG
        '
        Me.TxtWSPG.AcceptsReturn = True
        Me.TxtWSPG.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSPG.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWSPG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSPG.Location = New System.Drawing.Point(864, 304)
        Me.TxtWSPG.MaxLength = 9
        Me.TxtWSPG.Name = "TxtWSPG"
        Me.TxtWSPG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSPG.Size = New System.Drawing.Size(121, 20)
        Me.TxtWSPG.TabIndex = 33
        '
        'TxtMORA
        '
        Me.TxtMORA.AcceptsReturn = True
        Me.TxtMORA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMORA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMORA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMORA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMORA.Location = New System.Drawing.Point(864, 272)
        Me.TxtMORA.MaxLength = 9
        Me.TxtMORA.Name = "TxtMORA"
        Me.TxtMORA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMORA.Size = New System.Drawing.Size(121, 20)
        Me.TxtMORA.TabIndex = 32
        '
        'TxtPLM
        '
        Me.TxtPLM.AcceptsReturn = True
        Me.TxtPLM.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPLM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPLM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPLM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPLM.Location = New System.Drawing.Point(864, 240)
        Me.TxtPLM.MaxLength = 9
        Me.TxtPLM.Name = "TxtPLM"
        Me.TxtPLM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPLM.Size = New System.Drawing.Size(121, 20)
        Me.TxtPLM.TabIndex = 31
        '
        'CbiTextBox
        '
        Me.CbiTextBox.AcceptsReturn = True
        Me.CbiTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.CbiTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CbiTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbiTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CbiTextBox.Location = New System.Drawing.Point(864, 208)
        Me.CbiTextBox.MaxLength = 9
        Me.CbiTextBox.Name = "CbiTextBox"
        Me.CbiTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CbiTextBox.Size = New System.Drawing.Size(121, 20)
        Me.CbiTextBox.TabIndex = 30
        '
        'TxtCOST
        '
        Me.TxtCOST.AcceptsReturn = True
        Me.TxtCOST.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCOST.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCOST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCOST.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCOST.Location = New System.Drawing.Point(864, 168)
        Me.TxtCOST.MaxLength = 9
        Me.TxtCOST.Name = "TxtCOST"
        Me.TxtCOST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCOST.Size = New System.Drawing.Size(121, 20)
        Me.TxtCOST.TabIndex = 29
        '
        'TxtPPRO
        '
        Me.TxtPPRO.AcceptsReturn = True
        Me.TxtPPRO.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPPRO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPPRO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPPRO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPPRO.Location = New System.Drawing.Point(864, 128)
        Me.TxtPPRO.MaxLength = 9
        Me.TxtPPRO.Name = "TxtPPRO"
        Me.TxtPPRO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPPRO.Size = New System.Drawing.Size(121, 20)
        Me.TxtPPRO.TabIndex = 28
        '
        'TxtCH1
        '
        Me.TxtCH1.AcceptsReturn = True
        Me.TxtCH1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCH1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCH1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCH1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCH1.Location = New System.Drawing.Point(352, 496)
        Me.TxtCH1.MaxLength = 9
        Me.TxtCH1.Name = "TxtCH1"
        Me.TxtCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCH1.Size = New System.Drawing.Size(121, 20)
        Me.TxtCH1.TabIndex = 24
        '
        'TxtPIPE
        '
        Me.TxtPIPE.AcceptsReturn = True
        Me.TxtPIPE.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPIPE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPIPE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPIPE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPIPE.Location = New System.Drawing.Point(192, 616)
        Me.TxtPIPE.MaxLength = 9
        Me.TxtPIPE.Name = "TxtPIPE"
        Me.TxtPIPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPIPE.Size = New System.Drawing.Size(121, 20)
        Me.TxtPIPE.TabIndex = 27
        '
        'TxtHELE2
        '
        Me.TxtHELE2.AcceptsReturn = True
        Me.TxtHELE2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHELE2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHELE2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHELE2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHELE2.Location = New System.Drawing.Point(496, 576)
        Me.TxtHELE2.MaxLength = 9
        Me.TxtHELE2.Name = "TxtHELE2"
        Me.TxtHELE2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHELE2.Size = New System.Drawing.Size(121, 20)
        Me.TxtHELE2.TabIndex = 26
        '
        'TxtHELE1
        '
        Me.TxtHELE1.AcceptsReturn = True
        Me.TxtHELE1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHELE1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHELE1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHELE1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHELE1.Location = New System.Drawing.Point(192, 576)
        Me.TxtHELE1.MaxLength = 9
        Me.TxtHELE1.Name = "TxtHELE1"
        Me.TxtHELE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHELE1.Size = New System.Drawing.Size(121, 20)
        Me.TxtHELE1.TabIndex = 25
        '
        'TxtFLSD
        '
        Me.TxtFLSD.AcceptsReturn = True
        Me.TxtFLSD.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFLSD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFLSD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFLSD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFLSD.Location = New System.Drawing.Point(496, 416)
        Me.TxtFLSD.MaxLength = 9
        Me.TxtFLSD.Name = "TxtFLSD"
        Me.TxtFLSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFLSD.Size = New System.Drawing.Size(113, 20)
        Me.TxtFLSD.TabIndex = 23
        '
        'FlrvTextBox
        '
        Me.FlrvTextBox.AcceptsReturn = True
        Me.FlrvTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FlrvTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FlrvTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlrvTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FlrvTextBox.Location = New System.Drawing.Point(496, 384)
        Me.FlrvTextBox.MaxLength = 9
        Me.FlrvTextBox.Name = "FlrvTextBox"
        Me.FlrvTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlrvTextBox.Size = New System.Drawing.Size(113, 20)
        Me.FlrvTextBox.TabIndex = 22
        '
        'TxtFLCL
        '
        Me.TxtFLCL.AcceptsReturn = True
        Me.TxtFLCL.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFLCL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFLCL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFLCL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFLCL.Location = New System.Drawing.Point(496, 272)
        Me.TxtFLCL.MaxLength = 9
        Me.TxtFLCL.Name = "TxtFLCL"
        Me.TxtFLCL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFLCL.Size = New System.Drawing.Size(113, 20)
        Me.TxtFLCL.TabIndex = 21
        '
        'FlsjTextBox
        '
        Me.FlsjTextBox.AcceptsReturn = True
        Me.FlsjTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FlsjTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FlsjTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlsjTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FlsjTextBox.Location = New System.Drawing.Point(496, 240)
        Me.FlsjTextBox.MaxLength = 9
        Me.FlsjTextBox.Name = "FlsjTextBox"
        Me.FlsjTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlsjTextBox.Size = New System.Drawing.Size(113, 20)
        Me.FlsjTextBox.TabIndex = 20
        '
        'FlknTextBox
        '
        Me.FlknTextBox.AcceptsReturn = True
        Me.FlknTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FlknTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FlknTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlknTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FlknTextBox.Location = New System.Drawing.Point(496, 200)
        Me.FlknTextBox.MaxLength = 9
        Me.FlknTextBox.Name = "FlknTextBox"
        Me.FlknTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlknTextBox.Size = New System.Drawing.Size(113, 20)
        Me.FlknTextBox.TabIndex = 19
        '
        'FlsbTextBox
        '
        Me.FlsbTextBox.AcceptsReturn = True
        Me.FlsbTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FlsbTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FlsbTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlsbTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FlsbTextBox.Location = New System.Drawing.Point(496, 160)
        Me.FlsbTextBox.MaxLength = 9
        Me.FlsbTextBox.Name = "FlsbTextBox"
        Me.FlsbTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FlsbTextBox.Size = New System.Drawing.Size(113, 20)
        Me.FlsbTextBox.TabIndex = 18
        '
        'TxtFLOC
        '
        Me.TxtFLOC.AcceptsReturn = True
        Me.TxtFLOC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFLOC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFLOC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFLOC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFLOC.Location = New System.Drawing.Point(496, 128)
        Me.TxtFLOC.MaxLength = 9
        Me.TxtFLOC.Name = "TxtFLOC"
        Me.TxtFLOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFLOC.Size = New System.Drawing.Size(113, 20)
        Me.TxtFLOC.TabIndex = 17
        '
        'UhsdTextBox
        '
        Me.UhsdTextBox.AcceptsReturn = True
        Me.UhsdTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhsdTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhsdTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhsdTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhsdTextBox.Location = New System.Drawing.Point(352, 416)
        Me.UhsdTextBox.MaxLength = 9
        Me.UhsdTextBox.Name = "UhsdTextBox"
        Me.UhsdTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhsdTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhsdTextBox.TabIndex = 16
        '
        'UhrvTextBox
        '
        Me.UhrvTextBox.AcceptsReturn = True
        Me.UhrvTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhrvTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhrvTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhrvTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhrvTextBox.Location = New System.Drawing.Point(352, 384)
        Me.UhrvTextBox.MaxLength = 9
        Me.UhrvTextBox.Name = "UhrvTextBox"
        Me.UhrvTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhrvTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhrvTextBox.TabIndex = 15
        '
        'UhclTextBox
        '
        Me.UhclTextBox.AcceptsReturn = True
        Me.UhclTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhclTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhclTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhclTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhclTextBox.Location = New System.Drawing.Point(352, 272)
        Me.UhclTextBox.MaxLength = 9
        Me.UhclTextBox.Name = "UhclTextBox"
        Me.UhclTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhclTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhclTextBox.TabIndex = 14
        '
        'UhsjTextBox
        '
        Me.UhsjTextBox.AcceptsReturn = True
        Me.UhsjTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhsjTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhsjTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhsjTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhsjTextBox.Location = New System.Drawing.Point(352, 240)
        Me.UhsjTextBox.MaxLength = 9
        Me.UhsjTextBox.Name = "UhsjTextBox"
        Me.UhsjTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhsjTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhsjTextBox.TabIndex = 13
        '
        'UhknTextBox
        '
        Me.UhknTextBox.AcceptsReturn = True
        Me.UhknTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhknTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhknTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhknTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhknTextBox.Location = New System.Drawing.Point(352, 200)
        Me.UhknTextBox.MaxLength = 9
        Me.UhknTextBox.Name = "UhknTextBox"
        Me.UhknTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhknTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhknTextBox.TabIndex = 12
        '
        'UhsbTextBox
        '
        Me.UhsbTextBox.AcceptsReturn = True
        Me.UhsbTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UhsbTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UhsbTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UhsbTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UhsbTextBox.Location = New System.Drawing.Point(352, 160)
        Me.UhsbTextBox.MaxLength = 9
        Me.UhsbTextBox.Name = "UhsbTextBox"
        Me.UhsbTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UhsbTextBox.Size = New System.Drawing.Size(121, 20)
        Me.UhsbTextBox.TabIndex = 11
        '
        'TxtUHOC
        '
        Me.TxtUHOC.AcceptsReturn = True
        Me.TxtUHOC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUHOC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUHOC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUHOC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUHOC.Location = New System.Drawing.Point(352, 128)
        Me.TxtUHOC.MaxLength = 9
        Me.TxtUHOC.Name = "TxtUHOC"
        Me.TxtUHOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUHOC.Size = New System.Drawing.Size(121, 20)
        Me.TxtUHOC.TabIndex = 10
        '
        'TxtRatOC
        '
        Me.TxtRatOC.AcceptsReturn = True
        Me.TxtRatOC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatOC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatOC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatOC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatOC.Location = New System.Drawing.Point(192, 128)
        Me.TxtRatOC.MaxLength = 9
        Me.TxtRatOC.Name = "TxtRatOC"
        Me.TxtRatOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatOC.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatOC.TabIndex = 0
        '
        'TxtRATHEC1
        '
        Me.TxtRATHEC1.AcceptsReturn = True
        Me.TxtRATHEC1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRATHEC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRATHEC1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRATHEC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRATHEC1.Location = New System.Drawing.Point(192, 456)
        Me.TxtRATHEC1.MaxLength = 9
        Me.TxtRATHEC1.Name = "TxtRATHEC1"
        Me.TxtRATHEC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRATHEC1.Size = New System.Drawing.Size(121, 20)
        Me.TxtRATHEC1.TabIndex = 9
        '
        'TxtRatSD
        '
        Me.TxtRatSD.AcceptsReturn = True
        Me.TxtRatSD.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatSD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatSD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatSD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatSD.Location = New System.Drawing.Point(192, 419)
        Me.TxtRatSD.MaxLength = 9
        Me.TxtRatSD.Name = "TxtRatSD"
        Me.TxtRatSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatSD.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatSD.TabIndex = 8
        '
        'TxtRatRV
        '
        Me.TxtRatRV.AcceptsReturn = True
        Me.TxtRatRV.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatRV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatRV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatRV.Location = New System.Drawing.Point(192, 383)
        Me.TxtRatRV.MaxLength = 9
        Me.TxtRatRV.Name = "TxtRatRV"
        Me.TxtRatRV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatRV.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatRV.TabIndex = 7
        '
        'TxtRatLA
        '
        Me.TxtRatLA.AcceptsReturn = True
        Me.TxtRatLA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatLA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatLA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatLA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatLA.Location = New System.Drawing.Point(192, 346)
        Me.TxtRatLA.MaxLength = 9
        Me.TxtRatLA.Name = "TxtRatLA"
        Me.TxtRatLA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatLA.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatLA.TabIndex = 6
        '
        'TxtRatMora
        '
        Me.TxtRatMora.AcceptsReturn = True
        Me.TxtRatMora.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatMora.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatMora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatMora.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatMora.Location = New System.Drawing.Point(192, 310)
        Me.TxtRatMora.MaxLength = 9
        Me.TxtRatMora.Name = "TxtRatMora"
        Me.TxtRatMora.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatMora.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatMora.TabIndex = 5
        '
        'TxtRatCL
        '
        Me.TxtRatCL.AcceptsReturn = True
        Me.TxtRatCL.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatCL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatCL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatCL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatCL.Location = New System.Drawing.Point(192, 274)
        Me.TxtRatCL.MaxLength = 9
        Me.TxtRatCL.Name = "TxtRatCL"
        Me.TxtRatCL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatCL.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatCL.TabIndex = 4
        '
        'TxtRatSJ
        '
        Me.TxtRatSJ.AcceptsReturn = True
        Me.TxtRatSJ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatSJ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatSJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatSJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatSJ.Location = New System.Drawing.Point(192, 237)
        Me.TxtRatSJ.MaxLength = 9
        Me.TxtRatSJ.Name = "TxtRatSJ"
        Me.TxtRatSJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatSJ.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatSJ.TabIndex = 3
        '
        'TxtRatKN
        '
        Me.TxtRatKN.AcceptsReturn = True
        Me.TxtRatKN.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatKN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatKN.Location = New System.Drawing.Point(192, 201)
        Me.TxtRatKN.MaxLength = 9
        Me.TxtRatKN.Name = "TxtRatKN"
        Me.TxtRatKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatKN.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatKN.TabIndex = 2
        '
        'TxtRatSB
        '
        Me.TxtRatSB.AcceptsReturn = True
        Me.TxtRatSB.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRatSB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRatSB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRatSB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRatSB.Location = New System.Drawing.Point(192, 164)
        Me.TxtRatSB.MaxLength = 9
        Me.TxtRatSB.Name = "TxtRatSB"
        Me.TxtRatSB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRatSB.Size = New System.Drawing.Size(121, 20)
        Me.TxtRatSB.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(680, 244)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(169, 17)
        Me.Label26.TabIndex = 64
        Me.Label26.Text = "Pollutant Loading Module"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(32, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(153, 17)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "County of San Joaquin"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(656, 348)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(193, 17)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "MPD Link-Node Model Schematic"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(688, 308)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(161, 17)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "WSPG Interface Module"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(672, 276)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(177, 17)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "MORA Interface Module"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(680, 212)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(169, 17)
        Me.Label25.TabIndex = 59
        Me.Label25.Text = "Cost-to-Benefit Index (CBI)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(680, 172)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(169, 17)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "Cost Manager"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(696, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(153, 17)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "Pre- and Post- Processor"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(680, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(257, 49)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "Stormwater Information Management Systems"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(72, 500)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(273, 17)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "Small Area Unit Hydrograph (CH1)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(32, 620)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(153, 17)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "Pipeflow"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(352, 580)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(137, 17)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = "Hydraulic Element II"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(32, 580)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(153, 17)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Hydraulic Element I"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(56, 544)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(257, 25)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "Hydraulic Programs:"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(40, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(177, 25)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "Hydrology Programs:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(496, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(113, 17)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "Link-Node Module"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(344, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(153, 17)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "Unit Hydrograph Module"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(32, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(153, 17)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "County of Orange"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(32, 279)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(153, 15)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "City of Coalinga"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(344, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(265, 17)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Flood Routing Method:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(32, 460)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(153, 17)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "HEC-1 Preprocessor"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(32, 423)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(153, 17)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "County of San Diego"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(32, 387)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(153, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "County of Riverside"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(32, 350)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(153, 17)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "City of Los Angeles"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(32, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(153, 17)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "County of Kern"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(32, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(153, 17)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "County of San Bernardino"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(32, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(153, 33)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "     County of Los Angeles:       F0601 Preprocessor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(192, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 17)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Rational Method:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(256, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(377, 33)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "RENSAVIA PROGRAM AUTHORIZATION"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RensaviaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(939, 643)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cmmExit)
        Me.Controls.Add(Me.Verifcation)
        Me.Controls.Add(Me.TxtSCH)
        Me.Controls.Add(Me.TxtWSPG)
        Me.Controls.Add(Me.TxtMORA)
        Me.Controls.Add(Me.TxtPLM)
        Me.Controls.Add(Me.CbiTextBox)
        Me.Controls.Add(Me.TxtCOST)
        Me.Controls.Add(Me.TxtPPRO)
        Me.Controls.Add(Me.TxtCH1)
        Me.Controls.Add(Me.TxtPIPE)
        Me.Controls.Add(Me.TxtHELE2)
        Me.Controls.Add(Me.TxtHELE1)
        Me.Controls.Add(Me.TxtFLSD)
        Me.Controls.Add(Me.FlrvTextBox)
        Me.Controls.Add(Me.TxtFLCL)
        Me.Controls.Add(Me.FlsjTextBox)
        Me.Controls.Add(Me.FlknTextBox)
        Me.Controls.Add(Me.FlsbTextBox)
        Me.Controls.Add(Me.TxtFLOC)
        Me.Controls.Add(Me.UhsdTextBox)
        Me.Controls.Add(Me.UhrvTextBox)
        Me.Controls.Add(Me.UhclTextBox)
        Me.Controls.Add(Me.UhsjTextBox)
        Me.Controls.Add(Me.UhknTextBox)
        Me.Controls.Add(Me.UhsbTextBox)
        Me.Controls.Add(Me.TxtUHOC)
        Me.Controls.Add(Me.TxtRatOC)
        Me.Controls.Add(Me.TxtRATHEC1)
        Me.Controls.Add(Me.TxtRatSD)
        Me.Controls.Add(Me.TxtRatRV)
        Me.Controls.Add(Me.TxtRatLA)
        Me.Controls.Add(Me.TxtRatMora)
        Me.Controls.Add(Me.TxtRatCL)
        Me.Controls.Add(Me.TxtRatSJ)
        Me.Controls.Add(Me.TxtRatKN)
        Me.Controls.Add(Me.TxtRatSB)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 27)
        Me.Name = "RensaviaForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENSAVIA PROGRAM AUTHORIZATION"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
