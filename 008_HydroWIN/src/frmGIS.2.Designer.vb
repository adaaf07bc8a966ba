Partial Class frmGIS
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGIS))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.cmd3DI = New System.Windows.Forms.Button
        Me.cmd3DH = New System.Windows.Forms.Button
        Me.cmd3DG = New System.Windows.Forms.Button
        Me.cmd3DF = New System.Windows.Forms.Button
        Me.cmd3DE = New System.Windows.Forms.Button
        Me.cmd3DD = New System.Windows.Forms.Button
        Me.cmd3DC = New System.Windows.Forms.Button
        Me.cmd3DB = New System.Windows.Forms.Button
        Me.cmd3DA = New System.Windows.Forms.Button
        Me.frmPrint = New System.Windows.Forms.GroupBox
        Me.cmdPrintSubareas = New System.Windows.Forms.Button
        Me.cmdPrintLinks = New System.Windows.Forms.Button
        Me.cmdPrintNodes = New System.Windows.Forms.Button
        Me.picPalette = New System.Windows.Forms.PictureBox
        Me.cmdINFO = New System.Windows.Forms.Button
        Me.cmdDONE = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line120 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line119 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line118 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line117 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line116 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line115 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line114 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line113 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line112 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line111 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line110 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line109 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line108 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line107 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line106 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line105 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line104 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line103 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line102 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line101 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line100 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line99 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line98 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line97 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line96 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line95 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line94 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line93 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line92 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line91 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line90 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line89 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line88 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line87 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line86 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line85 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line84 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line83 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line82 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line81 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line80 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line79 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line78 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line77 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line76 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line75 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line74 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line73 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line72 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line71 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line70 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line69 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line68 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line67 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line66 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line65 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line64 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line63 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line62 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line61 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line60 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line59 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line58 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line57 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line56 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line55 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line54 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line53 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line52 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line51 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line50 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line49 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line48 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line47 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line46 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line45 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line44 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblI = New System.Windows.Forms.Label
        Me.Line43 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line42 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line41 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line40 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line39 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblF = New System.Windows.Forms.Label
        Me.lblG = New System.Windows.Forms.Label
        Me.Line38 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line37 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line36 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line35 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line34 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line33 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line32 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line31 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line30 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line29 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblH = New System.Windows.Forms.Label
        Me.Line28 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line27 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line26 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line25 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblE = New System.Windows.Forms.Label
        Me.lblD = New System.Windows.Forms.Label
        Me.Line21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblC = New System.Windows.Forms.Label
        Me.Line11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblB = New System.Windows.Forms.Label
        Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblA = New System.Windows.Forms.Label
        Me.frmPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmGIS
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "GIS: Geographic Information Systems                       "
        Me.ClientSize = New System.Drawing.Size(597, 446)
        Me.Location = New System.Drawing.Point(34, 91)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmGIS"
        '
        'cmd3DI
        '
        Me.cmd3DI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DI.Size = New System.Drawing.Size(97, 73)
        Me.cmd3DI.Location = New System.Drawing.Point(488, 328)
        Me.cmd3DI.TabIndex = 25
        Me.cmd3DI.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DI.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DI.CausesValidation = True
        Me.cmd3DI.Enabled = True
        Me.cmd3DI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DI.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DI.TabStop = True
        Me.cmd3DI.Name = "cmd3DI"
        '
        'cmd3DH
        '
        Me.cmd3DH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DH.Size = New System.Drawing.Size(129, 97)
        Me.cmd3DH.Location = New System.Drawing.Point(320, 336)
        Me.cmd3DH.TabIndex = 24
        Me.cmd3DH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DH.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DH.CausesValidation = True
        Me.cmd3DH.Enabled = True
        Me.cmd3DH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DH.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DH.TabStop = True
        Me.cmd3DH.Name = "cmd3DH"
        '
        'cmd3DG
        '
        Me.cmd3DG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DG.Size = New System.Drawing.Size(113, 97)
        Me.cmd3DG.Location = New System.Drawing.Point(184, 336)
        Me.cmd3DG.TabIndex = 23
        Me.cmd3DG.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DG.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DG.CausesValidation = True
        Me.cmd3DG.Enabled = True
        Me.cmd3DG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DG.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DG.TabStop = True
        Me.cmd3DG.Name = "cmd3DG"
        '
        'cmd3DF
        '
        Me.cmd3DF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DF.Size = New System.Drawing.Size(145, 97)
        Me.cmd3DF.Location = New System.Drawing.Point(16, 336)
        Me.cmd3DF.TabIndex = 22
        Me.cmd3DF.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DF.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DF.CausesValidation = True
        Me.cmd3DF.Enabled = True
        Me.cmd3DF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DF.TabStop = True
        Me.cmd3DF.Name = "cmd3DF"
        '
        'cmd3DE
        '
        Me.cmd3DE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DE.Size = New System.Drawing.Size(257, 65)
        Me.cmd3DE.Location = New System.Drawing.Point(136, 200)
        Me.cmd3DE.TabIndex = 21
        Me.cmd3DE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DE.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DE.CausesValidation = True
        Me.cmd3DE.Enabled = True
        Me.cmd3DE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DE.TabStop = True
        Me.cmd3DE.Name = "cmd3DE"
        '
        'cmd3DD
        '
        Me.cmd3DD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DD.Size = New System.Drawing.Size(121, 121)
        Me.cmd3DD.Location = New System.Drawing.Point(464, 48)
        Me.cmd3DD.TabIndex = 20
        Me.cmd3DD.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DD.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DD.CausesValidation = True
        Me.cmd3DD.Enabled = True
        Me.cmd3DD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DD.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DD.TabStop = True
        Me.cmd3DD.Name = "cmd3DD"
        '
        'cmd3DC
        '
        Me.cmd3DC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DC.Size = New System.Drawing.Size(137, 113)
        Me.cmd3DC.Location = New System.Drawing.Point(296, 56)
        Me.cmd3DC.TabIndex = 19
        Me.cmd3DC.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DC.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DC.CausesValidation = True
        Me.cmd3DC.Enabled = True
        Me.cmd3DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DC.TabStop = True
        Me.cmd3DC.Name = "cmd3DC"
        '
        'cmd3DB
        '
        Me.cmd3DB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DB.Size = New System.Drawing.Size(113, 121)
        Me.cmd3DB.Location = New System.Drawing.Point(152, 48)
        Me.cmd3DB.TabIndex = 18
        Me.cmd3DB.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DB.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DB.CausesValidation = True
        Me.cmd3DB.Enabled = True
        Me.cmd3DB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DB.TabStop = True
        Me.cmd3DB.Name = "cmd3DB"
        '
        'cmd3DA
        '
        Me.cmd3DA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3DA.Size = New System.Drawing.Size(105, 217)
        Me.cmd3DA.Location = New System.Drawing.Point(16, 48)
        Me.cmd3DA.TabIndex = 17
        Me.cmd3DA.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3DA.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3DA.CausesValidation = True
        Me.cmd3DA.Enabled = True
        Me.cmd3DA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3DA.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3DA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3DA.TabStop = True
        Me.cmd3DA.Name = "cmd3DA"
        '
        'frmPrint
        '
        Me.frmPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frmPrint.Text = "Print"
        Me.frmPrint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.frmPrint.Size = New System.Drawing.Size(189, 45)
        Me.frmPrint.Location = New System.Drawing.Point(396, 220)
        Me.frmPrint.TabIndex = 12
        Me.frmPrint.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPrint.Enabled = True
        Me.frmPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmPrint.Visible = True
        Me.frmPrint.Padding = New System.Windows.Forms.Padding(0)
        Me.frmPrint.Name = "frmPrint"
        '
        'cmdPrintSubareas
        '
        Me.cmdPrintSubareas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrintSubareas.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintSubareas.Text = "Subareas"
        Me.cmdPrintSubareas.Size = New System.Drawing.Size(65, 21)
        Me.cmdPrintSubareas.Location = New System.Drawing.Point(120, 20)
        Me.cmdPrintSubareas.TabIndex = 15
        Me.cmdPrintSubareas.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintSubareas.CausesValidation = True
        Me.cmdPrintSubareas.Enabled = True
        Me.cmdPrintSubareas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintSubareas.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintSubareas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintSubareas.TabStop = True
        Me.cmdPrintSubareas.Name = "cmdPrintSubareas"
        '
        'cmdPrintLinks
        '
        Me.cmdPrintLinks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrintLinks.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintLinks.Text = "Links"
        Me.cmdPrintLinks.Size = New System.Drawing.Size(49, 21)
        Me.cmdPrintLinks.Location = New System.Drawing.Point(64, 20)
        Me.cmdPrintLinks.TabIndex = 14
        Me.cmdPrintLinks.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintLinks.CausesValidation = True
        Me.cmdPrintLinks.Enabled = True
        Me.cmdPrintLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintLinks.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintLinks.TabStop = True
        Me.cmdPrintLinks.Name = "cmdPrintLinks"
        '
        'cmdPrintNodes
        '
        Me.cmdPrintNodes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrintNodes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintNodes.Text = "Nodes"
        Me.cmdPrintNodes.Size = New System.Drawing.Size(53, 21)
        Me.cmdPrintNodes.Location = New System.Drawing.Point(4, 20)
        Me.cmdPrintNodes.TabIndex = 13
        Me.cmdPrintNodes.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintNodes.CausesValidation = True
        Me.cmdPrintNodes.Enabled = True
        Me.cmdPrintNodes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintNodes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintNodes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintNodes.TabStop = True
        Me.cmdPrintNodes.Name = "cmdPrintNodes"
        '
        'picPalette
        '
        Me.picPalette.BackColor = System.Drawing.SystemColors.Window
        Me.picPalette.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picPalette.Size = New System.Drawing.Size(25, 21)
        Me.picPalette.Location = New System.Drawing.Point(612, 176)
        Me.picPalette.Image = CType(resources.GetObject("picPalette.Image"), System.Drawing.Image)
        Me.picPalette.TabIndex = 11
        Me.picPalette.Visible = False
        Me.picPalette.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picPalette.Dock = System.Windows.Forms.DockStyle.None
        Me.picPalette.CausesValidation = True
        Me.picPalette.Enabled = True
        Me.picPalette.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPalette.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPalette.TabStop = True
        Me.picPalette.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picPalette.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPalette.Name = "picPalette"
        '
        'cmdINFO
        '
        Me.cmdINFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdINFO.BackColor = System.Drawing.SystemColors.Control
        Me.cmdINFO.Text = "Information"
        Me.cmdINFO.Size = New System.Drawing.Size(77, 25)
        Me.cmdINFO.Location = New System.Drawing.Point(460, 416)
        Me.cmdINFO.TabIndex = 0
        Me.cmdINFO.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdINFO.CausesValidation = True
        Me.cmdINFO.Enabled = True
        Me.cmdINFO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdINFO.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdINFO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdINFO.TabStop = True
        Me.cmdINFO.Name = "cmdINFO"
        '
        'cmdDONE
        '
        Me.cmdDONE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDONE.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdDONE
        Me.cmdDONE.Text = "Done"
        Me.cmdDONE.Size = New System.Drawing.Size(45, 25)
        Me.cmdDONE.Location = New System.Drawing.Point(544, 416)
        Me.cmdDONE.TabIndex = 1
        Me.cmdDONE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDONE.CausesValidation = True
        Me.cmdDONE.Enabled = True
        Me.cmdDONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDONE.TabStop = True
        Me.cmdDONE.Name = "cmdDONE"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Size = New System.Drawing.Size(225, 17)
        Me.Label1.Location = New System.Drawing.Point(368, 0)
        Me.Label1.TabIndex = 16
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'Line120
        '
        Me.Line120.X1 = 474
        Me.Line120.X2 = 474
        Me.Line120.Y1 = 368
        Me.Line120.Y2 = 358
        Me.Line120.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line120.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line120.BorderWidth = 1
        Me.Line120.Visible = True
        Me.Line120.Name = "Line120"
        '
        'Line119
        '
        Me.Line119.X1 = 474
        Me.Line119.X2 = 474
        Me.Line119.Y1 = 330
        Me.Line119.Y2 = 340
        Me.Line119.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line119.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line119.BorderWidth = 1
        Me.Line119.Visible = True
        Me.Line119.Name = "Line119"
        '
        'Line118
        '
        Me.Line118.X1 = 458
        Me.Line118.X2 = 474
        Me.Line118.Y1 = 348
        Me.Line118.Y2 = 368
        Me.Line118.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line118.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line118.BorderWidth = 1
        Me.Line118.Visible = True
        Me.Line118.Name = "Line118"
        '
        'Line117
        '
        Me.Line117.X1 = 458
        Me.Line117.X2 = 474
        Me.Line117.Y1 = 348
        Me.Line117.Y2 = 330
        Me.Line117.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line117.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line117.BorderWidth = 1
        Me.Line117.Visible = True
        Me.Line117.Name = "Line117"
        '
        'Line116
        '
        Me.Line116.X1 = 474
        Me.Line116.X2 = 480
        Me.Line116.Y1 = 340
        Me.Line116.Y2 = 340
        Me.Line116.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line116.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line116.BorderWidth = 1
        Me.Line116.Visible = True
        Me.Line116.Name = "Line116"
        '
        'Line115
        '
        Me.Line115.X1 = 474
        Me.Line115.X2 = 480
        Me.Line115.Y1 = 358
        Me.Line115.Y2 = 358
        Me.Line115.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line115.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line115.BorderWidth = 1
        Me.Line115.Visible = True
        Me.Line115.Name = "Line115"
        '
        'Line114
        '
        Me.Line114.X1 = 392
        Me.Line114.X2 = 410
        Me.Line114.Y1 = 284
        Me.Line114.Y2 = 268
        Me.Line114.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line114.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line114.BorderWidth = 1
        Me.Line114.Visible = True
        Me.Line114.Name = "Line114"
        '
        'Line113
        '
        Me.Line113.X1 = 428
        Me.Line113.X2 = 410
        Me.Line113.Y1 = 284
        Me.Line113.Y2 = 268
        Me.Line113.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line113.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line113.BorderWidth = 1
        Me.Line113.Visible = True
        Me.Line113.Name = "Line113"
        '
        'Line112
        '
        Me.Line112.X1 = 418
        Me.Line112.X2 = 428
        Me.Line112.Y1 = 284
        Me.Line112.Y2 = 284
        Me.Line112.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line112.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line112.BorderWidth = 1
        Me.Line112.Visible = True
        Me.Line112.Name = "Line112"
        '
        'Line111
        '
        Me.Line111.X1 = 402
        Me.Line111.X2 = 392
        Me.Line111.Y1 = 284
        Me.Line111.Y2 = 284
        Me.Line111.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line111.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line111.BorderWidth = 1
        Me.Line111.Visible = True
        Me.Line111.Name = "Line111"
        '
        'Line110
        '
        Me.Line110.X1 = 418
        Me.Line110.X2 = 418
        Me.Line110.Y1 = 284
        Me.Line110.Y2 = 288
        Me.Line110.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line110.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line110.BorderWidth = 1
        Me.Line110.Visible = True
        Me.Line110.Name = "Line110"
        '
        'Line109
        '
        Me.Line109.X1 = 402
        Me.Line109.X2 = 402
        Me.Line109.Y1 = 284
        Me.Line109.Y2 = 288
        Me.Line109.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line109.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line109.BorderWidth = 1
        Me.Line109.Visible = True
        Me.Line109.Name = "Line109"
        '
        'Line108
        '
        Me.Line108.X1 = 248
        Me.Line108.X2 = 266
        Me.Line108.Y1 = 284
        Me.Line108.Y2 = 268
        Me.Line108.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line108.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line108.BorderWidth = 1
        Me.Line108.Visible = True
        Me.Line108.Name = "Line108"
        '
        'Line107
        '
        Me.Line107.X1 = 284
        Me.Line107.X2 = 266
        Me.Line107.Y1 = 284
        Me.Line107.Y2 = 268
        Me.Line107.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line107.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line107.BorderWidth = 1
        Me.Line107.Visible = True
        Me.Line107.Name = "Line107"
        '
        'Line106
        '
        Me.Line106.X1 = 274
        Me.Line106.X2 = 284
        Me.Line106.Y1 = 284
        Me.Line106.Y2 = 284
        Me.Line106.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line106.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line106.BorderWidth = 1
        Me.Line106.Visible = True
        Me.Line106.Name = "Line106"
        '
        'Line105
        '
        Me.Line105.X1 = 258
        Me.Line105.X2 = 248
        Me.Line105.Y1 = 284
        Me.Line105.Y2 = 284
        Me.Line105.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line105.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line105.BorderWidth = 1
        Me.Line105.Visible = True
        Me.Line105.Name = "Line105"
        '
        'Line104
        '
        Me.Line104.X1 = 274
        Me.Line104.X2 = 274
        Me.Line104.Y1 = 284
        Me.Line104.Y2 = 288
        Me.Line104.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line104.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line104.BorderWidth = 1
        Me.Line104.Visible = True
        Me.Line104.Name = "Line104"
        '
        'Line103
        '
        Me.Line103.X1 = 258
        Me.Line103.X2 = 258
        Me.Line103.Y1 = 284
        Me.Line103.Y2 = 288
        Me.Line103.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line103.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line103.BorderWidth = 1
        Me.Line103.Visible = True
        Me.Line103.Name = "Line103"
        '
        'Line102
        '
        Me.Line102.X1 = 72
        Me.Line102.X2 = 90
        Me.Line102.Y1 = 284
        Me.Line102.Y2 = 268
        Me.Line102.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line102.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line102.BorderWidth = 1
        Me.Line102.Visible = True
        Me.Line102.Name = "Line102"
        '
        'Line101
        '
        Me.Line101.X1 = 108
        Me.Line101.X2 = 90
        Me.Line101.Y1 = 284
        Me.Line101.Y2 = 268
        Me.Line101.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line101.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line101.BorderWidth = 1
        Me.Line101.Visible = True
        Me.Line101.Name = "Line101"
        '
        'Line100
        '
        Me.Line100.X1 = 98
        Me.Line100.X2 = 108
        Me.Line100.Y1 = 284
        Me.Line100.Y2 = 284
        Me.Line100.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line100.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line100.BorderWidth = 1
        Me.Line100.Visible = True
        Me.Line100.Name = "Line100"
        '
        'Line99
        '
        Me.Line99.X1 = 82
        Me.Line99.X2 = 72
        Me.Line99.Y1 = 284
        Me.Line99.Y2 = 284
        Me.Line99.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line99.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line99.BorderWidth = 1
        Me.Line99.Visible = True
        Me.Line99.Name = "Line99"
        '
        'Line98
        '
        Me.Line98.X1 = 98
        Me.Line98.X2 = 98
        Me.Line98.Y1 = 284
        Me.Line98.Y2 = 288
        Me.Line98.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line98.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line98.BorderWidth = 1
        Me.Line98.Visible = True
        Me.Line98.Name = "Line98"
        '
        'Line97
        '
        Me.Line97.X1 = 82
        Me.Line97.X2 = 82
        Me.Line97.Y1 = 284
        Me.Line97.Y2 = 288
        Me.Line97.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line97.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line97.BorderWidth = 1
        Me.Line97.Visible = True
        Me.Line97.Name = "Line97"
        '
        'Line96
        '
        Me.Line96.X1 = 40
        Me.Line96.X2 = 58
        Me.Line96.Y1 = 288
        Me.Line96.Y2 = 272
        Me.Line96.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line96.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line96.BorderWidth = 1
        Me.Line96.Visible = True
        Me.Line96.Name = "Line96"
        '
        'Line95
        '
        Me.Line95.X1 = 40
        Me.Line95.X2 = 22
        Me.Line95.Y1 = 288
        Me.Line95.Y2 = 272
        Me.Line95.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line95.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line95.BorderWidth = 1
        Me.Line95.Visible = True
        Me.Line95.Name = "Line95"
        '
        'Line94
        '
        Me.Line94.X1 = 48
        Me.Line94.X2 = 58
        Me.Line94.Y1 = 272
        Me.Line94.Y2 = 272
        Me.Line94.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line94.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line94.BorderWidth = 1
        Me.Line94.Visible = True
        Me.Line94.Name = "Line94"
        '
        'Line93
        '
        Me.Line93.X1 = 32
        Me.Line93.X2 = 22
        Me.Line93.Y1 = 272
        Me.Line93.Y2 = 272
        Me.Line93.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line93.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line93.BorderWidth = 1
        Me.Line93.Visible = True
        Me.Line93.Name = "Line93"
        '
        'Line92
        '
        Me.Line92.X1 = 48
        Me.Line92.X2 = 48
        Me.Line92.Y1 = 268
        Me.Line92.Y2 = 272
        Me.Line92.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line92.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line92.BorderWidth = 1
        Me.Line92.Visible = True
        Me.Line92.Name = "Line92"
        '
        'Line91
        '
        Me.Line91.X1 = 32
        Me.Line91.X2 = 32
        Me.Line91.Y1 = 268
        Me.Line91.Y2 = 272
        Me.Line91.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line91.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line91.BorderWidth = 1
        Me.Line91.Visible = True
        Me.Line91.Name = "Line91"
        '
        'Line90
        '
        Me.Line90.X1 = 150
        Me.Line90.X2 = 168
        Me.Line90.Y1 = 288
        Me.Line90.Y2 = 272
        Me.Line90.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line90.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line90.BorderWidth = 1
        Me.Line90.Visible = True
        Me.Line90.Name = "Line90"
        '
        'Line89
        '
        Me.Line89.X1 = 150
        Me.Line89.X2 = 132
        Me.Line89.Y1 = 288
        Me.Line89.Y2 = 272
        Me.Line89.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line89.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line89.BorderWidth = 1
        Me.Line89.Visible = True
        Me.Line89.Name = "Line89"
        '
        'Line88
        '
        Me.Line88.X1 = 160
        Me.Line88.X2 = 168
        Me.Line88.Y1 = 272
        Me.Line88.Y2 = 272
        Me.Line88.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line88.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line88.BorderWidth = 1
        Me.Line88.Visible = True
        Me.Line88.Name = "Line88"
        '
        'Line87
        '
        Me.Line87.X1 = 142
        Me.Line87.X2 = 132
        Me.Line87.Y1 = 272
        Me.Line87.Y2 = 272
        Me.Line87.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line87.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line87.BorderWidth = 1
        Me.Line87.Visible = True
        Me.Line87.Name = "Line87"
        '
        'Line86
        '
        Me.Line86.X1 = 160
        Me.Line86.X2 = 160
        Me.Line86.Y1 = 268
        Me.Line86.Y2 = 272
        Me.Line86.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line86.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line86.BorderWidth = 1
        Me.Line86.Visible = True
        Me.Line86.Name = "Line86"
        '
        'Line85
        '
        Me.Line85.X1 = 142
        Me.Line85.X2 = 142
        Me.Line85.Y1 = 268
        Me.Line85.Y2 = 272
        Me.Line85.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line85.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line85.BorderWidth = 1
        Me.Line85.Visible = True
        Me.Line85.Name = "Line85"
        '
        'Line84
        '
        Me.Line84.X1 = 216
        Me.Line84.X2 = 234
        Me.Line84.Y1 = 288
        Me.Line84.Y2 = 272
        Me.Line84.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line84.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line84.BorderWidth = 1
        Me.Line84.Visible = True
        Me.Line84.Name = "Line84"
        '
        'Line83
        '
        Me.Line83.X1 = 216
        Me.Line83.X2 = 198
        Me.Line83.Y1 = 288
        Me.Line83.Y2 = 272
        Me.Line83.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line83.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line83.BorderWidth = 1
        Me.Line83.Visible = True
        Me.Line83.Name = "Line83"
        '
        'Line82
        '
        Me.Line82.X1 = 224
        Me.Line82.X2 = 234
        Me.Line82.Y1 = 272
        Me.Line82.Y2 = 272
        Me.Line82.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line82.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line82.BorderWidth = 1
        Me.Line82.Visible = True
        Me.Line82.Name = "Line82"
        '
        'Line81
        '
        Me.Line81.X1 = 208
        Me.Line81.X2 = 198
        Me.Line81.Y1 = 272
        Me.Line81.Y2 = 272
        Me.Line81.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line81.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line81.BorderWidth = 1
        Me.Line81.Visible = True
        Me.Line81.Name = "Line81"
        '
        'Line80
        '
        Me.Line80.X1 = 224
        Me.Line80.X2 = 224
        Me.Line80.Y1 = 268
        Me.Line80.Y2 = 272
        Me.Line80.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line80.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line80.BorderWidth = 1
        Me.Line80.Visible = True
        Me.Line80.Name = "Line80"
        '
        'Line79
        '
        Me.Line79.X1 = 208
        Me.Line79.X2 = 208
        Me.Line79.Y1 = 268
        Me.Line79.Y2 = 272
        Me.Line79.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line79.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line79.BorderWidth = 1
        Me.Line79.Visible = True
        Me.Line79.Name = "Line79"
        '
        'Line78
        '
        Me.Line78.X1 = 360
        Me.Line78.X2 = 378
        Me.Line78.Y1 = 288
        Me.Line78.Y2 = 272
        Me.Line78.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line78.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line78.BorderWidth = 1
        Me.Line78.Visible = True
        Me.Line78.Name = "Line78"
        '
        'Line77
        '
        Me.Line77.X1 = 360
        Me.Line77.X2 = 342
        Me.Line77.Y1 = 288
        Me.Line77.Y2 = 272
        Me.Line77.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line77.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line77.BorderWidth = 1
        Me.Line77.Visible = True
        Me.Line77.Name = "Line77"
        '
        'Line76
        '
        Me.Line76.X1 = 368
        Me.Line76.X2 = 378
        Me.Line76.Y1 = 272
        Me.Line76.Y2 = 272
        Me.Line76.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line76.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line76.BorderWidth = 1
        Me.Line76.Visible = True
        Me.Line76.Name = "Line76"
        '
        'Line75
        '
        Me.Line75.X1 = 352
        Me.Line75.X2 = 342
        Me.Line75.Y1 = 272
        Me.Line75.Y2 = 272
        Me.Line75.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line75.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line75.BorderWidth = 1
        Me.Line75.Visible = True
        Me.Line75.Name = "Line75"
        '
        'Line74
        '
        Me.Line74.X1 = 368
        Me.Line74.X2 = 368
        Me.Line74.Y1 = 268
        Me.Line74.Y2 = 272
        Me.Line74.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line74.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line74.BorderWidth = 1
        Me.Line74.Visible = True
        Me.Line74.Name = "Line74"
        '
        'Line73
        '
        Me.Line73.X1 = 352
        Me.Line73.X2 = 352
        Me.Line73.Y1 = 268
        Me.Line73.Y2 = 272
        Me.Line73.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line73.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line73.BorderWidth = 1
        Me.Line73.Visible = True
        Me.Line73.Name = "Line73"
        '
        'Line72
        '
        Me.Line72.X1 = 522
        Me.Line72.X2 = 540
        Me.Line72.Y1 = 196
        Me.Line72.Y2 = 180
        Me.Line72.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line72.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line72.BorderWidth = 1
        Me.Line72.Visible = True
        Me.Line72.Name = "Line72"
        '
        'Line71
        '
        Me.Line71.X1 = 522
        Me.Line71.X2 = 504
        Me.Line71.Y1 = 196
        Me.Line71.Y2 = 180
        Me.Line71.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line71.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line71.BorderWidth = 1
        Me.Line71.Visible = True
        Me.Line71.Name = "Line71"
        '
        'Line70
        '
        Me.Line70.X1 = 530
        Me.Line70.X2 = 540
        Me.Line70.Y1 = 180
        Me.Line70.Y2 = 180
        Me.Line70.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line70.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line70.BorderWidth = 1
        Me.Line70.Visible = True
        Me.Line70.Name = "Line70"
        '
        'Line69
        '
        Me.Line69.X1 = 514
        Me.Line69.X2 = 504
        Me.Line69.Y1 = 180
        Me.Line69.Y2 = 180
        Me.Line69.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line69.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line69.BorderWidth = 1
        Me.Line69.Visible = True
        Me.Line69.Name = "Line69"
        '
        'Line68
        '
        Me.Line68.X1 = 530
        Me.Line68.X2 = 530
        Me.Line68.Y1 = 176
        Me.Line68.Y2 = 180
        Me.Line68.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line68.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line68.BorderWidth = 1
        Me.Line68.Visible = True
        Me.Line68.Name = "Line68"
        '
        'Line67
        '
        Me.Line67.X1 = 514
        Me.Line67.X2 = 514
        Me.Line67.Y1 = 176
        Me.Line67.Y2 = 180
        Me.Line67.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line67.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line67.BorderWidth = 1
        Me.Line67.Visible = True
        Me.Line67.Name = "Line67"
        '
        'Line66
        '
        Me.Line66.X1 = 436
        Me.Line66.X2 = 440
        Me.Line66.Y1 = 120
        Me.Line66.Y2 = 120
        Me.Line66.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line66.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line66.BorderWidth = 1
        Me.Line66.Visible = True
        Me.Line66.Name = "Line66"
        '
        'Line65
        '
        Me.Line65.X1 = 436
        Me.Line65.X2 = 440
        Me.Line65.Y1 = 102
        Me.Line65.Y2 = 102
        Me.Line65.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line65.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line65.BorderWidth = 1
        Me.Line65.Visible = True
        Me.Line65.Name = "Line65"
        '
        'Line64
        '
        Me.Line64.X1 = 440
        Me.Line64.X2 = 440
        Me.Line64.Y1 = 120
        Me.Line64.Y2 = 130
        Me.Line64.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line64.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line64.BorderWidth = 1
        Me.Line64.Visible = True
        Me.Line64.Name = "Line64"
        '
        'Line63
        '
        Me.Line63.X1 = 440
        Me.Line63.X2 = 440
        Me.Line63.Y1 = 92
        Me.Line63.Y2 = 102
        Me.Line63.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line63.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line63.BorderWidth = 1
        Me.Line63.Visible = True
        Me.Line63.Name = "Line63"
        '
        'Line62
        '
        Me.Line62.X1 = 440
        Me.Line62.X2 = 456
        Me.Line62.Y1 = 130
        Me.Line62.Y2 = 112
        Me.Line62.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line62.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line62.BorderWidth = 1
        Me.Line62.Visible = True
        Me.Line62.Name = "Line62"
        '
        'Line61
        '
        Me.Line61.X1 = 440
        Me.Line61.X2 = 456
        Me.Line61.Y1 = 92
        Me.Line61.Y2 = 112
        Me.Line61.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line61.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line61.BorderWidth = 1
        Me.Line61.Visible = True
        Me.Line61.Name = "Line61"
        '
        'Line60
        '
        Me.Line60.X1 = 268
        Me.Line60.X2 = 276
        Me.Line60.Y1 = 120
        Me.Line60.Y2 = 120
        Me.Line60.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line60.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line60.BorderWidth = 1
        Me.Line60.Visible = True
        Me.Line60.Name = "Line60"
        '
        'Line59
        '
        Me.Line59.X1 = 268
        Me.Line59.X2 = 276
        Me.Line59.Y1 = 102
        Me.Line59.Y2 = 102
        Me.Line59.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line59.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line59.BorderWidth = 1
        Me.Line59.Visible = True
        Me.Line59.Name = "Line59"
        '
        'Line58
        '
        Me.Line58.X1 = 276
        Me.Line58.X2 = 276
        Me.Line58.Y1 = 120
        Me.Line58.Y2 = 130
        Me.Line58.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line58.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line58.BorderWidth = 1
        Me.Line58.Visible = True
        Me.Line58.Name = "Line58"
        '
        'Line57
        '
        Me.Line57.X1 = 276
        Me.Line57.X2 = 276
        Me.Line57.Y1 = 92
        Me.Line57.Y2 = 102
        Me.Line57.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line57.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line57.BorderWidth = 1
        Me.Line57.Visible = True
        Me.Line57.Name = "Line57"
        '
        'Line56
        '
        Me.Line56.X1 = 276
        Me.Line56.X2 = 292
        Me.Line56.Y1 = 130
        Me.Line56.Y2 = 112
        Me.Line56.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line56.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line56.BorderWidth = 1
        Me.Line56.Visible = True
        Me.Line56.Name = "Line56"
        '
        'Line55
        '
        Me.Line55.X1 = 276
        Me.Line55.X2 = 292
        Me.Line55.Y1 = 92
        Me.Line55.Y2 = 112
        Me.Line55.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line55.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line55.BorderWidth = 1
        Me.Line55.Visible = True
        Me.Line55.Name = "Line55"
        '
        'Line54
        '
        Me.Line54.X1 = 124
        Me.Line54.X2 = 132
        Me.Line54.Y1 = 120
        Me.Line54.Y2 = 120
        Me.Line54.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line54.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line54.BorderWidth = 1
        Me.Line54.Visible = True
        Me.Line54.Name = "Line54"
        '
        'Line53
        '
        Me.Line53.X1 = 124
        Me.Line53.X2 = 132
        Me.Line53.Y1 = 102
        Me.Line53.Y2 = 102
        Me.Line53.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line53.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line53.BorderWidth = 1
        Me.Line53.Visible = True
        Me.Line53.Name = "Line53"
        '
        'Line52
        '
        Me.Line52.X1 = 132
        Me.Line52.X2 = 132
        Me.Line52.Y1 = 120
        Me.Line52.Y2 = 130
        Me.Line52.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line52.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line52.BorderWidth = 1
        Me.Line52.Visible = True
        Me.Line52.Name = "Line52"
        '
        'Line51
        '
        Me.Line51.X1 = 132
        Me.Line51.X2 = 132
        Me.Line51.Y1 = 92
        Me.Line51.Y2 = 102
        Me.Line51.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line51.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line51.BorderWidth = 1
        Me.Line51.Visible = True
        Me.Line51.Name = "Line51"
        '
        'Line50
        '
        Me.Line50.X1 = 132
        Me.Line50.X2 = 148
        Me.Line50.Y1 = 130
        Me.Line50.Y2 = 112
        Me.Line50.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line50.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line50.BorderWidth = 1
        Me.Line50.Visible = True
        Me.Line50.Name = "Line50"
        '
        'Line49
        '
        Me.Line49.X1 = 132
        Me.Line49.X2 = 148
        Me.Line49.Y1 = 92
        Me.Line49.Y2 = 112
        Me.Line49.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line49.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line49.BorderWidth = 1
        Me.Line49.Visible = True
        Me.Line49.Name = "Line49"
        '
        'Line48
        '
        Me.Line48.X1 = 168
        Me.Line48.X2 = 8
        Me.Line48.Y1 = 440
        Me.Line48.Y2 = 440
        Me.Line48.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line48.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line48.BorderWidth = 1
        Me.Line48.Visible = True
        Me.Line48.Name = "Line48"
        '
        'Line47
        '
        Me.Line47.X1 = 168
        Me.Line47.X2 = 168
        Me.Line47.Y1 = 288
        Me.Line47.Y2 = 440
        Me.Line47.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line47.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line47.BorderWidth = 1
        Me.Line47.Visible = True
        Me.Line47.Name = "Line47"
        '
        'Line46
        '
        Me.Line46.X1 = 98
        Me.Line46.X2 = 168
        Me.Line46.Y1 = 288
        Me.Line46.Y2 = 288
        Me.Line46.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line46.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line46.BorderWidth = 1
        Me.Line46.Visible = True
        Me.Line46.Name = "Line46"
        '
        'Line45
        '
        Me.Line45.X1 = 8
        Me.Line45.X2 = 8
        Me.Line45.Y1 = 288
        Me.Line45.Y2 = 440
        Me.Line45.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line45.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line45.BorderWidth = 1
        Me.Line45.Visible = True
        Me.Line45.Name = "Line45"
        '
        'Line44
        '
        Me.Line44.X1 = 8
        Me.Line44.X2 = 82
        Me.Line44.Y1 = 288
        Me.Line44.Y2 = 288
        Me.Line44.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line44.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line44.BorderWidth = 1
        Me.Line44.Visible = True
        Me.Line44.Name = "Line44"
        '
        'lblI
        '
        Me.lblI.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblI.Text = "Graphics and Numeric Data Integrated in GIS Environment"
        Me.lblI.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblI.Size = New System.Drawing.Size(153, 41)
        Me.lblI.Location = New System.Drawing.Point(12, 292)
        Me.lblI.TabIndex = 2
        Me.lblI.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI.Enabled = True
        Me.lblI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblI.UseMnemonic = True
        Me.lblI.Visible = True
        Me.lblI.AutoSize = False
        Me.lblI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblI.Name = "lblI"
        '
        'Line43
        '
        Me.Line43.X1 = 304
        Me.Line43.X2 = 176
        Me.Line43.Y1 = 440
        Me.Line43.Y2 = 440
        Me.Line43.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line43.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line43.BorderWidth = 1
        Me.Line43.Visible = True
        Me.Line43.Name = "Line43"
        '
        'Line42
        '
        Me.Line42.X1 = 304
        Me.Line42.X2 = 304
        Me.Line42.Y1 = 288
        Me.Line42.Y2 = 440
        Me.Line42.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line42.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line42.BorderWidth = 1
        Me.Line42.Visible = True
        Me.Line42.Name = "Line42"
        '
        'Line41
        '
        Me.Line41.X1 = 274
        Me.Line41.X2 = 304
        Me.Line41.Y1 = 288
        Me.Line41.Y2 = 288
        Me.Line41.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line41.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line41.BorderWidth = 1
        Me.Line41.Visible = True
        Me.Line41.Name = "Line41"
        '
        'Line40
        '
        Me.Line40.X1 = 176
        Me.Line40.X2 = 176
        Me.Line40.Y1 = 288
        Me.Line40.Y2 = 440
        Me.Line40.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line40.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line40.BorderWidth = 1
        Me.Line40.Visible = True
        Me.Line40.Name = "Line40"
        '
        'Line39
        '
        Me.Line39.X1 = 176
        Me.Line39.X2 = 258
        Me.Line39.Y1 = 288
        Me.Line39.Y2 = 288
        Me.Line39.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line39.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line39.BorderWidth = 1
        Me.Line39.Visible = True
        Me.Line39.Name = "Line39"
        '
        'lblF
        '
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblF.Text = "Prepare Analysis Reports"
        Me.lblF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblF.Size = New System.Drawing.Size(89, 41)
        Me.lblF.Location = New System.Drawing.Point(196, 292)
        Me.lblF.TabIndex = 10
        Me.lblF.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF.Enabled = True
        Me.lblF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblF.UseMnemonic = True
        Me.lblF.Visible = True
        Me.lblF.AutoSize = False
        Me.lblF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblF.Name = "lblF"
        '
        'lblG
        '
        Me.lblG.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblG.Text = "Prepare Hydrologic and Stormwater Computer Models"
        Me.lblG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblG.Size = New System.Drawing.Size(113, 41)
        Me.lblG.Location = New System.Drawing.Point(328, 292)
        Me.lblG.TabIndex = 9
        Me.lblG.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.Enabled = True
        Me.lblG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblG.UseMnemonic = True
        Me.lblG.Visible = True
        Me.lblG.AutoSize = False
        Me.lblG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblG.Name = "lblG"
        '
        'Line38
        '
        Me.Line38.X1 = 312
        Me.Line38.X2 = 402
        Me.Line38.Y1 = 288
        Me.Line38.Y2 = 288
        Me.Line38.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line38.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line38.BorderWidth = 1
        Me.Line38.Visible = True
        Me.Line38.Name = "Line38"
        '
        'Line37
        '
        Me.Line37.X1 = 312
        Me.Line37.X2 = 312
        Me.Line37.Y1 = 288
        Me.Line37.Y2 = 440
        Me.Line37.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line37.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line37.BorderWidth = 1
        Me.Line37.Visible = True
        Me.Line37.Name = "Line37"
        '
        'Line36
        '
        Me.Line36.X1 = 418
        Me.Line36.X2 = 456
        Me.Line36.Y1 = 288
        Me.Line36.Y2 = 288
        Me.Line36.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line36.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line36.BorderWidth = 1
        Me.Line36.Visible = True
        Me.Line36.Name = "Line36"
        '
        'Line35
        '
        Me.Line35.X1 = 456
        Me.Line35.X2 = 456
        Me.Line35.Y1 = 288
        Me.Line35.Y2 = 440
        Me.Line35.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line35.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line35.BorderWidth = 1
        Me.Line35.Visible = True
        Me.Line35.Name = "Line35"
        '
        'Line34
        '
        Me.Line34.X1 = 456
        Me.Line34.X2 = 312
        Me.Line34.Y1 = 440
        Me.Line34.Y2 = 440
        Me.Line34.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line34.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line34.BorderWidth = 1
        Me.Line34.Visible = True
        Me.Line34.Name = "Line34"
        '
        'Line33
        '
        Me.Line33.X1 = 588
        Me.Line33.X2 = 480
        Me.Line33.Y1 = 408
        Me.Line33.Y2 = 408
        Me.Line33.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line33.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line33.BorderWidth = 1
        Me.Line33.Visible = True
        Me.Line33.Name = "Line33"
        '
        'Line32
        '
        Me.Line32.X1 = 588
        Me.Line32.X2 = 588
        Me.Line32.Y1 = 288
        Me.Line32.Y2 = 408
        Me.Line32.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line32.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line32.BorderWidth = 1
        Me.Line32.Visible = True
        Me.Line32.Name = "Line32"
        '
        'Line31
        '
        Me.Line31.X1 = 480
        Me.Line31.X2 = 480
        Me.Line31.Y1 = 358
        Me.Line31.Y2 = 408
        Me.Line31.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line31.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line31.BorderWidth = 1
        Me.Line31.Visible = True
        Me.Line31.Name = "Line31"
        '
        'Line30
        '
        Me.Line30.X1 = 480
        Me.Line30.X2 = 480
        Me.Line30.Y1 = 288
        Me.Line30.Y2 = 340
        Me.Line30.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line30.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line30.BorderWidth = 1
        Me.Line30.Visible = True
        Me.Line30.Name = "Line30"
        '
        'Line29
        '
        Me.Line29.X1 = 480
        Me.Line29.X2 = 588
        Me.Line29.Y1 = 288
        Me.Line29.Y2 = 288
        Me.Line29.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line29.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line29.BorderWidth = 1
        Me.Line29.Visible = True
        Me.Line29.Name = "Line29"
        '
        'lblH
        '
        Me.lblH.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblH.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblH.Text = "Agency Specific Criteria"
        Me.lblH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblH.Size = New System.Drawing.Size(101, 29)
        Me.lblH.Location = New System.Drawing.Point(484, 292)
        Me.lblH.TabIndex = 8
        Me.lblH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblH.Enabled = True
        Me.lblH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblH.UseMnemonic = True
        Me.lblH.Visible = True
        Me.lblH.AutoSize = False
        Me.lblH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblH.Name = "lblH"
        '
        'Line28
        '
        Me.Line28.X1 = 224
        Me.Line28.X2 = 352
        Me.Line28.Y1 = 268
        Me.Line28.Y2 = 268
        Me.Line28.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line28.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.BorderWidth = 1
        Me.Line28.Visible = True
        Me.Line28.Name = "Line28"
        '
        'Line27
        '
        Me.Line27.X1 = 160
        Me.Line27.X2 = 208
        Me.Line27.Y1 = 268
        Me.Line27.Y2 = 268
        Me.Line27.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line27.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.BorderWidth = 1
        Me.Line27.Visible = True
        Me.Line27.Name = "Line27"
        '
        'Line26
        '
        Me.Line26.X1 = 588
        Me.Line26.X2 = 368
        Me.Line26.Y1 = 268
        Me.Line26.Y2 = 268
        Me.Line26.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line26.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.BorderWidth = 1
        Me.Line26.Visible = True
        Me.Line26.Name = "Line26"
        '
        'Line25
        '
        Me.Line25.X1 = 588
        Me.Line25.X2 = 588
        Me.Line25.Y1 = 196
        Me.Line25.Y2 = 268
        Me.Line25.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line25.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line25.BorderWidth = 1
        Me.Line25.Visible = True
        Me.Line25.Name = "Line25"
        '
        'Line24
        '
        Me.Line24.X1 = 132
        Me.Line24.X2 = 142
        Me.Line24.Y1 = 268
        Me.Line24.Y2 = 268
        Me.Line24.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line24.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line24.BorderWidth = 1
        Me.Line24.Visible = True
        Me.Line24.Name = "Line24"
        '
        'Line23
        '
        Me.Line23.X1 = 132
        Me.Line23.X2 = 132
        Me.Line23.Y1 = 196
        Me.Line23.Y2 = 268
        Me.Line23.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line23.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line23.BorderWidth = 1
        Me.Line23.Visible = True
        Me.Line23.Name = "Line23"
        '
        'Line22
        '
        Me.Line22.X1 = 132
        Me.Line22.X2 = 588
        Me.Line22.Y1 = 196
        Me.Line22.Y2 = 196
        Me.Line22.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line22.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.BorderWidth = 1
        Me.Line22.Visible = True
        Me.Line22.Name = "Line22"
        '
        'lblE
        '
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblE.Text = "Numeric Data Base"
        Me.lblE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblE.Size = New System.Drawing.Size(189, 17)
        Me.lblE.Location = New System.Drawing.Point(396, 204)
        Me.lblE.TabIndex = 7
        Me.lblE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE.Enabled = True
        Me.lblE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblE.UseMnemonic = True
        Me.lblE.Visible = True
        Me.lblE.AutoSize = False
        Me.lblE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblE.Name = "lblE"
        '
        'lblD
        '
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblD.Text = "Tabulated Results of Polygon Processing"
        Me.lblD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblD.Size = New System.Drawing.Size(125, 33)
        Me.lblD.Location = New System.Drawing.Point(460, 12)
        Me.lblD.TabIndex = 6
        Me.lblD.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblD.Enabled = True
        Me.lblD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblD.UseMnemonic = True
        Me.lblD.Visible = True
        Me.lblD.AutoSize = False
        Me.lblD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblD.Name = "lblD"
        '
        'Line21
        '
        Me.Line21.X1 = 456
        Me.Line21.X2 = 588
        Me.Line21.Y1 = 8
        Me.Line21.Y2 = 8
        Me.Line21.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line21.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.BorderWidth = 1
        Me.Line21.Visible = True
        Me.Line21.Name = "Line21"
        '
        'Line20
        '
        Me.Line20.X1 = 456
        Me.Line20.X2 = 456
        Me.Line20.Y1 = 8
        Me.Line20.Y2 = 176
        Me.Line20.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line20.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.BorderWidth = 1
        Me.Line20.Visible = True
        Me.Line20.Name = "Line20"
        '
        'Line19
        '
        Me.Line19.X1 = 456
        Me.Line19.X2 = 514
        Me.Line19.Y1 = 176
        Me.Line19.Y2 = 176
        Me.Line19.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line19.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.BorderWidth = 1
        Me.Line19.Visible = True
        Me.Line19.Name = "Line19"
        '
        'Line18
        '
        Me.Line18.X1 = 588
        Me.Line18.X2 = 588
        Me.Line18.Y1 = 8
        Me.Line18.Y2 = 176
        Me.Line18.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line18.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.BorderWidth = 1
        Me.Line18.Visible = True
        Me.Line18.Name = "Line18"
        '
        'Line17
        '
        Me.Line17.X1 = 588
        Me.Line17.X2 = 530
        Me.Line17.Y1 = 176
        Me.Line17.Y2 = 176
        Me.Line17.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line17.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.BorderWidth = 1
        Me.Line17.Visible = True
        Me.Line17.Name = "Line17"
        '
        'Line16
        '
        Me.Line16.X1 = 436
        Me.Line16.X2 = 436
        Me.Line16.Y1 = 176
        Me.Line16.Y2 = 120
        Me.Line16.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line16.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line16.BorderWidth = 1
        Me.Line16.Visible = True
        Me.Line16.Name = "Line16"
        '
        'Line15
        '
        Me.Line15.X1 = 436
        Me.Line15.X2 = 436
        Me.Line15.Y1 = 8
        Me.Line15.Y2 = 102
        Me.Line15.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line15.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line15.BorderWidth = 1
        Me.Line15.Visible = True
        Me.Line15.Name = "Line15"
        '
        'Line14
        '
        Me.Line14.X1 = 292
        Me.Line14.X2 = 436
        Me.Line14.Y1 = 176
        Me.Line14.Y2 = 176
        Me.Line14.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line14.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.BorderWidth = 1
        Me.Line14.Visible = True
        Me.Line14.Name = "Line14"
        '
        'Line13
        '
        Me.Line13.X1 = 292
        Me.Line13.X2 = 292
        Me.Line13.Y1 = 8
        Me.Line13.Y2 = 176
        Me.Line13.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line13.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line13.BorderWidth = 1
        Me.Line13.Visible = True
        Me.Line13.Name = "Line13"
        '
        'Line12
        '
        Me.Line12.X1 = 292
        Me.Line12.X2 = 436
        Me.Line12.Y1 = 8
        Me.Line12.Y2 = 8
        Me.Line12.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line12.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line12.BorderWidth = 1
        Me.Line12.Visible = True
        Me.Line12.Name = "Line12"
        '
        'lblC
        '
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblC.Text = "Polygon Processing Automatically Prepares Hydrologic Data Input"
        Me.lblC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblC.Size = New System.Drawing.Size(137, 41)
        Me.lblC.Location = New System.Drawing.Point(296, 12)
        Me.lblC.TabIndex = 5
        Me.lblC.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC.Enabled = True
        Me.lblC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblC.UseMnemonic = True
        Me.lblC.Visible = True
        Me.lblC.AutoSize = False
        Me.lblC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblC.Name = "lblC"
        '
        'Line11
        '
        Me.Line11.X1 = 268
        Me.Line11.X2 = 268
        Me.Line11.Y1 = 176
        Me.Line11.Y2 = 120
        Me.Line11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line11.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line11.BorderWidth = 1
        Me.Line11.Visible = True
        Me.Line11.Name = "Line11"
        '
        'Line10
        '
        Me.Line10.X1 = 268
        Me.Line10.X2 = 268
        Me.Line10.Y1 = 8
        Me.Line10.Y2 = 102
        Me.Line10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line10.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.BorderWidth = 1
        Me.Line10.Visible = True
        Me.Line10.Name = "Line10"
        '
        'Line9
        '
        Me.Line9.X1 = 148
        Me.Line9.X2 = 268
        Me.Line9.Y1 = 176
        Me.Line9.Y2 = 176
        Me.Line9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line9.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.BorderWidth = 1
        Me.Line9.Visible = True
        Me.Line9.Name = "Line9"
        '
        'Line8
        '
        Me.Line8.X1 = 148
        Me.Line8.X2 = 148
        Me.Line8.Y1 = 8
        Me.Line8.Y2 = 176
        Me.Line8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line8.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.BorderWidth = 1
        Me.Line8.Visible = True
        Me.Line8.Name = "Line8"
        '
        'Line7
        '
        Me.Line7.X1 = 148
        Me.Line7.X2 = 268
        Me.Line7.Y1 = 8
        Me.Line7.Y2 = 8
        Me.Line7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line7.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.BorderWidth = 1
        Me.Line7.Visible = True
        Me.Line7.Name = "Line7"
        '
        'lblB
        '
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblB.Text = "Intelligent Layers Defined"
        Me.lblB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblB.Size = New System.Drawing.Size(113, 29)
        Me.lblB.Location = New System.Drawing.Point(152, 12)
        Me.lblB.TabIndex = 4
        Me.lblB.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.Enabled = True
        Me.lblB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblB.UseMnemonic = True
        Me.lblB.Visible = True
        Me.lblB.AutoSize = False
        Me.lblB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblB.Name = "lblB"
        '
        'Line6
        '
        Me.Line6.X1 = 124
        Me.Line6.X2 = 124
        Me.Line6.Y1 = 8
        Me.Line6.Y2 = 102
        Me.Line6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line6.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.BorderWidth = 1
        Me.Line6.Visible = True
        Me.Line6.Name = "Line6"
        '
        'Line5
        '
        Me.Line5.X1 = 124
        Me.Line5.X2 = 124
        Me.Line5.Y1 = 120
        Me.Line5.Y2 = 268
        Me.Line5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line5.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.BorderWidth = 1
        Me.Line5.Visible = True
        Me.Line5.Name = "Line5"
        '
        'Line4
        '
        Me.Line4.X1 = 48
        Me.Line4.X2 = 124
        Me.Line4.Y1 = 268
        Me.Line4.Y2 = 268
        Me.Line4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.BorderWidth = 1
        Me.Line4.Visible = True
        Me.Line4.Name = "Line4"
        '
        'Line3
        '
        Me.Line3.X1 = 8
        Me.Line3.X2 = 32
        Me.Line3.Y1 = 268
        Me.Line3.Y2 = 268
        Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.BorderWidth = 1
        Me.Line3.Visible = True
        Me.Line3.Name = "Line3"
        '
        'Line2
        '
        Me.Line2.X1 = 8
        Me.Line2.X2 = 8
        Me.Line2.Y1 = 8
        Me.Line2.Y2 = 268
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.BorderWidth = 1
        Me.Line2.Visible = True
        Me.Line2.Name = "Line2"
        '
        'Line1
        '
        Me.Line1.X1 = 8
        Me.Line1.X2 = 124
        Me.Line1.Y1 = 8
        Me.Line1.Y2 = 8
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.BorderWidth = 1
        Me.Line1.Visible = True
        Me.Line1.Name = "Line1"
        '
        'lblA
        '
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblA.Text = "Prepare Digital Graphics Layer"
        Me.lblA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblA.Size = New System.Drawing.Size(109, 29)
        Me.lblA.Location = New System.Drawing.Point(12, 12)
        Me.lblA.TabIndex = 3
        Me.lblA.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.Enabled = True
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.UseMnemonic = True
        Me.lblA.Visible = True
        Me.lblA.AutoSize = False
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblA.Name = "lblA"
        Me.Controls.Add(Me.cmd3DI)
        Me.Controls.Add(Me.cmd3DH)
        Me.Controls.Add(Me.cmd3DG)
        Me.Controls.Add(Me.cmd3DF)
        Me.Controls.Add(Me.cmd3DE)
        Me.Controls.Add(Me.cmd3DD)
        Me.Controls.Add(Me.cmd3DC)
        Me.Controls.Add(Me.cmd3DB)
        Me.Controls.Add(Me.cmd3DA)
        Me.Controls.Add(Me.frmPrint)
        Me.Controls.Add(Me.picPalette)
        Me.Controls.Add(Me.cmdINFO)
        Me.Controls.Add(Me.cmdDONE)
        Me.Controls.Add(Me.Label1)
        Me.ShapeContainer1.Shapes.Add(Me.Line120)
        Me.ShapeContainer1.Shapes.Add(Me.Line119)
        Me.ShapeContainer1.Shapes.Add(Me.Line118)
        Me.ShapeContainer1.Shapes.Add(Me.Line117)
        Me.ShapeContainer1.Shapes.Add(Me.Line116)
        Me.ShapeContainer1.Shapes.Add(Me.Line115)
        Me.ShapeContainer1.Shapes.Add(Me.Line114)
        Me.ShapeContainer1.Shapes.Add(Me.Line113)
        Me.ShapeContainer1.Shapes.Add(Me.Line112)
        Me.ShapeContainer1.Shapes.Add(Me.Line111)
        Me.ShapeContainer1.Shapes.Add(Me.Line110)
        Me.ShapeContainer1.Shapes.Add(Me.Line109)
        Me.ShapeContainer1.Shapes.Add(Me.Line108)
        Me.ShapeContainer1.Shapes.Add(Me.Line107)
        Me.ShapeContainer1.Shapes.Add(Me.Line106)
        Me.ShapeContainer1.Shapes.Add(Me.Line105)
        Me.ShapeContainer1.Shapes.Add(Me.Line104)
        Me.ShapeContainer1.Shapes.Add(Me.Line103)
        Me.ShapeContainer1.Shapes.Add(Me.Line102)
        Me.ShapeContainer1.Shapes.Add(Me.Line101)
        Me.ShapeContainer1.Shapes.Add(Me.Line100)
        Me.ShapeContainer1.Shapes.Add(Me.Line99)
        Me.ShapeContainer1.Shapes.Add(Me.Line98)
        Me.ShapeContainer1.Shapes.Add(Me.Line97)
        Me.ShapeContainer1.Shapes.Add(Me.Line96)
        Me.ShapeContainer1.Shapes.Add(Me.Line95)
        Me.ShapeContainer1.Shapes.Add(Me.Line94)
        Me.ShapeContainer1.Shapes.Add(Me.Line93)
        Me.ShapeContainer1.Shapes.Add(Me.Line92)
        Me.ShapeContainer1.Shapes.Add(Me.Line91)
        Me.ShapeContainer1.Shapes.Add(Me.Line90)
        Me.ShapeContainer1.Shapes.Add(Me.Line89)
        Me.ShapeContainer1.Shapes.Add(Me.Line88)
        Me.ShapeContainer1.Shapes.Add(Me.Line87)
        Me.ShapeContainer1.Shapes.Add(Me.Line86)
        Me.ShapeContainer1.Shapes.Add(Me.Line85)
        Me.ShapeContainer1.Shapes.Add(Me.Line84)
        Me.ShapeContainer1.Shapes.Add(Me.Line83)
        Me.ShapeContainer1.Shapes.Add(Me.Line82)
        Me.ShapeContainer1.Shapes.Add(Me.Line81)
        Me.ShapeContainer1.Shapes.Add(Me.Line80)
        Me.ShapeContainer1.Shapes.Add(Me.Line79)
        Me.ShapeContainer1.Shapes.Add(Me.Line78)
        Me.ShapeContainer1.Shapes.Add(Me.Line77)
        Me.ShapeContainer1.Shapes.Add(Me.Line76)
        Me.ShapeContainer1.Shapes.Add(Me.Line75)
        Me.ShapeContainer1.Shapes.Add(Me.Line74)
        Me.ShapeContainer1.Shapes.Add(Me.Line73)
        Me.ShapeContainer1.Shapes.Add(Me.Line72)
        Me.ShapeContainer1.Shapes.Add(Me.Line71)
        Me.ShapeContainer1.Shapes.Add(Me.Line70)
        Me.ShapeContainer1.Shapes.Add(Me.Line69)
        Me.ShapeContainer1.Shapes.Add(Me.Line68)
        Me.ShapeContainer1.Shapes.Add(Me.Line67)
        Me.ShapeContainer1.Shapes.Add(Me.Line66)
        Me.ShapeContainer1.Shapes.Add(Me.Line65)
        Me.ShapeContainer1.Shapes.Add(Me.Line64)
        Me.ShapeContainer1.Shapes.Add(Me.Line63)
        Me.ShapeContainer1.Shapes.Add(Me.Line62)
        Me.ShapeContainer1.Shapes.Add(Me.Line61)
        Me.ShapeContainer1.Shapes.Add(Me.Line60)
        Me.ShapeContainer1.Shapes.Add(Me.Line59)
        Me.ShapeContainer1.Shapes.Add(Me.Line58)
        Me.ShapeContainer1.Shapes.Add(Me.Line57)
        Me.ShapeContainer1.Shapes.Add(Me.Line56)
        Me.ShapeContainer1.Shapes.Add(Me.Line55)
        Me.ShapeContainer1.Shapes.Add(Me.Line54)
        Me.ShapeContainer1.Shapes.Add(Me.Line53)
        Me.ShapeContainer1.Shapes.Add(Me.Line52)
        Me.ShapeContainer1.Shapes.Add(Me.Line51)
        Me.ShapeContainer1.Shapes.Add(Me.Line50)
        Me.ShapeContainer1.Shapes.Add(Me.Line49)
        Me.ShapeContainer1.Shapes.Add(Me.Line48)
        Me.ShapeContainer1.Shapes.Add(Me.Line47)
        Me.ShapeContainer1.Shapes.Add(Me.Line46)
        Me.ShapeContainer1.Shapes.Add(Me.Line45)
        Me.ShapeContainer1.Shapes.Add(Me.Line44)
        Me.Controls.Add(Me.lblI)
        Me.ShapeContainer1.Shapes.Add(Me.Line43)
        Me.ShapeContainer1.Shapes.Add(Me.Line42)
        Me.ShapeContainer1.Shapes.Add(Me.Line41)
        Me.ShapeContainer1.Shapes.Add(Me.Line40)
        Me.ShapeContainer1.Shapes.Add(Me.Line39)
        Me.Controls.Add(Me.lblF)
        Me.Controls.Add(Me.lblG)
        Me.ShapeContainer1.Shapes.Add(Me.Line38)
        Me.ShapeContainer1.Shapes.Add(Me.Line37)
        Me.ShapeContainer1.Shapes.Add(Me.Line36)
        Me.ShapeContainer1.Shapes.Add(Me.Line35)
        Me.ShapeContainer1.Shapes.Add(Me.Line34)
        Me.ShapeContainer1.Shapes.Add(Me.Line33)
        Me.ShapeContainer1.Shapes.Add(Me.Line32)
        Me.ShapeContainer1.Shapes.Add(Me.Line31)
        Me.ShapeContainer1.Shapes.Add(Me.Line30)
        Me.ShapeContainer1.Shapes.Add(Me.Line29)
        Me.Controls.Add(Me.lblH)
        Me.ShapeContainer1.Shapes.Add(Me.Line28)
        Me.ShapeContainer1.Shapes.Add(Me.Line27)
        Me.ShapeContainer1.Shapes.Add(Me.Line26)
        Me.ShapeContainer1.Shapes.Add(Me.Line25)
        Me.ShapeContainer1.Shapes.Add(Me.Line24)
        Me.ShapeContainer1.Shapes.Add(Me.Line23)
        Me.ShapeContainer1.Shapes.Add(Me.Line22)
        Me.Controls.Add(Me.lblE)
        Me.Controls.Add(Me.lblD)
        Me.ShapeContainer1.Shapes.Add(Me.Line21)
        Me.ShapeContainer1.Shapes.Add(Me.Line20)
        Me.ShapeContainer1.Shapes.Add(Me.Line19)
        Me.ShapeContainer1.Shapes.Add(Me.Line18)
        Me.ShapeContainer1.Shapes.Add(Me.Line17)
        Me.ShapeContainer1.Shapes.Add(Me.Line16)
        Me.ShapeContainer1.Shapes.Add(Me.Line15)
        Me.ShapeContainer1.Shapes.Add(Me.Line14)
        Me.ShapeContainer1.Shapes.Add(Me.Line13)
        Me.ShapeContainer1.Shapes.Add(Me.Line12)
        Me.Controls.Add(Me.lblC)
        Me.ShapeContainer1.Shapes.Add(Me.Line11)
        Me.ShapeContainer1.Shapes.Add(Me.Line10)
        Me.ShapeContainer1.Shapes.Add(Me.Line9)
        Me.ShapeContainer1.Shapes.Add(Me.Line8)
        Me.ShapeContainer1.Shapes.Add(Me.Line7)
        Me.Controls.Add(Me.lblB)
        Me.ShapeContainer1.Shapes.Add(Me.Line6)
        Me.ShapeContainer1.Shapes.Add(Me.Line5)
        Me.ShapeContainer1.Shapes.Add(Me.Line4)
        Me.ShapeContainer1.Shapes.Add(Me.Line3)
        Me.ShapeContainer1.Shapes.Add(Me.Line2)
        Me.ShapeContainer1.Shapes.Add(Me.Line1)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.frmPrint.Controls.Add(Me.cmdPrintSubareas)
        Me.frmPrint.Controls.Add(Me.cmdPrintLinks)
        Me.frmPrint.Controls.Add(Me.cmdPrintNodes)
        Me.frmPrint.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
