Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmSavenPrint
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents cmmPrint As System.Windows.Forms.Button
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmSavenPrint))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.cmmPrint = New System.Windows.Forms.Button
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Save/Print/Exit"
		Me.ClientSize = New System.Drawing.Size(312, 209)
		Me.Location = New System.Drawing.Point(345, 317)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "FrmSavenPrint"
		Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Command1.Text = "Exit Program"
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.Size = New System.Drawing.Size(113, 33)
		Me.Command1.Location = New System.Drawing.Point(96, 120)
		Me.Command1.TabIndex = 1
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.CausesValidation = True
		Me.Command1.Enabled = True
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.TabStop = True
		Me.Command1.Name = "Command1"
		Me.cmmPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmmPrint.Text = "Save/Print Results"
		Me.cmmPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmmPrint.Size = New System.Drawing.Size(113, 33)
		Me.cmmPrint.Location = New System.Drawing.Point(96, 56)
		Me.cmmPrint.TabIndex = 0
		Me.cmmPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmmPrint.CausesValidation = True
		Me.cmmPrint.Enabled = True
		Me.cmmPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmmPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmmPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmmPrint.TabStop = True
		Me.cmmPrint.Name = "cmmPrint"
		Me.Controls.Add(Command1)
		Me.Controls.Add(cmmPrint)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
