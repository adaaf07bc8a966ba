Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmglb3
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtarea As System.Windows.Forms.TextBox
	Public WithEvents Label1r As System.Windows.Forms.Label
	Public WithEvents cmmContinue As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtarea = New System.Windows.Forms.TextBox
		Me.Label1r = New System.Windows.Forms.Label
		Me.cmmContinue = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 19) : Me.Label1.Size = New System.Drawing.Size(330, 20) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Total Catchment Area"
		Me.txtarea.Location = New System.Drawing.Point(350, 16) : Me.txtarea.Size = New System.Drawing.Size(81, 20) : Me.txtarea.Name = "txtarea" : Me.txtarea.TabIndex = 0 : Me.txtarea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label1r.Location = New System.Drawing.Point(440, 19) : Me.Label1r.Size = New System.Drawing.Size(250, 20) : Me.Label1r.Name = "Label1r" : Me.Label1r.Text = ":ALLOWABLE VALUES ARE [0.01] TO [99999]"
		Me.cmmContinue.Location = New System.Drawing.Point(12, 52) : Me.cmmContinue.Size = New System.Drawing.Size(105, 33) : Me.cmmContinue.Name = "cmmContinue" : Me.cmmContinue.TabIndex = 100 : Me.cmmContinue.Text = "OK"
		Me.Command2.Location = New System.Drawing.Point(132, 52) : Me.Command2.Size = New System.Drawing.Size(105, 33) : Me.Command2.Name = "Command2" : Me.Command2.TabIndex = 101 : Me.Command2.Text = "Cancel"
		Me.Command1.Location = New System.Drawing.Point(252, 52) : Me.Command1.Size = New System.Drawing.Size(105, 33) : Me.Command1.Name = "Command1" : Me.Command1.TabIndex = 102 : Me.Command1.Text = "Exit"
		Me.ClientSize = New System.Drawing.Size(700, 102)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtarea, Me.Label1r, Me.cmmContinue, Me.Command2, Me.Command1})
		Me.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "frmglb3"
		Me.Text = "Globally Change all Depth-Area Factors via Total Catchment Area"
		Me.ResumeLayout(False)
	End Sub
End Class
