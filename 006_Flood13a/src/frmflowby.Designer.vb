Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmflowby
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtxna As System.Windows.Forms.TextBox
	Public WithEvents Label1r As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtxnb As System.Windows.Forms.TextBox
	Public WithEvents Label2r As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtqcap As System.Windows.Forms.TextBox
	Public WithEvents Label3r As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Txttime1 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents txtfby As System.Windows.Forms.TextBox
	Public WithEvents Label6r As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents txtqe1 As System.Windows.Forms.TextBox
	Public WithEvents Label7r As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents txtqp1 As System.Windows.Forms.TextBox
	Public WithEvents Label8r As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents txtqe2 As System.Windows.Forms.TextBox
	Public WithEvents Label9r As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents txtqp2 As System.Windows.Forms.TextBox
	Public WithEvents Label10r As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents txtqe3 As System.Windows.Forms.TextBox
	Public WithEvents Label11r As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents txtqp3 As System.Windows.Forms.TextBox
	Public WithEvents Label12r As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents txtqe4 As System.Windows.Forms.TextBox
	Public WithEvents Label13r As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents txtqp4 As System.Windows.Forms.TextBox
	Public WithEvents Label14r As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents txtqe5 As System.Windows.Forms.TextBox
	Public WithEvents Label15r As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents txtqp5 As System.Windows.Forms.TextBox
	Public WithEvents Label16r As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtxna = New System.Windows.Forms.TextBox
		Me.Label1r = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtxnb = New System.Windows.Forms.TextBox
		Me.Label2r = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtqcap = New System.Windows.Forms.TextBox
		Me.Label3r = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Txttime1 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Txttime2 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtfby = New System.Windows.Forms.TextBox
		Me.Label6r = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.txtqe1 = New System.Windows.Forms.TextBox
		Me.Label7r = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtqp1 = New System.Windows.Forms.TextBox
		Me.Label8r = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtqe2 = New System.Windows.Forms.TextBox
		Me.Label9r = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.txtqp2 = New System.Windows.Forms.TextBox
		Me.Label10r = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.txtqe3 = New System.Windows.Forms.TextBox
		Me.Label11r = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.txtqp3 = New System.Windows.Forms.TextBox
		Me.Label12r = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.txtqe4 = New System.Windows.Forms.TextBox
		Me.Label13r = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.txtqp4 = New System.Windows.Forms.TextBox
		Me.Label14r = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.txtqe5 = New System.Windows.Forms.TextBox
		Me.Label15r = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.txtqp5 = New System.Windows.Forms.TextBox
		Me.Label16r = New System.Windows.Forms.Label
		Me.Command1 = New System.Windows.Forms.Button
		Me.BacktoMainSt = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 19) : Me.Label1.Size = New System.Drawing.Size(330, 20) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Stream Number to be Processed"
		Me.txtxna.Location = New System.Drawing.Point(350, 16) : Me.txtxna.Size = New System.Drawing.Size(81, 20) : Me.txtxna.Name = "txtxna" : Me.txtxna.TabIndex = 0 : Me.txtxna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label1r.Location = New System.Drawing.Point(440, 19) : Me.Label1r.Size = New System.Drawing.Size(250, 20) : Me.Label1r.Name = "Label1r" : Me.Label1r.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
		Me.Label2.Location = New System.Drawing.Point(12, 45) : Me.Label2.Size = New System.Drawing.Size(330, 20) : Me.Label2.Name = "Label2" : Me.Label2.Text = "Stream Number to Receive the Separated Flow"
		Me.txtxnb.Location = New System.Drawing.Point(350, 42) : Me.txtxnb.Size = New System.Drawing.Size(81, 20) : Me.txtxnb.Name = "txtxnb" : Me.txtxnb.TabIndex = 1 : Me.txtxnb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2r.Location = New System.Drawing.Point(440, 45) : Me.Label2r.Size = New System.Drawing.Size(250, 20) : Me.Label2r.Name = "Label2r" : Me.Label2r.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
		Me.Label3.Location = New System.Drawing.Point(12, 71) : Me.Label3.Size = New System.Drawing.Size(330, 20) : Me.Label3.Name = "Label3" : Me.Label3.Text = "Flow Capacity of the Main Stream"
		Me.txtqcap.Location = New System.Drawing.Point(350, 68) : Me.txtqcap.Size = New System.Drawing.Size(81, 20) : Me.txtqcap.Name = "txtqcap" : Me.txtqcap.TabIndex = 2 : Me.txtqcap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label3r.Location = New System.Drawing.Point(440, 71) : Me.Label3r.Size = New System.Drawing.Size(250, 20) : Me.Label3r.Name = "Label3r" : Me.Label3r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label4.Location = New System.Drawing.Point(12, 97) : Me.Label4.Size = New System.Drawing.Size(330, 20) : Me.Label4.Name = "Label4" : Me.Label4.Text = "Beginning Time of Output (hours)"
		Me.Txttime1.Location = New System.Drawing.Point(350, 94) : Me.Txttime1.Size = New System.Drawing.Size(81, 20) : Me.Txttime1.Name = "Txttime1" : Me.Txttime1.TabIndex = 3 : Me.Txttime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label5.Location = New System.Drawing.Point(12, 123) : Me.Label5.Size = New System.Drawing.Size(330, 20) : Me.Label5.Name = "Label5" : Me.Label5.Text = "Ending Time of Output (hours)"
		Me.Txttime2.Location = New System.Drawing.Point(350, 120) : Me.Txttime2.Size = New System.Drawing.Size(81, 20) : Me.Txttime2.Name = "Txttime2" : Me.Txttime2.TabIndex = 4 : Me.Txttime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label6.Location = New System.Drawing.Point(12, 149) : Me.Label6.Size = New System.Drawing.Size(330, 20) : Me.Label6.Name = "Label6" : Me.Label6.Text = "Flow-By Fraction"
		Me.txtfby.Location = New System.Drawing.Point(350, 146) : Me.txtfby.Size = New System.Drawing.Size(81, 20) : Me.txtfby.Name = "txtfby" : Me.txtfby.TabIndex = 5 : Me.txtfby.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label6r.Location = New System.Drawing.Point(440, 149) : Me.Label6r.Size = New System.Drawing.Size(250, 20) : Me.Label6r.Name = "Label6r" : Me.Label6r.Text = ":ALLOWABLE VALUES ARE [0] TO [1]"
		Me.Label7.Location = New System.Drawing.Point(12, 175) : Me.Label7.Size = New System.Drawing.Size(330, 20) : Me.Label7.Name = "Label7" : Me.Label7.Text = "Entering Flow Rate, Point 1"
		Me.txtqe1.Location = New System.Drawing.Point(350, 172) : Me.txtqe1.Size = New System.Drawing.Size(81, 20) : Me.txtqe1.Name = "txtqe1" : Me.txtqe1.TabIndex = 6 : Me.txtqe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label7r.Location = New System.Drawing.Point(440, 175) : Me.Label7r.Size = New System.Drawing.Size(250, 20) : Me.Label7r.Name = "Label7r" : Me.Label7r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label8.Location = New System.Drawing.Point(12, 201) : Me.Label8.Size = New System.Drawing.Size(330, 20) : Me.Label8.Name = "Label8" : Me.Label8.Text = "Passing Flow Rate, Point 1"
		Me.txtqp1.Location = New System.Drawing.Point(350, 198) : Me.txtqp1.Size = New System.Drawing.Size(81, 20) : Me.txtqp1.Name = "txtqp1" : Me.txtqp1.TabIndex = 7 : Me.txtqp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label8r.Location = New System.Drawing.Point(440, 201) : Me.Label8r.Size = New System.Drawing.Size(250, 20) : Me.Label8r.Name = "Label8r" : Me.Label8r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label9.Location = New System.Drawing.Point(12, 227) : Me.Label9.Size = New System.Drawing.Size(330, 20) : Me.Label9.Name = "Label9" : Me.Label9.Text = "Entering Flow Rate, Point 2"
		Me.txtqe2.Location = New System.Drawing.Point(350, 224) : Me.txtqe2.Size = New System.Drawing.Size(81, 20) : Me.txtqe2.Name = "txtqe2" : Me.txtqe2.TabIndex = 8 : Me.txtqe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label9r.Location = New System.Drawing.Point(440, 227) : Me.Label9r.Size = New System.Drawing.Size(250, 20) : Me.Label9r.Name = "Label9r" : Me.Label9r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label10.Location = New System.Drawing.Point(12, 253) : Me.Label10.Size = New System.Drawing.Size(330, 20) : Me.Label10.Name = "Label10" : Me.Label10.Text = "Passing Flow Rate, Point 2"
		Me.txtqp2.Location = New System.Drawing.Point(350, 250) : Me.txtqp2.Size = New System.Drawing.Size(81, 20) : Me.txtqp2.Name = "txtqp2" : Me.txtqp2.TabIndex = 9 : Me.txtqp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label10r.Location = New System.Drawing.Point(440, 253) : Me.Label10r.Size = New System.Drawing.Size(250, 20) : Me.Label10r.Name = "Label10r" : Me.Label10r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label11.Location = New System.Drawing.Point(12, 279) : Me.Label11.Size = New System.Drawing.Size(330, 20) : Me.Label11.Name = "Label11" : Me.Label11.Text = "Entering Flow Rate, Point 3"
		Me.txtqe3.Location = New System.Drawing.Point(350, 276) : Me.txtqe3.Size = New System.Drawing.Size(81, 20) : Me.txtqe3.Name = "txtqe3" : Me.txtqe3.TabIndex = 10 : Me.txtqe3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label11r.Location = New System.Drawing.Point(440, 279) : Me.Label11r.Size = New System.Drawing.Size(250, 20) : Me.Label11r.Name = "Label11r" : Me.Label11r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label12.Location = New System.Drawing.Point(12, 305) : Me.Label12.Size = New System.Drawing.Size(330, 20) : Me.Label12.Name = "Label12" : Me.Label12.Text = "Passing Flow Rate, Point 3"
		Me.txtqp3.Location = New System.Drawing.Point(350, 302) : Me.txtqp3.Size = New System.Drawing.Size(81, 20) : Me.txtqp3.Name = "txtqp3" : Me.txtqp3.TabIndex = 11 : Me.txtqp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label12r.Location = New System.Drawing.Point(440, 305) : Me.Label12r.Size = New System.Drawing.Size(250, 20) : Me.Label12r.Name = "Label12r" : Me.Label12r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label13.Location = New System.Drawing.Point(12, 331) : Me.Label13.Size = New System.Drawing.Size(330, 20) : Me.Label13.Name = "Label13" : Me.Label13.Text = "Entering Flow Rate, Point 4"
		Me.txtqe4.Location = New System.Drawing.Point(350, 328) : Me.txtqe4.Size = New System.Drawing.Size(81, 20) : Me.txtqe4.Name = "txtqe4" : Me.txtqe4.TabIndex = 12 : Me.txtqe4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label13r.Location = New System.Drawing.Point(440, 331) : Me.Label13r.Size = New System.Drawing.Size(250, 20) : Me.Label13r.Name = "Label13r" : Me.Label13r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label14.Location = New System.Drawing.Point(12, 357) : Me.Label14.Size = New System.Drawing.Size(330, 20) : Me.Label14.Name = "Label14" : Me.Label14.Text = "Passing Flow Rate, Point 4"
		Me.txtqp4.Location = New System.Drawing.Point(350, 354) : Me.txtqp4.Size = New System.Drawing.Size(81, 20) : Me.txtqp4.Name = "txtqp4" : Me.txtqp4.TabIndex = 13 : Me.txtqp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label14r.Location = New System.Drawing.Point(440, 357) : Me.Label14r.Size = New System.Drawing.Size(250, 20) : Me.Label14r.Name = "Label14r" : Me.Label14r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label15.Location = New System.Drawing.Point(12, 383) : Me.Label15.Size = New System.Drawing.Size(330, 20) : Me.Label15.Name = "Label15" : Me.Label15.Text = "Entering Flow Rate, Point 5"
		Me.txtqe5.Location = New System.Drawing.Point(350, 380) : Me.txtqe5.Size = New System.Drawing.Size(81, 20) : Me.txtqe5.Name = "txtqe5" : Me.txtqe5.TabIndex = 14 : Me.txtqe5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label15r.Location = New System.Drawing.Point(440, 383) : Me.Label15r.Size = New System.Drawing.Size(250, 20) : Me.Label15r.Name = "Label15r" : Me.Label15r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label16.Location = New System.Drawing.Point(12, 409) : Me.Label16.Size = New System.Drawing.Size(330, 20) : Me.Label16.Name = "Label16" : Me.Label16.Text = "Passing Flow Rate, Point 5"
		Me.txtqp5.Location = New System.Drawing.Point(350, 406) : Me.txtqp5.Size = New System.Drawing.Size(81, 20) : Me.txtqp5.Name = "txtqp5" : Me.txtqp5.TabIndex = 15 : Me.txtqp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label16r.Location = New System.Drawing.Point(440, 409) : Me.Label16r.Size = New System.Drawing.Size(250, 20) : Me.Label16r.Name = "Label16r" : Me.Label16r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Command1.Location = New System.Drawing.Point(12, 442) : Me.Command1.Size = New System.Drawing.Size(105, 33) : Me.Command1.Name = "Command1" : Me.Command1.TabIndex = 100 : Me.Command1.Text = "OK"
		Me.BacktoMainSt.Location = New System.Drawing.Point(132, 442) : Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33) : Me.BacktoMainSt.Name = "BacktoMainSt" : Me.BacktoMainSt.TabIndex = 101 : Me.BacktoMainSt.Text = "Back to Main Menu"
		Me.Command2.Location = New System.Drawing.Point(252, 442) : Me.Command2.Size = New System.Drawing.Size(105, 33) : Me.Command2.Name = "Command2" : Me.Command2.TabIndex = 102 : Me.Command2.Text = "Exit"
		Me.LabelDemo.Location = New System.Drawing.Point(392, 447) : Me.LabelDemo.Size = New System.Drawing.Size(80, 24) : Me.LabelDemo.Name = "LabelDemo" : Me.LabelDemo.Text = "DEMO" : Me.LabelDemo.ForeColor = System.Drawing.Color.Red : Me.LabelDemo.Visible = False
		Me.ClientSize = New System.Drawing.Size(700, 492)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtxna, Me.Label1r, Me.Label2, Me.txtxnb, Me.Label2r, Me.Label3, Me.txtqcap, Me.Label3r, Me.Label4, Me.Txttime1, Me.Label5, Me.Txttime2, Me.Label6, Me.txtfby, Me.Label6r, Me.Label7, Me.txtqe1, Me.Label7r, Me.Label8, Me.txtqp1, Me.Label8r, Me.Label9, Me.txtqe2, Me.Label9r, Me.Label10, Me.txtqp2, Me.Label10r, Me.Label11, Me.txtqe3, Me.Label11r, Me.Label12, Me.txtqp3, Me.Label12r, Me.Label13, Me.txtqe4, Me.Label13r, Me.Label14, Me.txtqp4, Me.Label14r, Me.Label15, Me.txtqe5, Me.Label15r, Me.Label16, Me.txtqp5, Me.Label16r, Me.Command1, Me.BacktoMainSt, Me.Command2, Me.LabelDemo})
		Me.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "frmflowby"
		Me.Text = "FLOWBY Basin Routing (Hydrograph Separation)"
		Me.ResumeLayout(False)
	End Sub
End Class
