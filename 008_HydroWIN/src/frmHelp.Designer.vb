<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
	Inherits System.Windows.Forms.Form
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
	Public WithEvents cmdSuperProTest As System.Windows.Forms.Button
	Public WithEvents cmdSuperProInstall As System.Windows.Forms.Button
	Public WithEvents cmdMedic2 As System.Windows.Forms.Button
	Public WithEvents cmdMedic As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdReadme As System.Windows.Forms.Button
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRENSAVIAWeb As System.Windows.Forms.Button
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRainbowInstall As System.Windows.Forms.Button
	Public WithEvents cmdRainbowTest As System.Windows.Forms.Button
	Public WithEvents imgUSB2 As System.Windows.Forms.PictureBox
	Public WithEvents imgUSB As System.Windows.Forms.PictureBox
	Public WithEvents imgPrinterPort As System.Windows.Forms.PictureBox
	Public WithEvents lblSuperPro As System.Windows.Forms.Label
	Public WithEvents lblCPlus As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmdVFInstall As System.Windows.Forms.Button
	Public WithEvents cmdVFTest As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdExit As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSuperProTest = New System.Windows.Forms.Button()
        Me.cmdSuperProInstall = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmdMedic2 = New System.Windows.Forms.Button()
        Me.cmdMedic = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.cmdDocs = New System.Windows.Forms.Button()
        Me.cmdReadme = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.cmdRENSAVIAWeb = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.cmdRainbowInstall = New System.Windows.Forms.Button()
        Me.cmdRainbowTest = New System.Windows.Forms.Button()
        Me.imgUSB2 = New System.Windows.Forms.PictureBox()
        Me.imgUSB = New System.Windows.Forms.PictureBox()
        Me.imgPrinterPort = New System.Windows.Forms.PictureBox()
        Me.lblSuperPro = New System.Windows.Forms.Label()
        Me.lblCPlus = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdVFInstall = New System.Windows.Forms.Button()
        Me.cmdVFTest = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUrbWatershed = New System.Windows.Forms.Button()
        Me.btnUrbWH = New System.Windows.Forms.Button()
        Me.btnDebris = New System.Windows.Forms.Button()
        Me.btnArid = New System.Windows.Forms.Button()
        Me.btnIrregular = New System.Windows.Forms.Button()
        Me.btnCHforCE = New System.Windows.Forms.Button()
        Me.btnEnviroWR = New System.Windows.Forms.Button()
        Me.btnSIMS = New System.Windows.Forms.Button()
        Me.btnFlood = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.imgUSB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPrinterPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSuperProTest
        '
        Me.cmdSuperProTest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSuperProTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSuperProTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSuperProTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSuperProTest.Location = New System.Drawing.Point(296, 80)
        Me.cmdSuperProTest.Name = "cmdSuperProTest"
        Me.cmdSuperProTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSuperProTest.Size = New System.Drawing.Size(73, 25)
        Me.cmdSuperProTest.TabIndex = 15
        Me.cmdSuperProTest.Text = "Self-Test"
        Me.cmdSuperProTest.UseVisualStyleBackColor = False
        '
        'cmdSuperProInstall
        '
        Me.cmdSuperProInstall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSuperProInstall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSuperProInstall.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSuperProInstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSuperProInstall.Location = New System.Drawing.Point(400, 80)
        Me.cmdSuperProInstall.Name = "cmdSuperProInstall"
        Me.cmdSuperProInstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSuperProInstall.Size = New System.Drawing.Size(73, 25)
        Me.cmdSuperProInstall.TabIndex = 14
        Me.cmdSuperProInstall.Text = "Install"
        Me.cmdSuperProInstall.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdMedic2)
        Me.Frame1.Controls.Add(Me.cmdMedic)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 288)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(473, 49)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "5. Sentinel Security Printer Port Key Medic (**Advanced - Please contact RENSAVIA**)"
        '
        'cmdMedic2
        '
        Me.cmdMedic2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMedic2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMedic2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMedic2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMedic2.Location = New System.Drawing.Point(392, 16)
        Me.cmdMedic2.Name = "cmdMedic2"
        Me.cmdMedic2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMedic2.Size = New System.Drawing.Size(73, 25)
        Me.cmdMedic2.TabIndex = 13
        Me.cmdMedic2.Text = "Run"
        Me.cmdMedic2.UseVisualStyleBackColor = False
        '
        'cmdMedic
        '
        Me.cmdMedic.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMedic.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMedic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMedic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMedic.Location = New System.Drawing.Point(288, 16)
        Me.cmdMedic.Name = "cmdMedic"
        Me.cmdMedic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMedic.Size = New System.Drawing.Size(73, 25)
        Me.cmdMedic.TabIndex = 12
        Me.cmdMedic.Text = "Install"
        Me.cmdMedic.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.cmdDocs)
        Me.Frame5.Controls.Add(Me.cmdReadme)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 232)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(473, 49)
        Me.Frame5.TabIndex = 4
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "4. Check RENSAVIA Documentation"
        '
        'cmdDocs
        '
        Me.cmdDocs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDocs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDocs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDocs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDocs.Location = New System.Drawing.Point(392, 16)
        Me.cmdDocs.Name = "cmdDocs"
        Me.cmdDocs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDocs.Size = New System.Drawing.Size(73, 25)
        Me.cmdDocs.TabIndex = 11
        Me.cmdDocs.Text = "Open >>"
        Me.cmdDocs.UseVisualStyleBackColor = False
        '
        'cmdReadme
        '
        Me.cmdReadme.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReadme.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadme.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReadme.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadme.Location = New System.Drawing.Point(288, 16)
        Me.cmdReadme.Name = "cmdReadme"
        Me.cmdReadme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadme.Size = New System.Drawing.Size(73, 25)
        Me.cmdReadme.TabIndex = 10
        Me.cmdReadme.Text = "README"
        Me.cmdReadme.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmdRENSAVIAWeb)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 176)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(473, 49)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "3. Check RENSAVIA Website (requires internet connection)"
        '
        'cmdRENSAVIAWeb
        '
        Me.cmdRENSAVIAWeb.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRENSAVIAWeb.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRENSAVIAWeb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRENSAVIAWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRENSAVIAWeb.Location = New System.Drawing.Point(392, 16)
        Me.cmdRENSAVIAWeb.Name = "cmdRENSAVIAWeb"
        Me.cmdRENSAVIAWeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRENSAVIAWeb.Size = New System.Drawing.Size(73, 25)
        Me.cmdRENSAVIAWeb.TabIndex = 7
        Me.cmdRENSAVIAWeb.Text = "Open"
        Me.cmdRENSAVIAWeb.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdRainbowInstall)
        Me.Frame3.Controls.Add(Me.cmdRainbowTest)
        Me.Frame3.Controls.Add(Me.imgUSB2)
        Me.Frame3.Controls.Add(Me.imgUSB)
        Me.Frame3.Controls.Add(Me.imgPrinterPort)
        Me.Frame3.Controls.Add(Me.lblSuperPro)
        Me.Frame3.Controls.Add(Me.lblCPlus)
        Me.Frame3.Controls.Add(Me.ShapeContainer1)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(473, 105)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "1. Check Security Key Drivers"
        '
        'cmdRainbowInstall
        '
        Me.cmdRainbowInstall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRainbowInstall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRainbowInstall.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRainbowInstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRainbowInstall.Location = New System.Drawing.Point(392, 16)
        Me.cmdRainbowInstall.Name = "cmdRainbowInstall"
        Me.cmdRainbowInstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRainbowInstall.Size = New System.Drawing.Size(73, 25)
        Me.cmdRainbowInstall.TabIndex = 8
        Me.cmdRainbowInstall.Text = "Install"
        Me.cmdRainbowInstall.UseVisualStyleBackColor = False
        '
        'cmdRainbowTest
        '
        Me.cmdRainbowTest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRainbowTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRainbowTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRainbowTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRainbowTest.Location = New System.Drawing.Point(288, 16)
        Me.cmdRainbowTest.Name = "cmdRainbowTest"
        Me.cmdRainbowTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRainbowTest.Size = New System.Drawing.Size(73, 25)
        Me.cmdRainbowTest.TabIndex = 6
        Me.cmdRainbowTest.Text = "Self-Test"
        Me.cmdRainbowTest.UseVisualStyleBackColor = False
        '
        'imgUSB2
        '
        Me.imgUSB2.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgUSB2.Image = CType(resources.GetObject("imgUSB2.Image"), System.Drawing.Image)
        Me.imgUSB2.Location = New System.Drawing.Point(16, 64)
        Me.imgUSB2.Name = "imgUSB2"
        Me.imgUSB2.Size = New System.Drawing.Size(47, 33)
        Me.imgUSB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgUSB2.TabIndex = 9
        Me.imgUSB2.TabStop = False
        '
        'imgUSB
        '
        Me.imgUSB.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgUSB.Image = CType(resources.GetObject("imgUSB.Image"), System.Drawing.Image)
        Me.imgUSB.Location = New System.Drawing.Point(72, 64)
        Me.imgUSB.Name = "imgUSB"
        Me.imgUSB.Size = New System.Drawing.Size(45, 31)
        Me.imgUSB.TabIndex = 10
        Me.imgUSB.TabStop = False
        '
        'imgPrinterPort
        '
        Me.imgPrinterPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPrinterPort.Image = CType(resources.GetObject("imgPrinterPort.Image"), System.Drawing.Image)
        Me.imgPrinterPort.Location = New System.Drawing.Point(80, 16)
        Me.imgPrinterPort.Name = "imgPrinterPort"
        Me.imgPrinterPort.Size = New System.Drawing.Size(35, 29)
        Me.imgPrinterPort.TabIndex = 11
        Me.imgPrinterPort.TabStop = False
        '
        'lblSuperPro
        '
        Me.lblSuperPro.BackColor = System.Drawing.SystemColors.Control
        Me.lblSuperPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuperPro.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuperPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSuperPro.Location = New System.Drawing.Point(128, 72)
        Me.lblSuperPro.Name = "lblSuperPro"
        Me.lblSuperPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuperPro.Size = New System.Drawing.Size(153, 17)
        Me.lblSuperPro.TabIndex = 17
        Me.lblSuperPro.Text = "SuperPro USB Keys"
        '
        'lblCPlus
        '
        Me.lblCPlus.BackColor = System.Drawing.SystemColors.Control
        Me.lblCPlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCPlus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPlus.Location = New System.Drawing.Point(128, 24)
        Me.lblCPlus.Name = "lblCPlus"
        Me.lblCPlus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPlus.Size = New System.Drawing.Size(145, 25)
        Me.lblCPlus.TabIndex = 16
        Me.lblCPlus.Text = "C-Plus Printer Port Keys"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 13)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(473, 92)
        Me.ShapeContainer1.TabIndex = 18
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 16
        Me.LineShape1.X2 = 465
        Me.LineShape1.Y1 = 41
        Me.LineShape1.Y2 = 41
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdVFInstall)
        Me.Frame2.Controls.Add(Me.cmdVFTest)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 120)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(473, 49)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "2. Check Visual FORTRAN Drivers"
        '
        'cmdVFInstall
        '
        Me.cmdVFInstall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVFInstall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVFInstall.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVFInstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVFInstall.Location = New System.Drawing.Point(392, 16)
        Me.cmdVFInstall.Name = "cmdVFInstall"
        Me.cmdVFInstall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVFInstall.Size = New System.Drawing.Size(73, 25)
        Me.cmdVFInstall.TabIndex = 9
        Me.cmdVFInstall.Text = "Install"
        Me.cmdVFInstall.UseVisualStyleBackColor = False
        '
        'cmdVFTest
        '
        Me.cmdVFTest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVFTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVFTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVFTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVFTest.Location = New System.Drawing.Point(288, 16)
        Me.cmdVFTest.Name = "cmdVFTest"
        Me.cmdVFTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVFTest.Size = New System.Drawing.Size(73, 25)
        Me.cmdVFTest.TabIndex = 5
        Me.cmdVFTest.Text = "Self-Test"
        Me.cmdVFTest.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(392, 360)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(89, 33)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "Done"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnUrbWatershed)
        Me.GroupBox1.Controls.Add(Me.btnUrbWH)
        Me.GroupBox1.Controls.Add(Me.btnDebris)
        Me.GroupBox1.Controls.Add(Me.btnArid)
        Me.GroupBox1.Controls.Add(Me.btnIrregular)
        Me.GroupBox1.Controls.Add(Me.btnCHforCE)
        Me.GroupBox1.Controls.Add(Me.btnEnviroWR)
        Me.GroupBox1.Controls.Add(Me.btnSIMS)
        Me.GroupBox1.Controls.Add(Me.btnFlood)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(487, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(193, 329)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RENSAVIA Documentation"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(12, 274)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 41)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Please visit bookpress.example for hard copies"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUrbWatershed
        '
        Me.btnUrbWatershed.BackColor = System.Drawing.SystemColors.Control
        Me.btnUrbWatershed.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnUrbWatershed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUrbWatershed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUrbWatershed.Image = CType(resources.GetObject("btnUrbWatershed.Image"), System.Drawing.Image)
        Me.btnUrbWatershed.Location = New System.Drawing.Point(127, 187)
        Me.btnUrbWatershed.Name = "btnUrbWatershed"
        Me.btnUrbWatershed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUrbWatershed.Size = New System.Drawing.Size(50, 75)
        Me.btnUrbWatershed.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnUrbWatershed, "Computer Methods in Urban Watershed Hydraulics")
        Me.btnUrbWatershed.UseVisualStyleBackColor = False
        '
        'btnUrbWH
        '
        Me.btnUrbWH.BackColor = System.Drawing.SystemColors.Control
        Me.btnUrbWH.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnUrbWH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUrbWH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUrbWH.Image = CType(resources.GetObject("btnUrbWH.Image"), System.Drawing.Image)
        Me.btnUrbWH.Location = New System.Drawing.Point(71, 186)
        Me.btnUrbWH.Name = "btnUrbWH"
        Me.btnUrbWH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUrbWH.Size = New System.Drawing.Size(50, 75)
        Me.btnUrbWH.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btnUrbWH, "Computer Methods in Water Resources")
        Me.btnUrbWH.UseVisualStyleBackColor = False
        '
        'btnDebris
        '
        Me.btnDebris.BackColor = System.Drawing.SystemColors.Control
        Me.btnDebris.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDebris.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebris.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDebris.Image = CType(resources.GetObject("btnDebris.Image"), System.Drawing.Image)
        Me.btnDebris.Location = New System.Drawing.Point(15, 186)
        Me.btnDebris.Name = "btnDebris"
        Me.btnDebris.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDebris.Size = New System.Drawing.Size(50, 75)
        Me.btnDebris.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnDebris, "Estimating Debris Volumes for Flood Control")
        Me.btnDebris.UseVisualStyleBackColor = False
        '
        'btnArid
        '
        Me.btnArid.BackColor = System.Drawing.SystemColors.Control
        Me.btnArid.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnArid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnArid.Image = CType(resources.GetObject("btnArid.Image"), System.Drawing.Image)
        Me.btnArid.Location = New System.Drawing.Point(127, 106)
        Me.btnArid.Name = "btnArid"
        Me.btnArid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnArid.Size = New System.Drawing.Size(50, 75)
        Me.btnArid.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnArid, "Hydrological Modeling in the Arid Southwest")
        Me.btnArid.UseVisualStyleBackColor = False
        '
        'btnIrregular
        '
        Me.btnIrregular.BackColor = System.Drawing.SystemColors.Control
        Me.btnIrregular.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnIrregular.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIrregular.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIrregular.Image = CType(resources.GetObject("btnIrregular.Image"), System.Drawing.Image)
        Me.btnIrregular.Location = New System.Drawing.Point(71, 106)
        Me.btnIrregular.Name = "btnIrregular"
        Me.btnIrregular.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnIrregular.Size = New System.Drawing.Size(50, 75)
        Me.btnIrregular.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnIrregular, "Computational Hydraulics in Irregular Channels")
        Me.btnIrregular.UseVisualStyleBackColor = False
        '
        'btnCHforCE
        '
        Me.btnCHforCE.BackColor = System.Drawing.SystemColors.Control
        Me.btnCHforCE.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCHforCE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCHforCE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCHforCE.Image = CType(resources.GetObject("btnCHforCE.Image"), System.Drawing.Image)
        Me.btnCHforCE.Location = New System.Drawing.Point(15, 105)
        Me.btnCHforCE.Name = "btnCHforCE"
        Me.btnCHforCE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCHforCE.Size = New System.Drawing.Size(50, 75)
        Me.btnCHforCE.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnCHforCE, "Computational Hydraulics for Civil Engineers")
        Me.btnCHforCE.UseVisualStyleBackColor = False
        '
        'btnEnviroWR
        '
        Me.btnEnviroWR.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnviroWR.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEnviroWR.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviroWR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEnviroWR.Image = CType(resources.GetObject("btnEnviroWR.Image"), System.Drawing.Image)
        Me.btnEnviroWR.Location = New System.Drawing.Point(127, 24)
        Me.btnEnviroWR.Name = "btnEnviroWR"
        Me.btnEnviroWR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEnviroWR.Size = New System.Drawing.Size(50, 75)
        Me.btnEnviroWR.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnEnviroWR, "Environmental and Water Resources Engineering")
        Me.btnEnviroWR.UseVisualStyleBackColor = False
        '
        'btnSIMS
        '
        Me.btnSIMS.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIMS.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSIMS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSIMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSIMS.Image = CType(resources.GetObject("btnSIMS.Image"), System.Drawing.Image)
        Me.btnSIMS.Location = New System.Drawing.Point(71, 24)
        Me.btnSIMS.Name = "btnSIMS"
        Me.btnSIMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSIMS.Size = New System.Drawing.Size(50, 75)
        Me.btnSIMS.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnSIMS, "SIMS")
        Me.btnSIMS.UseVisualStyleBackColor = False
        '
        'btnFlood
        '
        Me.btnFlood.BackColor = System.Drawing.SystemColors.Control
        Me.btnFlood.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFlood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlood.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFlood.Image = CType(resources.GetObject("btnFlood.Image"), System.Drawing.Image)
        Me.btnFlood.Location = New System.Drawing.Point(15, 24)
        Me.btnFlood.Name = "btnFlood"
        Me.btnFlood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnFlood.Size = New System.Drawing.Size(50, 75)
        Me.btnFlood.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnFlood, "Flood Control Design and Planning")
        Me.btnFlood.UseVisualStyleBackColor = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(687, 397)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdSuperProTest)
        Me.Controls.Add(Me.cmdSuperProInstall)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdExit)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(57, 187)
        Me.Name = "frmHelp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "set Caption in Form_Load"
        Me.Frame1.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.imgUSB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgUSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPrinterPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents cmdDocs As System.Windows.Forms.Button
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents btnFlood As System.Windows.Forms.Button
	Public WithEvents btnCHforCE As System.Windows.Forms.Button
	Public WithEvents btnEnviroWR As System.Windows.Forms.Button
	Public WithEvents btnSIMS As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents btnUrbWatershed As System.Windows.Forms.Button
	Public WithEvents btnUrbWH As System.Windows.Forms.Button
	Public WithEvents btnDebris As System.Windows.Forms.Button
	Public WithEvents btnArid As System.Windows.Forms.Button
	Public WithEvents btnIrregular As System.Windows.Forms.Button
#End Region 
End Class
