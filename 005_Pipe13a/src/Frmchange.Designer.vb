<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmchange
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
	Public WithEvents txtelev As System.Windows.Forms.TextBox
	Public WithEvents txtzn2 As System.Windows.Forms.TextBox
	Public WithEvents txtzn1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cmmContinue As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmchange))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtelev = New System.Windows.Forms.TextBox
        Me.txtzn2 = New System.Windows.Forms.TextBox
        Me.txtzn1 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmmContinue = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtelev
        '
        Me.txtelev.AcceptsReturn = True
        Me.txtelev.BackColor = System.Drawing.SystemColors.Window
        Me.txtelev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtelev.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtelev.Location = New System.Drawing.Point(304, 120)
        Me.txtelev.MaxLength = 0
        Me.txtelev.Name = "txtelev"
        Me.txtelev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtelev.Size = New System.Drawing.Size(81, 20)
        Me.txtelev.TabIndex = 2
        Me.txtelev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtzn2
        '
        Me.txtzn2.AcceptsReturn = True
        Me.txtzn2.BackColor = System.Drawing.SystemColors.Window
        Me.txtzn2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtzn2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtzn2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtzn2.Location = New System.Drawing.Point(304, 80)
        Me.txtzn2.MaxLength = 0
        Me.txtzn2.Name = "txtzn2"
        Me.txtzn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtzn2.Size = New System.Drawing.Size(81, 20)
        Me.txtzn2.TabIndex = 1
        Me.txtzn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtzn1
        '
        Me.txtzn1.AcceptsReturn = True
        Me.txtzn1.BackColor = System.Drawing.SystemColors.Window
        Me.txtzn1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtzn1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtzn1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtzn1.Location = New System.Drawing.Point(304, 40)
        Me.txtzn1.MaxLength = 0
        Me.txtzn1.Name = "txtzn1"
        Me.txtzn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtzn1.Size = New System.Drawing.Size(81, 20)
        Me.txtzn1.TabIndex = 0
        Me.txtzn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(248, 184)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(105, 33)
        Me.Command1.TabIndex = 4
        Me.Command1.Text = "Exit Program"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'cmmContinue
        '
        Me.cmmContinue.BackColor = System.Drawing.SystemColors.Control
        Me.cmmContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmContinue.Location = New System.Drawing.Point(56, 184)
        Me.cmmContinue.Name = "cmmContinue"
        Me.cmmContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmContinue.Size = New System.Drawing.Size(105, 33)
        Me.cmmContinue.TabIndex = 3
        Me.cmmContinue.Text = "Process Data"
        Me.cmmContinue.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(290, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = ":ALLOWABLE VALUES ARE [-9999.99] TO [9999.99]"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(249, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Pipe Flowline Elevation at Upstream Node Number"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(290, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = ":ALLOWABLE VALUES ARE [.00] TO [9999.99]"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Upstream Node Number"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(290, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = ":ALLOWABLE VALUES ARE [.00] TO [9999.99]"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(153, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Downstream Node Number"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuWindow, Me.MnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(455, 24)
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
        'Frmchange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(455, 266)
        Me.Controls.Add(Me.txtelev)
        Me.Controls.Add(Me.txtzn2)
        Me.Controls.Add(Me.txtzn1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.cmmContinue)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Frmchange"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Nodal Data "
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
