<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH1b
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Frame1, Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Txtfx5, Txtfx30, Txtfx1, Txtfx3, Txtfx6, Txtfx24, Txtslope As System.Windows.Forms.TextBox
	Public WithEvents cmmContinue, cmmbackapage, BacktoMainSt, Command1 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(460, 290)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame1.Text = "Kern County Regional Precipitation Data (Inches)"
		Me.Frame1.SetBounds(4, 4, 450, 184)
		Me.Controls.Add(Me.Frame1)
		Me.Txtfx5 = FrmUH2.Box(Frame1, 0, "Txtfx5", "2-Year 6-Hour Point Rainfall [0.01 TO 50]")
		Me.Txtfx30 = FrmUH2.Box(Frame1, 1, "Txtfx30", "2-Year 24-Hour Point Rainfall")
		Me.Txtfx1 = FrmUH2.Box(Frame1, 2, "Txtfx1", "100-Year 6-Hour Point Rainfall")
		Me.Txtfx3 = FrmUH2.Box(Frame1, 3, "Txtfx3", "100-Year 24-Hour Point Rainfall")
		Me.Txtfx6 = FrmUH2.Box(Frame1, 4, "Txtfx6", "Precipitation Region [1 TO 4]")
		Me.Txtfx24 = FrmUH2.Box(Frame1, 5, "Txtfx24", "Regional Parameter J24 (Regions 2, 3) [1 TO 100]")
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Frame2.Text = "San Joaquin County Mean Annual Precipitation Data"
		Me.Frame2.SetBounds(4, 4, 450, 54)
		Me.Controls.Add(Me.Frame2)
		Me.Txtslope = FrmUH2.Box(Frame2, 0, "Txtslope", "Mean Annual Precipitation (Inches) [1 TO 100]")
		Me.LabelDemo = FrmUH2.Caption(Me, 7, "DEMO")
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Visible = False
		Me.cmmContinue = FrmUH2.Btn(Me, "OK", 0, True)
		Me.cmmbackapage = FrmUH2.Btn(Me, "Back", 1, False)
		Me.BacktoMainSt = FrmUH2.Btn(Me, "Abort Changes and Return to Main Menu", 2, False)
		Me.Command1 = FrmUH2.Btn(Me, "Exit", 3, False)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Subarea Regional Precipitation Data"
	End Sub
End Class
