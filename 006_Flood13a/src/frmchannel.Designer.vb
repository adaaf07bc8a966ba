Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmchannel
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtxna As System.Windows.Forms.TextBox
	Public WithEvents Label1r As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtcinp As System.Windows.Forms.TextBox
	Public WithEvents Label2r As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtv0 As System.Windows.Forms.TextBox
	Public WithEvents Label3r As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents txtbb As System.Windows.Forms.TextBox
	Public WithEvents Label4r As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents txtz As System.Windows.Forms.TextBox
	Public WithEvents Label5r As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents txte1 As System.Windows.Forms.TextBox
	Public WithEvents Label6r As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents txte2 As System.Windows.Forms.TextBox
	Public WithEvents Label7r As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents txtxl As System.Windows.Forms.TextBox
	Public WithEvents Label8r As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents txtxn As System.Windows.Forms.TextBox
	Public WithEvents Label9r As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Txttime1 As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents txtxinf As System.Windows.Forms.TextBox
	Public WithEvents Label12r As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents txtxx As System.Windows.Forms.TextBox
	Public WithEvents Label13r As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents txtxv0 As System.Windows.Forms.TextBox
	Public WithEvents Label14r As System.Windows.Forms.Label
	Public WithEvents Optkopt1 As System.Windows.Forms.RadioButton
	Public WithEvents Optkopt2 As System.Windows.Forms.RadioButton
	Public WithEvents Optkopt3 As System.Windows.Forms.RadioButton
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtxna = New System.Windows.Forms.TextBox
		Me.Label1r = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtcinp = New System.Windows.Forms.TextBox
		Me.Label2r = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtv0 = New System.Windows.Forms.TextBox
		Me.Label3r = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtbb = New System.Windows.Forms.TextBox
		Me.Label4r = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtz = New System.Windows.Forms.TextBox
		Me.Label5r = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.txte1 = New System.Windows.Forms.TextBox
		Me.Label6r = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.txte2 = New System.Windows.Forms.TextBox
		Me.Label7r = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtxl = New System.Windows.Forms.TextBox
		Me.Label8r = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtxn = New System.Windows.Forms.TextBox
		Me.Label9r = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Txttime1 = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Txttime2 = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.txtxinf = New System.Windows.Forms.TextBox
		Me.Label12r = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.txtxx = New System.Windows.Forms.TextBox
		Me.Label13r = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.txtxv0 = New System.Windows.Forms.TextBox
		Me.Label14r = New System.Windows.Forms.Label
		Me.Optkopt1 = New System.Windows.Forms.RadioButton
		Me.Optkopt2 = New System.Windows.Forms.RadioButton
		Me.Optkopt3 = New System.Windows.Forms.RadioButton
		Me.Command1 = New System.Windows.Forms.Button
		Me.BacktoMainSt = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.LabelDemo = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.Label1.Location = New System.Drawing.Point(12, 19) : Me.Label1.Size = New System.Drawing.Size(330, 20) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Stream Number to be Processed"
		Me.txtxna.Location = New System.Drawing.Point(350, 16) : Me.txtxna.Size = New System.Drawing.Size(81, 20) : Me.txtxna.Name = "txtxna" : Me.txtxna.TabIndex = 0 : Me.txtxna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label1r.Location = New System.Drawing.Point(440, 19) : Me.Label1r.Size = New System.Drawing.Size(250, 20) : Me.Label1r.Name = "Label1r" : Me.Label1r.Text = ":ALLOWABLE VALUES ARE [1] TO [5]"
		Me.Label2.Location = New System.Drawing.Point(12, 45) : Me.Label2.Size = New System.Drawing.Size(330, 20) : Me.Label2.Name = "Label2" : Me.Label2.Text = "Convex Routing Coefficient"
		Me.txtcinp.Location = New System.Drawing.Point(350, 42) : Me.txtcinp.Size = New System.Drawing.Size(81, 20) : Me.txtcinp.Name = "txtcinp" : Me.txtcinp.TabIndex = 1 : Me.txtcinp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2r.Location = New System.Drawing.Point(440, 45) : Me.Label2r.Size = New System.Drawing.Size(250, 20) : Me.Label2r.Name = "Label2r" : Me.Label2r.Text = ":ALLOWABLE VALUES ARE [0] TO [1]"
		Me.Label3.Location = New System.Drawing.Point(12, 71) : Me.Label3.Size = New System.Drawing.Size(330, 20) : Me.Label3.Name = "Label3" : Me.Label3.Text = "Average Flow Velocity (ft/s or m/s)"
		Me.txtv0.Location = New System.Drawing.Point(350, 68) : Me.txtv0.Size = New System.Drawing.Size(81, 20) : Me.txtv0.Name = "txtv0" : Me.txtv0.TabIndex = 2 : Me.txtv0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label3r.Location = New System.Drawing.Point(440, 71) : Me.Label3r.Size = New System.Drawing.Size(250, 20) : Me.Label3r.Name = "Label3r" : Me.Label3r.Text = ":ALLOWABLE VALUES ARE [0.01] TO [100]"
		Me.Label4.Location = New System.Drawing.Point(12, 97) : Me.Label4.Size = New System.Drawing.Size(330, 20) : Me.Label4.Name = "Label4" : Me.Label4.Text = "Channel Base Width"
		Me.txtbb.Location = New System.Drawing.Point(350, 94) : Me.txtbb.Size = New System.Drawing.Size(81, 20) : Me.txtbb.Name = "txtbb" : Me.txtbb.TabIndex = 3 : Me.txtbb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label4r.Location = New System.Drawing.Point(440, 97) : Me.Label4r.Size = New System.Drawing.Size(250, 20) : Me.Label4r.Name = "Label4r" : Me.Label4r.Text = ":ALLOWABLE VALUES ARE [0] TO [1000]"
		Me.Label5.Location = New System.Drawing.Point(12, 123) : Me.Label5.Size = New System.Drawing.Size(330, 20) : Me.Label5.Name = "Label5" : Me.Label5.Text = "Channel Side Slope (horizontal/vertical)"
		Me.txtz.Location = New System.Drawing.Point(350, 120) : Me.txtz.Size = New System.Drawing.Size(81, 20) : Me.txtz.Name = "txtz" : Me.txtz.TabIndex = 4 : Me.txtz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label5r.Location = New System.Drawing.Point(440, 123) : Me.Label5r.Size = New System.Drawing.Size(250, 20) : Me.Label5r.Name = "Label5r" : Me.Label5r.Text = ":ALLOWABLE VALUES ARE [0] TO [100]"
		Me.Label6.Location = New System.Drawing.Point(12, 149) : Me.Label6.Size = New System.Drawing.Size(330, 20) : Me.Label6.Name = "Label6" : Me.Label6.Text = "Upstream Elevation"
		Me.txte1.Location = New System.Drawing.Point(350, 146) : Me.txte1.Size = New System.Drawing.Size(81, 20) : Me.txte1.Name = "txte1" : Me.txte1.TabIndex = 5 : Me.txte1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label6r.Location = New System.Drawing.Point(440, 149) : Me.Label6r.Size = New System.Drawing.Size(250, 20) : Me.Label6r.Name = "Label6r" : Me.Label6r.Text = ":ALLOWABLE VALUES ARE [-100] TO [10000]"
		Me.Label7.Location = New System.Drawing.Point(12, 175) : Me.Label7.Size = New System.Drawing.Size(330, 20) : Me.Label7.Name = "Label7" : Me.Label7.Text = "Downstream Elevation"
		Me.txte2.Location = New System.Drawing.Point(350, 172) : Me.txte2.Size = New System.Drawing.Size(81, 20) : Me.txte2.Name = "txte2" : Me.txte2.TabIndex = 6 : Me.txte2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label7r.Location = New System.Drawing.Point(440, 175) : Me.Label7r.Size = New System.Drawing.Size(250, 20) : Me.Label7r.Name = "Label7r" : Me.Label7r.Text = ":ALLOWABLE VALUES ARE [-200] TO [upstream elevation]"
		Me.Label8.Location = New System.Drawing.Point(12, 201) : Me.Label8.Size = New System.Drawing.Size(330, 20) : Me.Label8.Name = "Label8" : Me.Label8.Text = "Channel Length"
		Me.txtxl.Location = New System.Drawing.Point(350, 198) : Me.txtxl.Size = New System.Drawing.Size(81, 20) : Me.txtxl.Name = "txtxl" : Me.txtxl.TabIndex = 7 : Me.txtxl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label8r.Location = New System.Drawing.Point(440, 201) : Me.Label8r.Size = New System.Drawing.Size(250, 20) : Me.Label8r.Name = "Label8r" : Me.Label8r.Text = ":ALLOWABLE VALUES ARE [1] TO [99999]"
		Me.Label9.Location = New System.Drawing.Point(12, 227) : Me.Label9.Size = New System.Drawing.Size(330, 20) : Me.Label9.Name = "Label9" : Me.Label9.Text = "Manning's Friction Factor"
		Me.txtxn.Location = New System.Drawing.Point(350, 224) : Me.txtxn.Size = New System.Drawing.Size(81, 20) : Me.txtxn.Name = "txtxn" : Me.txtxn.TabIndex = 8 : Me.txtxn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label9r.Location = New System.Drawing.Point(440, 227) : Me.Label9r.Size = New System.Drawing.Size(250, 20) : Me.Label9r.Name = "Label9r" : Me.Label9r.Text = ":ALLOWABLE VALUES ARE [.008] TO [.999]"
		Me.Label10.Location = New System.Drawing.Point(12, 253) : Me.Label10.Size = New System.Drawing.Size(330, 20) : Me.Label10.Name = "Label10" : Me.Label10.Text = "Beginning Time of Output (hours)"
		Me.Txttime1.Location = New System.Drawing.Point(350, 250) : Me.Txttime1.Size = New System.Drawing.Size(81, 20) : Me.Txttime1.Name = "Txttime1" : Me.Txttime1.TabIndex = 9 : Me.Txttime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label11.Location = New System.Drawing.Point(12, 279) : Me.Label11.Size = New System.Drawing.Size(330, 20) : Me.Label11.Name = "Label11" : Me.Label11.Text = "Ending Time of Output (hours)"
		Me.Txttime2.Location = New System.Drawing.Point(350, 276) : Me.Txttime2.Size = New System.Drawing.Size(81, 20) : Me.Txttime2.Name = "Txttime2" : Me.Txttime2.TabIndex = 10 : Me.Txttime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label12.Location = New System.Drawing.Point(12, 305) : Me.Label12.Size = New System.Drawing.Size(330, 20) : Me.Label12.Name = "Label12" : Me.Label12.Text = "Channel Infiltration Rate"
		Me.txtxinf.Location = New System.Drawing.Point(350, 302) : Me.txtxinf.Size = New System.Drawing.Size(81, 20) : Me.txtxinf.Name = "txtxinf" : Me.txtxinf.TabIndex = 11 : Me.txtxinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label12r.Location = New System.Drawing.Point(440, 305) : Me.Label12r.Size = New System.Drawing.Size(250, 20) : Me.Label12r.Name = "Label12r" : Me.Label12r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Label13.Location = New System.Drawing.Point(12, 331) : Me.Label13.Size = New System.Drawing.Size(330, 20) : Me.Label13.Name = "Label13" : Me.Label13.Text = "Muskingum Weighting Factor X"
		Me.txtxx.Location = New System.Drawing.Point(350, 328) : Me.txtxx.Size = New System.Drawing.Size(81, 20) : Me.txtxx.Name = "txtxx" : Me.txtxx.TabIndex = 12 : Me.txtxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label13r.Location = New System.Drawing.Point(440, 331) : Me.Label13r.Size = New System.Drawing.Size(250, 20) : Me.Label13r.Name = "Label13r" : Me.Label13r.Text = ":ALLOWABLE VALUES ARE [0] TO [0.5]"
		Me.Label14.Location = New System.Drawing.Point(12, 357) : Me.Label14.Size = New System.Drawing.Size(330, 20) : Me.Label14.Name = "Label14" : Me.Label14.Text = "Initial Channel Flow"
		Me.txtxv0.Location = New System.Drawing.Point(350, 354) : Me.txtxv0.Size = New System.Drawing.Size(81, 20) : Me.txtxv0.Name = "txtxv0" : Me.txtxv0.TabIndex = 13 : Me.txtxv0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label14r.Location = New System.Drawing.Point(440, 357) : Me.Label14r.Size = New System.Drawing.Size(250, 20) : Me.Label14r.Name = "Label14r" : Me.Label14r.Text = ":ALLOWABLE VALUES ARE [0] TO [99999]"
		Me.Optkopt1.Location = New System.Drawing.Point(12, 380) : Me.Optkopt1.Size = New System.Drawing.Size(110, 20) : Me.Optkopt1.Name = "Optkopt1" : Me.Optkopt1.TabIndex = 60 : Me.Optkopt1.Text = "Translation"
		Me.Optkopt2.Location = New System.Drawing.Point(132, 380) : Me.Optkopt2.Size = New System.Drawing.Size(110, 20) : Me.Optkopt2.Name = "Optkopt2" : Me.Optkopt2.TabIndex = 61 : Me.Optkopt2.Text = "Convex"
		Me.Optkopt3.Location = New System.Drawing.Point(252, 380) : Me.Optkopt3.Size = New System.Drawing.Size(110, 20) : Me.Optkopt3.Name = "Optkopt3" : Me.Optkopt3.TabIndex = 62 : Me.Optkopt3.Text = "Muskingum"
		Me.Command1.Location = New System.Drawing.Point(12, 416) : Me.Command1.Size = New System.Drawing.Size(105, 33) : Me.Command1.Name = "Command1" : Me.Command1.TabIndex = 100 : Me.Command1.Text = "OK"
		Me.BacktoMainSt.Location = New System.Drawing.Point(132, 416) : Me.BacktoMainSt.Size = New System.Drawing.Size(105, 33) : Me.BacktoMainSt.Name = "BacktoMainSt" : Me.BacktoMainSt.TabIndex = 101 : Me.BacktoMainSt.Text = "Back to Main Menu"
		Me.Command2.Location = New System.Drawing.Point(252, 416) : Me.Command2.Size = New System.Drawing.Size(105, 33) : Me.Command2.Name = "Command2" : Me.Command2.TabIndex = 102 : Me.Command2.Text = "Exit"
		Me.LabelDemo.Location = New System.Drawing.Point(392, 421) : Me.LabelDemo.Size = New System.Drawing.Size(80, 24) : Me.LabelDemo.Name = "LabelDemo" : Me.LabelDemo.Text = "DEMO" : Me.LabelDemo.ForeColor = System.Drawing.Color.Red : Me.LabelDemo.Visible = False
		Me.ClientSize = New System.Drawing.Size(700, 466)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtxna, Me.Label1r, Me.Label2, Me.txtcinp, Me.Label2r, Me.Label3, Me.txtv0, Me.Label3r, Me.Label4, Me.txtbb, Me.Label4r, Me.Label5, Me.txtz, Me.Label5r, Me.Label6, Me.txte1, Me.Label6r, Me.Label7, Me.txte2, Me.Label7r, Me.Label8, Me.txtxl, Me.Label8r, Me.Label9, Me.txtxn, Me.Label9r, Me.Label10, Me.Txttime1, Me.Label11, Me.Txttime2, Me.Label12, Me.txtxinf, Me.Label12r, Me.Label13, Me.txtxx, Me.Label13r, Me.Label14, Me.txtxv0, Me.Label14r, Me.Optkopt1, Me.Optkopt2, Me.Optkopt3, Me.Command1, Me.BacktoMainSt, Me.Command2, Me.LabelDemo})
		Me.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Name = "frmchannel"
		Me.Text = "Open Channel Flow Routing (Translation; Convex; Muskingum)"
		Me.ResumeLayout(False)
	End Sub
End Class
