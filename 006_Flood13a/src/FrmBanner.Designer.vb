Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmBanner
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents TxtLine1 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents TxtLine2 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents TxtLine3 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.TxtLine1 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.TxtLine2 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.TxtLine3 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 19) : Me.Label1.Size = New System.Drawing.Size(330, 20) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Banner Line 1"
		Me.TxtLine1.Location = New System.Drawing.Point(350, 16) : Me.TxtLine1.Size = New System.Drawing.Size(81, 20) : Me.TxtLine1.Name = "TxtLine1" : Me.TxtLine1.TabIndex = 0 : Me.TxtLine1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2.Location = New System.Drawing.Point(12, 45) : Me.Label2.Size = New System.Drawing.Size(330, 20) : Me.Label2.Name = "Label2" : Me.Label2.Text = "Banner Line 2"
		Me.TxtLine2.Location = New System.Drawing.Point(350, 42) : Me.TxtLine2.Size = New System.Drawing.Size(81, 20) : Me.TxtLine2.Name = "TxtLine2" : Me.TxtLine2.TabIndex = 1 : Me.TxtLine2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label3.Location = New System.Drawing.Point(12, 71) : Me.Label3.Size = New System.Drawing.Size(330, 20) : Me.Label3.Name = "Label3" : Me.Label3.Text = "Banner Line 3"
		Me.TxtLine3.Location = New System.Drawing.Point(350, 68) : Me.TxtLine3.Size = New System.Drawing.Size(81, 20) : Me.TxtLine3.Name = "TxtLine3" : Me.TxtLine3.TabIndex = 2 : Me.TxtLine3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Command1.Location = New System.Drawing.Point(12, 104) : Me.Command1.Size = New System.Drawing.Size(105, 33) : Me.Command1.Name = "Command1" : Me.Command1.TabIndex = 100 : Me.Command1.Text = "OK"
		Me.ClientSize = New System.Drawing.Size(700, 154)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TxtLine1, Me.Label2, Me.TxtLine2, Me.Label3, Me.TxtLine3, Me.Command1})
		Me.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "FrmBanner"
		Me.Text = "Output Banner"
		Me.ResumeLayout(False)
	End Sub
End Class
