<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH2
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
	Public WithEvents MnuFileNew As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileOpen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileClose As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileBar1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MnuFileSave As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileSaveas As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileBar2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MnuFilePrint As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFileBar3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MnuFileExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuEditUndo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuEdit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuWindowNew As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuWindow As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Textr24 As System.Windows.Forms.TextBox
    Public WithEvents Textid As System.Windows.Forms.TextBox
    Public WithEvents Textyear As System.Windows.Forms.TextBox
    Public WithEvents Textr6 As System.Windows.Forms.TextBox
	Public WithEvents Optktype6 As System.Windows.Forms.RadioButton
	Public WithEvents Optktype5 As System.Windows.Forms.RadioButton
	Public WithEvents Optktype4 As System.Windows.Forms.RadioButton
	Public WithEvents Optktype3 As System.Windows.Forms.RadioButton
	Public WithEvents Optktype2 As System.Windows.Forms.RadioButton
	Public WithEvents Optktype1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Txtcn As System.Windows.Forms.TextBox
    Public WithEvents txtarea As System.Windows.Forms.TextBox
    Public WithEvents txtlag As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents cmmContinue As System.Windows.Forms.Button
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmUH2))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileBar1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileSaveas = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileBar2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFilePrint = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFileBar3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEditUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuWindowNew = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Textr24 = New System.Windows.Forms.TextBox
        Me.Textid = New System.Windows.Forms.TextBox
        Me.Textyear = New System.Windows.Forms.TextBox
        Me.Textr6 = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Optktype6 = New System.Windows.Forms.RadioButton
        Me.Optktype5 = New System.Windows.Forms.RadioButton
        Me.Optktype4 = New System.Windows.Forms.RadioButton
        Me.Optktype3 = New System.Windows.Forms.RadioButton
        Me.Optktype2 = New System.Windows.Forms.RadioButton
        Me.Optktype1 = New System.Windows.Forms.RadioButton
        Me.Txtcn = New System.Windows.Forms.TextBox
        Me.txtarea = New System.Windows.Forms.TextBox
        Me.txtlag = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmmContinue = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'FrmUH2
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Unit Hydrograph Peak Flow Rate Estimation - SDUH v1.1"
        Me.ClientSize = New System.Drawing.Size(671, 452)
        Me.Location = New System.Drawing.Point(188, 252)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("FrmUH2.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "FrmUH2"
        '
        'MnuFile
        '
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Text = "&File"
        Me.MnuFile.Enabled = False
        Me.MnuFile.Visible = False
        Me.MnuFile.Checked = False
        '
        'MnuFileNew
        '
        Me.MnuFileNew.Name = "MnuFileNew"
        Me.MnuFileNew.Text = "&New"
        Me.MnuFileNew.Enabled = False
        Me.MnuFileNew.Visible = False
        Me.MnuFileNew.Checked = False
        '
        'MnuFileOpen
        '
        Me.MnuFileOpen.Name = "MnuFileOpen"
        Me.MnuFileOpen.Text = "&Open"
        Me.MnuFileOpen.Enabled = False
        Me.MnuFileOpen.Visible = False
        Me.MnuFileOpen.Checked = False
        '
        'MnuFileClose
        '
        Me.MnuFileClose.Name = "MnuFileClose"
        Me.MnuFileClose.Text = "&Close"
        Me.MnuFileClose.Enabled = False
        Me.MnuFileClose.Visible = False
        Me.MnuFileClose.Checked = False
        '
        'MnuFileBar1
        '
        Me.MnuFileBar1.Enabled = True
        Me.MnuFileBar1.Visible = True
        Me.MnuFileBar1.Name = "MnuFileBar1"
        '
        'MnuFileSave
        '
        Me.MnuFileSave.Name = "MnuFileSave"
        Me.MnuFileSave.Text = "&Save"
        Me.MnuFileSave.Enabled = False
        Me.MnuFileSave.Visible = False
        Me.MnuFileSave.Checked = False
        '
        'MnuFileSaveas
        '
        Me.MnuFileSaveas.Name = "MnuFileSaveas"
        Me.MnuFileSaveas.Text = "Save &As"
        Me.MnuFileSaveas.Checked = False
        Me.MnuFileSaveas.Enabled = True
        Me.MnuFileSaveas.Visible = True
        '
        'MnuFileBar2
        '
        Me.MnuFileBar2.Enabled = True
        Me.MnuFileBar2.Visible = True
        Me.MnuFileBar2.Name = "MnuFileBar2"
        '
        'MnuFilePrint
        '
        Me.MnuFilePrint.Name = "MnuFilePrint"
        Me.MnuFilePrint.Text = "&Print"
        Me.MnuFilePrint.Checked = False
        Me.MnuFilePrint.Enabled = True
        Me.MnuFilePrint.Visible = True
        '
        'MnuFileBar3
        '
        Me.MnuFileBar3.Enabled = True
        Me.MnuFileBar3.Visible = True
        Me.MnuFileBar3.Name = "MnuFileBar3"
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Text = "E&xit"
        Me.MnuFileExit.Checked = False
        Me.MnuFileExit.Enabled = True
        Me.MnuFileExit.Visible = True
        '
        'MnuEdit
        '
        Me.MnuEdit.Name = "MnuEdit"
        Me.MnuEdit.Text = "&Edit"
        Me.MnuEdit.Enabled = False
        Me.MnuEdit.Visible = False
        Me.MnuEdit.Checked = False
        '
        'MnuEditUndo
        '
        Me.MnuEditUndo.Name = "MnuEditUndo"
        Me.MnuEditUndo.Text = "&Undo"
        Me.MnuEditUndo.Checked = False
        Me.MnuEditUndo.Enabled = True
        Me.MnuEditUndo.Visible = True
        '
        'MnuWindow
        '
        Me.MnuWindow.Name = "MnuWindow"
        Me.MnuWindow.Text = "&Window"
        Me.MnuWindow.Enabled = False
        Me.MnuWindow.Visible = False
        Me.MnuWindow.Checked = False
        '
        'MnuWindowNew
        '
        Me.MnuWindowNew.Name = "MnuWindowNew"
        Me.MnuWindowNew.Text = "&New"
        Me.MnuWindowNew.Checked = False
        Me.MnuWindowNew.Enabled = True
        Me.MnuWindowNew.Visible = True
        '
        'MnuHelp
        '
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Text = "&Help"
        Me.MnuHelp.Enabled = False
        Me.MnuHelp.Visible = False
        Me.MnuHelp.Checked = False
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Name = "MnuHelpAbout"
        Me.MnuHelpAbout.Text = "&About"
        Me.MnuHelpAbout.Checked = False
        Me.MnuHelpAbout.Enabled = True
        Me.MnuHelpAbout.Visible = True
        '
        'Picture1
        '
        Me.Picture1.Size = New System.Drawing.Size(201, 57)
        Me.Picture1.Location = New System.Drawing.Point(448, 40)
        Me.Picture1.TabIndex = 30
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.None
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.CausesValidation = True
        Me.Picture1.Enabled = True
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.TabStop = True
        Me.Picture1.Visible = True
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Name = "Picture1"
        '
        'Textr24
        '
        Me.Textr24.AutoSize = False
        Me.Textr24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textr24.Size = New System.Drawing.Size(81, 25)
        Me.Textr24.Location = New System.Drawing.Point(304, 234)
        Me.Textr24.TabIndex = 4
        Me.Textr24.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textr24.AcceptsReturn = True
        Me.Textr24.BackColor = System.Drawing.SystemColors.Window
        Me.Textr24.CausesValidation = True
        Me.Textr24.Enabled = True
        Me.Textr24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textr24.HideSelection = True
        Me.Textr24.ReadOnly = False
        Me.Textr24.MaxLength = 0
        Me.Textr24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textr24.MultiLine = False
        Me.Textr24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textr24.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Textr24.TabStop = True
        Me.Textr24.Visible = True
        Me.Textr24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Textr24.Name = "Textr24"
        '
        'Textid
        '
        Me.Textid.AutoSize = False
        Me.Textid.Size = New System.Drawing.Size(417, 25)
        Me.Textid.Location = New System.Drawing.Point(16, 56)
        Me.Textid.MaxLength = 80
        Me.Textid.TabIndex = 0
        Me.Textid.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textid.AcceptsReturn = True
        Me.Textid.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Textid.BackColor = System.Drawing.SystemColors.Window
        Me.Textid.CausesValidation = True
        Me.Textid.Enabled = True
        Me.Textid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textid.HideSelection = True
        Me.Textid.ReadOnly = False
        Me.Textid.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textid.MultiLine = False
        Me.Textid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Textid.TabStop = True
        Me.Textid.Visible = True
        Me.Textid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Textid.Name = "Textid"
        '
        'Textyear
        '
        Me.Textyear.AutoSize = False
        Me.Textyear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textyear.Size = New System.Drawing.Size(81, 25)
        Me.Textyear.Location = New System.Drawing.Point(304, 104)
        Me.Textyear.TabIndex = 1
        Me.Textyear.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textyear.AcceptsReturn = True
        Me.Textyear.BackColor = System.Drawing.SystemColors.Window
        Me.Textyear.CausesValidation = True
        Me.Textyear.Enabled = True
        Me.Textyear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textyear.HideSelection = True
        Me.Textyear.ReadOnly = False
        Me.Textyear.MaxLength = 0
        Me.Textyear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textyear.MultiLine = False
        Me.Textyear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textyear.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Textyear.TabStop = True
        Me.Textyear.Visible = True
        Me.Textyear.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Textyear.Name = "Textyear"
        '
        'Textr6
        '
        Me.Textr6.AutoSize = False
        Me.Textr6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Textr6.Size = New System.Drawing.Size(81, 25)
        Me.Textr6.Location = New System.Drawing.Point(304, 190)
        Me.Textr6.TabIndex = 3
        Me.Textr6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textr6.AcceptsReturn = True
        Me.Textr6.BackColor = System.Drawing.SystemColors.Window
        Me.Textr6.CausesValidation = True
        Me.Textr6.Enabled = True
        Me.Textr6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textr6.HideSelection = True
        Me.Textr6.ReadOnly = False
        Me.Textr6.MaxLength = 0
        Me.Textr6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textr6.MultiLine = False
        Me.Textr6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textr6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Textr6.TabStop = True
        Me.Textr6.Visible = True
        Me.Textr6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Textr6.Name = "Textr6"
        '
        'Frame1
        '
        Me.Frame1.Text = "24-Hour Storm Unit-Interval Models"
        Me.Frame1.Size = New System.Drawing.Size(209, 193)
        Me.Frame1.Location = New System.Drawing.Point(448, 128)
        Me.Frame1.TabIndex = 7
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Name = "Frame1"
        '
        'Optktype6
        '
        Me.Optktype6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype6.Text = "60-Minutes"
        Me.Optktype6.Size = New System.Drawing.Size(184, 17)
        Me.Optktype6.Location = New System.Drawing.Point(17, 160)
        Me.Optktype6.TabIndex = 13
        Me.Optktype6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype6.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype6.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype6.CausesValidation = True
        Me.Optktype6.Enabled = True
        Me.Optktype6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype6.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype6.TabStop = True
        Me.Optktype6.Checked = False
        Me.Optktype6.Visible = True
        Me.Optktype6.Name = "Optktype6"
        '
        'Optktype5
        '
        Me.Optktype5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype5.Text = "30-Minutes"
        Me.Optktype5.Size = New System.Drawing.Size(184, 17)
        Me.Optktype5.Location = New System.Drawing.Point(16, 134)
        Me.Optktype5.TabIndex = 12
        Me.Optktype5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype5.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype5.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype5.CausesValidation = True
        Me.Optktype5.Enabled = True
        Me.Optktype5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype5.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype5.TabStop = True
        Me.Optktype5.Checked = False
        Me.Optktype5.Visible = True
        Me.Optktype5.Name = "Optktype5"
        '
        'Optktype4
        '
        Me.Optktype4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype4.Text = "20-Minutes"
        Me.Optktype4.Size = New System.Drawing.Size(184, 17)
        Me.Optktype4.Location = New System.Drawing.Point(17, 107)
        Me.Optktype4.TabIndex = 11
        Me.Optktype4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype4.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype4.CausesValidation = True
        Me.Optktype4.Enabled = True
        Me.Optktype4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype4.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype4.TabStop = True
        Me.Optktype4.Checked = False
        Me.Optktype4.Visible = True
        Me.Optktype4.Name = "Optktype4"
        '
        'Optktype3
        '
        Me.Optktype3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype3.Text = "15-Minutes"
        Me.Optktype3.Size = New System.Drawing.Size(184, 17)
        Me.Optktype3.Location = New System.Drawing.Point(17, 80)
        Me.Optktype3.TabIndex = 10
        Me.Optktype3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype3.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype3.CausesValidation = True
        Me.Optktype3.Enabled = True
        Me.Optktype3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype3.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype3.TabStop = True
        Me.Optktype3.Checked = False
        Me.Optktype3.Visible = True
        Me.Optktype3.Name = "Optktype3"
        '
        'Optktype2
        '
        Me.Optktype2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype2.Text = "10-Minutes"
        Me.Optktype2.Size = New System.Drawing.Size(184, 17)
        Me.Optktype2.Location = New System.Drawing.Point(16, 54)
        Me.Optktype2.TabIndex = 9
        Me.Optktype2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype2.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype2.CausesValidation = True
        Me.Optktype2.Enabled = True
        Me.Optktype2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype2.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype2.TabStop = True
        Me.Optktype2.Checked = False
        Me.Optktype2.Visible = True
        Me.Optktype2.Name = "Optktype2"
        '
        'Optktype1
        '
        Me.Optktype1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype1.Text = "5-Minutes"
        Me.Optktype1.Size = New System.Drawing.Size(184, 17)
        Me.Optktype1.Location = New System.Drawing.Point(17, 27)
        Me.Optktype1.TabIndex = 8
        Me.Optktype1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optktype1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Optktype1.BackColor = System.Drawing.SystemColors.Control
        Me.Optktype1.CausesValidation = True
        Me.Optktype1.Enabled = True
        Me.Optktype1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optktype1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optktype1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optktype1.Appearance = System.Windows.Forms.Appearance.Normal
        Me.Optktype1.TabStop = True
        Me.Optktype1.Checked = False
        Me.Optktype1.Visible = True
        Me.Optktype1.Name = "Optktype1"
        '
        'Txtcn
        '
        Me.Txtcn.AutoSize = False
        Me.Txtcn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtcn.Size = New System.Drawing.Size(81, 25)
        Me.Txtcn.Location = New System.Drawing.Point(304, 277)
        Me.Txtcn.TabIndex = 5
        Me.Txtcn.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtcn.AcceptsReturn = True
        Me.Txtcn.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcn.CausesValidation = True
        Me.Txtcn.Enabled = True
        Me.Txtcn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtcn.HideSelection = True
        Me.Txtcn.ReadOnly = False
        Me.Txtcn.MaxLength = 0
        Me.Txtcn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcn.MultiLine = False
        Me.Txtcn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtcn.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Txtcn.TabStop = True
        Me.Txtcn.Visible = True
        Me.Txtcn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Txtcn.Name = "Txtcn"
        '
        'txtarea
        '
        Me.txtarea.AutoSize = False
        Me.txtarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtarea.Size = New System.Drawing.Size(81, 25)
        Me.txtarea.Location = New System.Drawing.Point(304, 147)
        Me.txtarea.TabIndex = 2
        Me.txtarea.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtarea.AcceptsReturn = True
        Me.txtarea.BackColor = System.Drawing.SystemColors.Window
        Me.txtarea.CausesValidation = True
        Me.txtarea.Enabled = True
        Me.txtarea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtarea.HideSelection = True
        Me.txtarea.ReadOnly = False
        Me.txtarea.MaxLength = 0
        Me.txtarea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtarea.MultiLine = False
        Me.txtarea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtarea.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtarea.TabStop = True
        Me.txtarea.Visible = True
        Me.txtarea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtarea.Name = "txtarea"
        '
        'txtlag
        '
        Me.txtlag.AutoSize = False
        Me.txtlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtlag.Size = New System.Drawing.Size(81, 25)
        Me.txtlag.Location = New System.Drawing.Point(304, 320)
        Me.txtlag.TabIndex = 6
        Me.txtlag.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlag.AcceptsReturn = True
        Me.txtlag.BackColor = System.Drawing.SystemColors.Window
        Me.txtlag.CausesValidation = True
        Me.txtlag.Enabled = True
        Me.txtlag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtlag.HideSelection = True
        Me.txtlag.ReadOnly = False
        Me.txtlag.MaxLength = 0
        Me.txtlag.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtlag.MultiLine = False
        Me.txtlag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlag.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtlag.TabStop = True
        Me.txtlag.Visible = True
        Me.txtlag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtlag.Name = "txtlag"
        '
        'Command1
        '
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.Text = "Exit Program"
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.Size = New System.Drawing.Size(105, 33)
        Me.Command1.Location = New System.Drawing.Point(248, 392)
        Me.Command1.TabIndex = 15
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        '
        'cmmContinue
        '
        Me.cmmContinue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmmContinue.Text = "Process Data"
        Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
        Me.cmmContinue.Location = New System.Drawing.Point(64, 392)
        Me.cmmContinue.TabIndex = 14
        Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
        Me.cmmContinue.CausesValidation = True
        Me.cmmContinue.Enabled = True
        Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmContinue.TabStop = True
        Me.cmmContinue.Name = "cmmContinue"
        '
        'Label14
        '
        Me.Label14.Text = ":ALLOWABLE VALUES ARE [1.01] TO [1000]"
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Size = New System.Drawing.Size(241, 17)
        Me.Label14.Location = New System.Drawing.Point(16, 120)
        Me.Label14.TabIndex = 29
        Me.Label14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Enabled = True
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.UseMnemonic = True
        Me.Label14.Visible = True
        Me.Label14.AutoSize = False
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        Me.Label13.Text = "Project Identification"
        Me.Label13.Size = New System.Drawing.Size(217, 17)
        Me.Label13.Location = New System.Drawing.Point(16, 40)
        Me.Label13.TabIndex = 28
        Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Enabled = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.UseMnemonic = True
        Me.Label13.Visible = True
        Me.Label13.AutoSize = False
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.Text = "Storm Frequency"
        Me.Label12.Size = New System.Drawing.Size(193, 17)
        Me.Label12.Location = New System.Drawing.Point(16, 104)
        Me.Label12.TabIndex = 27
        Me.Label12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Enabled = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.UseMnemonic = True
        Me.Label12.Visible = True
        Me.Label12.AutoSize = False
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.Text = ":ALLOWABLE VALUES ARE [6-hour value] TO [25.0]"
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Size = New System.Drawing.Size(273, 17)
        Me.Label11.Location = New System.Drawing.Point(16, 250)
        Me.Label11.TabIndex = 26
        Me.Label11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Enabled = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.UseMnemonic = True
        Me.Label11.Visible = True
        Me.Label11.AutoSize = False
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        Me.Label10.Text = "24-Hour Rainfall (Inches)"
        Me.Label10.Size = New System.Drawing.Size(233, 17)
        Me.Label10.Location = New System.Drawing.Point(16, 234)
        Me.Label10.TabIndex = 25
        Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Enabled = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = False
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        '
        'Label7
        '
        Me.Label7.Text = ":ALLOWABLE VALUES ARE [0.1] TO [10.0]"
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Size = New System.Drawing.Size(241, 17)
        Me.Label7.Location = New System.Drawing.Point(16, 206)
        Me.Label7.TabIndex = 24
        Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Enabled = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.Text = "6-Hour Rainfall (Inches)"
        Me.Label6.Size = New System.Drawing.Size(233, 17)
        Me.Label6.Location = New System.Drawing.Point(16, 190)
        Me.Label6.TabIndex = 23
        Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        '
        'Label9
        '
        Me.Label9.Text = ":ALLOWABLE VALUES ARE [20] TO [100]"
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Size = New System.Drawing.Size(217, 17)
        Me.Label9.Location = New System.Drawing.Point(16, 293)
        Me.Label9.TabIndex = 22
        Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Enabled = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = False
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.Text = "Adjusted Curve Number"
        Me.Label8.Size = New System.Drawing.Size(257, 17)
        Me.Label8.Location = New System.Drawing.Point(16, 277)
        Me.Label8.TabIndex = 21
        Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        '
        'Label5
        '
        Me.Label5.Text = "Note: Generally, LAG = 0.8 * (Time of Concentration)"
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Size = New System.Drawing.Size(281, 17)
        Me.Label5.Location = New System.Drawing.Point(16, 352)
        Me.Label5.TabIndex = 20
        Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.Text = ":ALLOWABLE VALUES ARE [0.1] TO [500.0]"
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Size = New System.Drawing.Size(241, 17)
        Me.Label4.Location = New System.Drawing.Point(16, 163)
        Me.Label4.TabIndex = 19
        Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.Text = "Drainage Area (Square Miles)"
        Me.Label3.Size = New System.Drawing.Size(249, 17)
        Me.Label3.Location = New System.Drawing.Point(16, 147)
        Me.Label3.TabIndex = 18
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.Text = ":ALLOWABLE VALUES ARE [0.10] TO [10.0]"
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Size = New System.Drawing.Size(233, 17)
        Me.Label2.Location = New System.Drawing.Point(16, 336)
        Me.Label2.TabIndex = 17
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.Text = "Watershed  LAG Time (Hours)"
        Me.Label1.Size = New System.Drawing.Size(173, 17)
        Me.Label1.Location = New System.Drawing.Point(16, 320)
        Me.Label1.TabIndex = 16
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(Picture1)
        Me.Controls.Add(Textr24)
        Me.Controls.Add(Textid)
        Me.Controls.Add(Textyear)
        Me.Controls.Add(Textr6)
        Me.Controls.Add(Frame1)
        Me.Controls.Add(Txtcn)
        Me.Controls.Add(txtarea)
        Me.Controls.Add(txtlag)
        Me.Controls.Add(Command1)
        Me.Controls.Add(cmmContinue)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Frame1.Controls.Add(Optktype6)
        Me.Frame1.Controls.Add(Optktype5)
        Me.Frame1.Controls.Add(Optktype4)
        Me.Frame1.Controls.Add(Optktype3)
        Me.Frame1.Controls.Add(Optktype2)
        Me.Frame1.Controls.Add(Optktype1)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {MnuFile, MnuEdit, MnuWindow, MnuHelp})
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MnuFileNew, MnuFileOpen, MnuFileClose, MnuFileBar1, MnuFileSave, MnuFileSaveas, MnuFileBar2, MnuFilePrint, MnuFileBar3, MnuFileExit})
        Me.MnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MnuEditUndo})
        Me.MnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MnuWindowNew})
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MnuHelpAbout})
        Me.Controls.Add(MainMenu1)
        Me.MainMenu1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
