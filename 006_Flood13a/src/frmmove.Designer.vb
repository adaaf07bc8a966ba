Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmmove
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtxna As System.Windows.Forms.TextBox
	Public WithEvents Label1r As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtdelt As System.Windows.Forms.TextBox
	Public WithEvents Label2r As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Txttime1 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtxna = New System.Windows.Forms.TextBox
		Me.Label1r = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtdelt = New System.Windows.Forms.TextBox
		Me.Label2r = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Txttime1 = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Txttime2 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.BacktoMainSt = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 19) : Me.Label1.Size = New System.Drawing.Size(330, 20) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Stream Number to be Processed"
		Me.txtxna.Location = New System.Drawing.Point(350, 16) : Me.txtxna.Size = New System.Drawing.Size(81, 20) : Me.txtxna.Name = "txtxna" : Me.txtxna.TabIndex = 0 : Me.txtxna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label1r.Location = New System.Drawing.Point(440, 19) : Me.Label1r.Size = New System.Drawing.Size(250, 20) : Me.Label1r.Name = "Label1r" : Me.Label1r.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
		Me.Label2.Location = New System.Drawing.Point(12, 45) : Me.Label2.Size = New System.Drawing.Size(330, 20) : Me.Label2.Name = "Label2" : Me.Label2.Text = "Time to Advance the Hydrograph (hours)"
		Me.txtdelt.Location = New System.Drawing.Point(350, 42) : Me.txtdelt.Size = New System.Drawing.Size(81, 20) : Me.txtdelt.Name = "txtdelt" : Me.txtdelt.TabIndex = 1 : Me.txtdelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2r.Location = New System.Drawing.Point(440, 45) : Me.Label2r.Size = New System.Drawing.Size(250, 20) : Me.Label2r.Name = "Label2r" : Me.Label2r.Text = ":ALLOWABLE VALUES ARE [0] TO [36]"
		Me.Label3.Location = New System.Drawing.Point(12, 71) : Me.Label3.Size = New System.Drawing.Size(330, 20) : Me.Label3.Name = "Label3" : Me.Label3.Text = "Beginning Time of Output (hours)"
		Me.Txttime1.Location = New System.Drawing.Point(350, 68) : Me.Txttime1.Size = New System.Drawing.Size(81, 20) : Me.Txttime1.Name = "Txttime1" : Me.Txttime1.TabIndex = 2 : Me.Txttime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label4.Location = New System.Drawing.Point(12, 97) : Me.Label4.Size = New System.Drawing.Size(330, 20) : Me.Label4.Name = "Label4" : Me.Label4.Text = "Ending Time of Output (hours)"
		Me.Txttime2.Location = New System.Drawing.Point(350, 94) : Me.Txttime2.Size = New System.Drawing.Size(81, 20) : Me.Txttime2.Name = "Txttime2" : Me.Txttime2.TabIndex = 3 : Me.Txttime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Command1.Location = New System.Drawing.Point(12, 130) : Me.Command1.Size = New System.Drawing.Size(105, 33) : Me.Command1.Name = "Command1" : Me.Command1.TabIndex = 100 : Me.Command1.Text = "OK"
		Me.BacktoMainSt.Location = New System.Drawing.Point(132, 130) : Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33) : Me.BacktoMainSt.Name = "BacktoMainSt" : Me.BacktoMainSt.TabIndex = 101 : Me.BacktoMainSt.Text = "Back to Main Menu"
		Me.Command2.Location = New System.Drawing.Point(252, 130) : Me.Command2.Size = New System.Drawing.Size(105, 33) : Me.Command2.Name = "Command2" : Me.Command2.TabIndex = 102 : Me.Command2.Text = "Exit"
		Me.LabelDemo.Location = New System.Drawing.Point(392, 135) : Me.LabelDemo.Size = New System.Drawing.Size(80, 24) : Me.LabelDemo.Name = "LabelDemo" : Me.LabelDemo.Text = "DEMO" : Me.LabelDemo.ForeColor = System.Drawing.Color.Red : Me.LabelDemo.Visible = False
		Me.ClientSize = New System.Drawing.Size(700, 180)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtxna, Me.Label1r, Me.Label2, Me.txtdelt, Me.Label2r, Me.Label3, Me.Txttime1, Me.Label4, Me.Txttime2, Me.Command1, Me.BacktoMainSt, Me.Command2, Me.LabelDemo})
		Me.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "frmmove"
		Me.Text = "Advance a Stream Hydrograph in Time"
		Me.ResumeLayout(False)
	End Sub
End Class
