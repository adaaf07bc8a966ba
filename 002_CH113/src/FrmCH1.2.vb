Option Strict Off
Option Explicit On
Partial Friend Class FrmCH1
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCH1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.Command2 = New System.Windows.Forms.Button
        Me.Model = New System.Windows.Forms.GroupBox
        Me.OptExec = New System.Windows.Forms.RadioButton
        Me.OptEdit = New System.Windows.Forms.RadioButton
        Me.OptNew = New System.Windows.Forms.RadioButton
        Me.CommonDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Command1 = New System.Windows.Forms.Button
        Me.Process = New System.Windows.Forms.GroupBox
        Me.optCH1Basin = New System.Windows.Forms.RadioButton
        Me.optSmallUH = New System.Windows.Forms.RadioButton
        Me.optLossSB = New System.Windows.Forms.RadioButton
        Me.optLossOC = New System.Windows.Forms.RadioButton
        Me.lblSmallUH = New System.Windows.Forms.Label
        Me.lblLossRate = New System.Windows.Forms.Label
        Me.Units = New System.Windows.Forms.GroupBox
        Me.optImperial = New System.Windows.Forms.RadioButton
        Me.optMetric = New System.Windows.Forms.RadioButton
        Me.optContinue = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Model.SuspendLayout()
        Me.Process.SuspendLayout()
        Me.Units.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuWindow, Me.MnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(711, 24)
        Me.MainMenu1.TabIndex = 17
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
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(600, 368)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(97, 33)
        Me.Command2.TabIndex = 16
        Me.Command2.Text = "Cancel"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Control
        Me.Model.Controls.Add(Me.OptExec)
        Me.Model.Controls.Add(Me.OptEdit)
        Me.Model.Controls.Add(Me.OptNew)
        Me.Model.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Model.Location = New System.Drawing.Point(8, 48)
        Me.Model.Name = "Model"
        Me.Model.Padding = New System.Windows.Forms.Padding(0)
        Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Model.Size = New System.Drawing.Size(681, 73)
        Me.Model.TabIndex = 15
        Me.Model.TabStop = False
        Me.Model.Text = "Analysis Option"
        '
        'OptExec
        '
        Me.OptExec.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptExec.BackColor = System.Drawing.SystemColors.Control
        Me.OptExec.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptExec.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptExec.Location = New System.Drawing.Point(456, 24)
        Me.OptExec.Name = "OptExec"
        Me.OptExec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptExec.Size = New System.Drawing.Size(217, 33)
        Me.OptExec.TabIndex = 2
        Me.OptExec.TabStop = True
        Me.OptExec.Text = "Execute an Existing Analysis"
        Me.OptExec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptExec.UseVisualStyleBackColor = False
        '
        'OptEdit
        '
        Me.OptEdit.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptEdit.BackColor = System.Drawing.SystemColors.Control
        Me.OptEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptEdit.Location = New System.Drawing.Point(232, 24)
        Me.OptEdit.Name = "OptEdit"
        Me.OptEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptEdit.Size = New System.Drawing.Size(217, 33)
        Me.OptEdit.TabIndex = 1
        Me.OptEdit.TabStop = True
        Me.OptEdit.Text = "Edit an Existing Analysis"
        Me.OptEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptEdit.UseVisualStyleBackColor = False
        '
        'OptNew
        '
        Me.OptNew.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptNew.BackColor = System.Drawing.SystemColors.Control
        Me.OptNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptNew.Location = New System.Drawing.Point(8, 24)
        Me.OptNew.Name = "OptNew"
        Me.OptNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptNew.Size = New System.Drawing.Size(217, 33)
        Me.OptNew.TabIndex = 0
        Me.OptNew.TabStop = True
        Me.OptNew.Text = "Start a New Analysis"
        Me.OptNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptNew.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(504, 368)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(89, 33)
        Me.Command1.TabIndex = 10
        Me.Command1.Text = "Print/Save"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Process
        '
        Me.Process.BackColor = System.Drawing.SystemColors.Control
        Me.Process.Controls.Add(Me.optCH1Basin)
        Me.Process.Controls.Add(Me.optSmallUH)
        Me.Process.Controls.Add(Me.optLossSB)
        Me.Process.Controls.Add(Me.optLossOC)
        Me.Process.Controls.Add(Me.lblSmallUH)
        Me.Process.Controls.Add(Me.lblLossRate)
        Me.Process.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Process.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Process.Location = New System.Drawing.Point(8, 139)
        Me.Process.Name = "Process"
        Me.Process.Padding = New System.Windows.Forms.Padding(0)
        Me.Process.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Process.Size = New System.Drawing.Size(334, 189)
        Me.Process.TabIndex = 12
        Me.Process.TabStop = False
        Me.Process.Text = "Process"
        '
        'optCH1Basin
        '
        Me.optCH1Basin.BackColor = System.Drawing.SystemColors.Control
        Me.optCH1Basin.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCH1Basin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCH1Basin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCH1Basin.Location = New System.Drawing.Point(16, 136)
        Me.optCH1Basin.Name = "optCH1Basin"
        Me.optCH1Basin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCH1Basin.Size = New System.Drawing.Size(284, 17)
        Me.optCH1Basin.TabIndex = 8
        Me.optCH1Basin.Text = "User Defines Inflow Hydrograph && Routing Models"
        Me.optCH1Basin.UseVisualStyleBackColor = False
        '
        'optSmallUH
        '
        Me.optSmallUH.BackColor = System.Drawing.SystemColors.Control
        Me.optSmallUH.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSmallUH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSmallUH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSmallUH.Location = New System.Drawing.Point(16, 96)
        Me.optSmallUH.Name = "optSmallUH"
        Me.optSmallUH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSmallUH.Size = New System.Drawing.Size(300, 17)
        Me.optSmallUH.TabIndex = 7
        Me.optSmallUH.Text = "Small Area Unit Hydrograph Method && Routing Models"
        Me.optSmallUH.UseVisualStyleBackColor = False
        '
        'optLossSB
        '
        Me.optLossSB.BackColor = System.Drawing.SystemColors.Control
        Me.optLossSB.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLossSB.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLossSB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLossSB.Location = New System.Drawing.Point(40, 72)
        Me.optLossSB.Name = "optLossSB"
        Me.optLossSB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLossSB.Size = New System.Drawing.Size(220, 17)
        Me.optLossSB.TabIndex = 6
        Me.optLossSB.Text = "San Bernardino County Procedures"
        Me.optLossSB.UseVisualStyleBackColor = False
        '
        'optLossOC
        '
        Me.optLossOC.BackColor = System.Drawing.SystemColors.Control
        Me.optLossOC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLossOC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLossOC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLossOC.Location = New System.Drawing.Point(40, 48)
        Me.optLossOC.Name = "optLossOC"
        Me.optLossOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLossOC.Size = New System.Drawing.Size(220, 17)
        Me.optLossOC.TabIndex = 5
        Me.optLossOC.Text = "Orange County Procedures"
        Me.optLossOC.UseVisualStyleBackColor = False
        '
        'lblSmallUH
        '
        Me.lblSmallUH.BackColor = System.Drawing.SystemColors.Control
        Me.lblSmallUH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSmallUH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmallUH.ForeColor = System.Drawing.Color.Blue
        Me.lblSmallUH.Location = New System.Drawing.Point(32, 112)
        Me.lblSmallUH.Name = "lblSmallUH"
        Me.lblSmallUH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSmallUH.Size = New System.Drawing.Size(241, 17)
        Me.lblSmallUH.TabIndex = 14
        Me.lblSmallUH.Text = "(For Orange County or San Bernardino County)"
        '
        'lblLossRate
        '
        Me.lblLossRate.BackColor = System.Drawing.SystemColors.Control
        Me.lblLossRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLossRate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLossRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLossRate.Location = New System.Drawing.Point(17, 24)
        Me.lblLossRate.Name = "lblLossRate"
        Me.lblLossRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLossRate.Size = New System.Drawing.Size(300, 17)
        Me.lblLossRate.TabIndex = 11
        Me.lblLossRate.Text = "Unit Hydrograph Method Loss Rate Estimation:"
        '
        'Units
        '
        Me.Units.BackColor = System.Drawing.SystemColors.Control
        Me.Units.Controls.Add(Me.optImperial)
        Me.Units.Controls.Add(Me.optMetric)
        Me.Units.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Units.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Units.Location = New System.Drawing.Point(363, 139)
        Me.Units.Name = "Units"
        Me.Units.Padding = New System.Windows.Forms.Padding(0)
        Me.Units.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Units.Size = New System.Drawing.Size(326, 67)
        Me.Units.TabIndex = 13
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
        Me.optImperial.TabIndex = 4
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
        Me.optMetric.TabIndex = 3
        Me.optMetric.Text = "Metric"
        Me.optMetric.UseVisualStyleBackColor = False
        '
        'optContinue
        '
        Me.optContinue.BackColor = System.Drawing.SystemColors.Control
        Me.optContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.optContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optContinue.Location = New System.Drawing.Point(408, 368)
        Me.optContinue.Name = "optContinue"
        Me.optContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optContinue.Size = New System.Drawing.Size(89, 33)
        Me.optContinue.TabIndex = 9
        Me.optContinue.Text = "OK"
        Me.optContinue.UseVisualStyleBackColor = False
        '
        'FrmCH1
        '
        Me.AcceptButton = Me.optContinue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(711, 617)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Process)
        Me.Controls.Add(Me.Units)
        Me.Controls.Add(Me.optContinue)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmCH1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "form_load"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Model.ResumeLayout(False)
        Me.Process.ResumeLayout(False)
        Me.Units.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 

    Private Sub cmdExit_Click()
        ' End stops the process even if a closing handler cancels Close or other forms are still
        ' open.
        Me.Close()
        End
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Only a Kbanout of 1 opens FrmSavenPrint and leaves this form up. Any other value clears
        ' the scratch file below and ends the program.
        If CH1.Kbanout = 1 Then
            ' My.Forms returns the default instance of FrmSavenPrint and creates it only if none
            ' exists or it was disposed, so repeated clicks reuse one form.
            My.Forms.FrmSavenPrint.Show()
            ' Returning here skips the cleanup and End, so the program keeps running while the
            ' save and print form is open.
            Exit Sub
        End If
        ' Opening for Output creates or truncates ch1.zzz, so the Kill that follows always finds a
        ' file to delete. The net effect is that no ch1.zzz remains in CH1.path. FileOpen throws
        ' if the folder can't be written.
        fname1 = CH1.path & "\ch1.zzz"
        ' FreeFile returns a file number not already open, so this can't clash with other open
        ' files.
        fnum = FreeFile()
        FileOpen(fnum, fname1, OpenMode.Output)
        ' The file is closed before Kill because deleting a file this process still has open
        ' throws an error.
        FileClose(fnum)
        Kill(fname1)

        ' Close runs first so this form's closing events fire before End stops the process.
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' End stops the process at once, without closing forms or raising their closing events.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        End
    End Sub

End Class
