<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPipe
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
	Public WithEvents OptWspg As System.Windows.Forms.RadioButton
	Public WithEvents OptExtend As System.Windows.Forms.RadioButton
	Public WithEvents OptExec As System.Windows.Forms.RadioButton
	Public WithEvents OptEdit As System.Windows.Forms.RadioButton
	Public WithEvents OptNew As System.Windows.Forms.RadioButton
	Public WithEvents Model As System.Windows.Forms.GroupBox
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents optImperial As System.Windows.Forms.RadioButton
	Public WithEvents optMetric As System.Windows.Forms.RadioButton
	Public WithEvents Units As System.Windows.Forms.GroupBox
	Public WithEvents optContinue As System.Windows.Forms.Button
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPipe))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Model = New System.Windows.Forms.GroupBox()
		Me.OptWspg = New System.Windows.Forms.RadioButton()
		Me.OptExtend = New System.Windows.Forms.RadioButton()
		Me.OptExec = New System.Windows.Forms.RadioButton()
		Me.OptEdit = New System.Windows.Forms.RadioButton()
		Me.OptNew = New System.Windows.Forms.RadioButton()
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Units = New System.Windows.Forms.GroupBox()
		Me.optImperial = New System.Windows.Forms.RadioButton()
		Me.optMetric = New System.Windows.Forms.RadioButton()
		Me.optContinue = New System.Windows.Forms.Button()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileClose = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileBar1 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileSaveas = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileBar2 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuFileBar3 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuEdit = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuEditUndo = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuWindow = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuWindowNew = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.Model.SuspendLayout()
		Me.Units.SuspendLayout()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Model
		'
		Me.Model.BackColor = System.Drawing.SystemColors.Control
		Me.Model.Controls.Add(Me.OptWspg)
		Me.Model.Controls.Add(Me.OptExtend)
		Me.Model.Controls.Add(Me.OptExec)
		Me.Model.Controls.Add(Me.OptEdit)
		Me.Model.Controls.Add(Me.OptNew)
		Me.Model.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Model.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Model.Location = New System.Drawing.Point(12, 27)
		Me.Model.Name = "Model"
		Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Model.Size = New System.Drawing.Size(334, 145)
		Me.Model.TabIndex = 10
		Me.Model.TabStop = False
		Me.Model.Text = "Pipe-Flow Hydraulics Program Options"
		'
		'OptWspg
		'
		Me.OptWspg.BackColor = System.Drawing.SystemColors.Control
		Me.OptWspg.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptWspg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptWspg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptWspg.Location = New System.Drawing.Point(16, 112)
		Me.OptWspg.Name = "OptWspg"
		Me.OptWspg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptWspg.Size = New System.Drawing.Size(289, 17)
		Me.OptWspg.TabIndex = 4
		Me.OptWspg.TabStop = True
		Me.OptWspg.Text = "Convert Pipeflow Data File for Input into WSPG"
		Me.OptWspg.UseVisualStyleBackColor = False
		'
		'OptExtend
		'
		Me.OptExtend.BackColor = System.Drawing.SystemColors.Control
		Me.OptExtend.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptExtend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptExtend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptExtend.Location = New System.Drawing.Point(16, 90)
		Me.OptExtend.Name = "OptExtend"
		Me.OptExtend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptExtend.Size = New System.Drawing.Size(281, 17)
		Me.OptExtend.TabIndex = 3
		Me.OptExtend.TabStop = True
		Me.OptExtend.Text = "Extend an Existing Data File"
		Me.OptExtend.UseVisualStyleBackColor = False
		'
		'OptExec
		'
		Me.OptExec.BackColor = System.Drawing.SystemColors.Control
		Me.OptExec.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptExec.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptExec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptExec.Location = New System.Drawing.Point(16, 47)
		Me.OptExec.Name = "OptExec"
		Me.OptExec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptExec.Size = New System.Drawing.Size(305, 17)
		Me.OptExec.TabIndex = 1
		Me.OptExec.TabStop = True
		Me.OptExec.Text = "Execute an Existing Data File"
		Me.OptExec.UseVisualStyleBackColor = False
		'
		'OptEdit
		'
		Me.OptEdit.BackColor = System.Drawing.SystemColors.Control
		Me.OptEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptEdit.Location = New System.Drawing.Point(16, 68)
		Me.OptEdit.Name = "OptEdit"
		Me.OptEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptEdit.Size = New System.Drawing.Size(289, 17)
		Me.OptEdit.TabIndex = 2
		Me.OptEdit.TabStop = True
		Me.OptEdit.Text = "Edit an Existing Data File"
		Me.OptEdit.UseVisualStyleBackColor = False
		'
		'OptNew
		'
		Me.OptNew.BackColor = System.Drawing.SystemColors.Control
		Me.OptNew.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptNew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptNew.Location = New System.Drawing.Point(16, 24)
		Me.OptNew.Name = "OptNew"
		Me.OptNew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptNew.Size = New System.Drawing.Size(281, 17)
		Me.OptNew.TabIndex = 0
		Me.OptNew.TabStop = True
		Me.OptNew.Text = "Create a New Data File"
		Me.OptNew.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(121, 328)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(137, 33)
		Me.Command1.TabIndex = 8
		Me.Command1.Text = "Exit Program"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Units
		'
		Me.Units.BackColor = System.Drawing.SystemColors.Control
		Me.Units.Controls.Add(Me.optImperial)
		Me.Units.Controls.Add(Me.optMetric)
		Me.Units.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Units.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Units.Location = New System.Drawing.Point(12, 187)
		Me.Units.Name = "Units"
		Me.Units.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Units.Size = New System.Drawing.Size(334, 67)
		Me.Units.TabIndex = 9
		Me.Units.TabStop = False
		Me.Units.Text = "Units of Measurement"
		'
		'optImperial
		'
		Me.optImperial.BackColor = System.Drawing.SystemColors.Control
		Me.optImperial.Cursor = System.Windows.Forms.Cursors.Default
		Me.optImperial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optImperial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optImperial.Location = New System.Drawing.Point(16, 40)
		Me.optImperial.Name = "optImperial"
		Me.optImperial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optImperial.Size = New System.Drawing.Size(300, 17)
		Me.optImperial.TabIndex = 6
		Me.optImperial.TabStop = True
		Me.optImperial.Text = "Imperial"
		Me.optImperial.UseVisualStyleBackColor = False
		'
		'optMetric
		'
		Me.optMetric.BackColor = System.Drawing.SystemColors.Control
		Me.optMetric.Cursor = System.Windows.Forms.Cursors.Default
		Me.optMetric.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optMetric.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMetric.Location = New System.Drawing.Point(16, 17)
		Me.optMetric.Name = "optMetric"
		Me.optMetric.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optMetric.Size = New System.Drawing.Size(300, 17)
		Me.optMetric.TabIndex = 5
		Me.optMetric.TabStop = True
		Me.optMetric.Text = "Metric"
		Me.optMetric.UseVisualStyleBackColor = False
		'
		'optContinue
		'
		Me.optContinue.BackColor = System.Drawing.SystemColors.Control
		Me.optContinue.Cursor = System.Windows.Forms.Cursors.Default
		Me.optContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optContinue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optContinue.Location = New System.Drawing.Point(121, 272)
		Me.optContinue.Name = "optContinue"
		Me.optContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optContinue.Size = New System.Drawing.Size(137, 33)
		Me.optContinue.TabIndex = 7
		Me.optContinue.Text = "Continue"
		Me.optContinue.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuWindow, Me.MnuHelp})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(412, 24)
		Me.MainMenu1.TabIndex = 11
		'
		'MnuFile
		'
		Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileNew, Me.MnuFileOpen, Me.MnuFileClose, Me.MnuFileBar1, Me.MnuFileSave, Me.MnuFileSaveas, Me.MnuFileBar2, Me.MnuFilePrint, Me.MnuFileBar3, Me.MnuFileExit})
		Me.MnuFile.Enabled = False
		Me.MnuFile.Name = "MnuFile"
		Me.MnuFile.Size = New System.Drawing.Size(35, 20)
		Me.MnuFile.Text = "&File"
		Me.MnuFile.Visible = False
		'
		'MnuFileNew
		'
		Me.MnuFileNew.Enabled = False
		Me.MnuFileNew.Name = "MnuFileNew"
		Me.MnuFileNew.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileNew.Text = "&New"
		Me.MnuFileNew.Visible = False
		'
		'MnuFileOpen
		'
		Me.MnuFileOpen.Enabled = False
		Me.MnuFileOpen.Name = "MnuFileOpen"
		Me.MnuFileOpen.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileOpen.Text = "&Open"
		Me.MnuFileOpen.Visible = False
		'
		'MnuFileClose
		'
		Me.MnuFileClose.Enabled = False
		Me.MnuFileClose.Name = "MnuFileClose"
		Me.MnuFileClose.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileClose.Text = "&Close"
		Me.MnuFileClose.Visible = False
		'
		'MnuFileBar1
		'
		Me.MnuFileBar1.Name = "MnuFileBar1"
		Me.MnuFileBar1.Size = New System.Drawing.Size(121, 6)
		'
		'MnuFileSave
		'
		Me.MnuFileSave.Enabled = False
		Me.MnuFileSave.Name = "MnuFileSave"
		Me.MnuFileSave.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileSave.Text = "&Save"
		Me.MnuFileSave.Visible = False
		'
		'MnuFileSaveas
		'
		Me.MnuFileSaveas.Name = "MnuFileSaveas"
		Me.MnuFileSaveas.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileSaveas.Text = "Save &As"
		'
		'MnuFileBar2
		'
		Me.MnuFileBar2.Name = "MnuFileBar2"
		Me.MnuFileBar2.Size = New System.Drawing.Size(121, 6)
		'
		'MnuFilePrint
		'
		Me.MnuFilePrint.Name = "MnuFilePrint"
		Me.MnuFilePrint.Size = New System.Drawing.Size(124, 22)
		Me.MnuFilePrint.Text = "&Print"
		'
		'MnuFileBar3
		'
		Me.MnuFileBar3.Name = "MnuFileBar3"
		Me.MnuFileBar3.Size = New System.Drawing.Size(121, 6)
		'
		'MnuFileExit
		'
		Me.MnuFileExit.Name = "MnuFileExit"
		Me.MnuFileExit.Size = New System.Drawing.Size(124, 22)
		Me.MnuFileExit.Text = "E&xit"
		'
		'MnuEdit
		'
		Me.MnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEditUndo})
		Me.MnuEdit.Enabled = False
		Me.MnuEdit.Name = "MnuEdit"
		Me.MnuEdit.Size = New System.Drawing.Size(37, 20)
		Me.MnuEdit.Text = "&Edit"
		Me.MnuEdit.Visible = False
		'
		'MnuEditUndo
		'
		Me.MnuEditUndo.Name = "MnuEditUndo"
		Me.MnuEditUndo.Size = New System.Drawing.Size(110, 22)
		Me.MnuEditUndo.Text = "&Undo"
		'
		'MnuWindow
		'
		Me.MnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuWindowNew})
		Me.MnuWindow.Enabled = False
		Me.MnuWindow.Name = "MnuWindow"
		Me.MnuWindow.Size = New System.Drawing.Size(57, 20)
		Me.MnuWindow.Text = "&Window"
		Me.MnuWindow.Visible = False
		'
		'MnuWindowNew
		'
		Me.MnuWindowNew.Name = "MnuWindowNew"
		Me.MnuWindowNew.Size = New System.Drawing.Size(106, 22)
		Me.MnuWindowNew.Text = "&New"
		'
		'MnuHelp
		'
		Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelpAbout})
		Me.MnuHelp.Enabled = False
		Me.MnuHelp.Name = "MnuHelp"
		Me.MnuHelp.Size = New System.Drawing.Size(40, 20)
		Me.MnuHelp.Text = "&Help"
		Me.MnuHelp.Visible = False
		'
		'MnuHelpAbout
		'
		Me.MnuHelpAbout.Name = "MnuHelpAbout"
		Me.MnuHelpAbout.Size = New System.Drawing.Size(114, 22)
		Me.MnuHelpAbout.Text = "&About"
		'
		'FrmPipe
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(412, 399)
		Me.Controls.Add(Me.Model)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Units)
		Me.Controls.Add(Me.optContinue)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmPipe"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "CalraRex - Pipeflow"
		Me.Model.ResumeLayout(False)
		Me.Units.ResumeLayout(False)
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
