<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH1c
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Frame1, Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Txtr5, Txtr30, Txtr1, Txtr3, Txtr6, Txtr24 As System.Windows.Forms.TextBox
	Public WithEvents Txtfx5, Txtfx30, Txtfx1, Txtfx3, Txtfx6, Txtfx24 As System.Windows.Forms.TextBox
	Public WithEvents cmmContinue, cmmbackapage, BacktoMainSt, Command1 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(460, 470)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame1.Text = "NOAA ATLAS Point Rainfall (Inches) [0.01 TO 50], not decreasing"
		Me.Frame1.SetBounds(4, 4, 450, 184)
		Me.Controls.Add(Me.Frame1)
		Me.Txtr5 = FrmUH2.Box(Frame1, 0, "Txtr5", "5-Minute Point Rainfall")
		Me.Txtr30 = FrmUH2.Box(Frame1, 1, "Txtr30", "30-Minute Point Rainfall")
		Me.Txtr1 = FrmUH2.Box(Frame1, 2, "Txtr1", "1-Hour Point Rainfall")
		Me.Txtr3 = FrmUH2.Box(Frame1, 3, "Txtr3", "3-Hour Point Rainfall")
		Me.Txtr6 = FrmUH2.Box(Frame1, 4, "Txtr6", "6-Hour Point Rainfall")
		Me.Txtr24 = FrmUH2.Box(Frame1, 5, "Txtr24", "24-Hour Point Rainfall")
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Frame2.Text = "User-specified Depth-Area Factors [0.001 TO 1], not decreasing"
		Me.Frame2.SetBounds(4, 192, 450, 184)
		Me.Controls.Add(Me.Frame2)
		Me.Txtfx5 = FrmUH2.Box(Frame2, 0, "Txtfx5", "5-Minute Factor")
		Me.Txtfx30 = FrmUH2.Box(Frame2, 1, "Txtfx30", "30-Minute Factor")
		Me.Txtfx1 = FrmUH2.Box(Frame2, 2, "Txtfx1", "1-Hour Factor")
		Me.Txtfx3 = FrmUH2.Box(Frame2, 3, "Txtfx3", "3-Hour Factor")
		Me.Txtfx6 = FrmUH2.Box(Frame2, 4, "Txtfx6", "6-Hour Factor")
		Me.Txtfx24 = FrmUH2.Box(Frame2, 5, "Txtfx24", "24-Hour Factor")
		Me.LabelDemo = FrmUH2.Caption(Me, 14, "DEMO")
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Visible = False
		Me.cmmContinue = FrmUH2.Btn(Me, "OK", 0, True)
		Me.cmmbackapage = FrmUH2.Btn(Me, "Back", 1, False)
		Me.BacktoMainSt = FrmUH2.Btn(Me, "Abort Changes and Return to Main Menu", 2, False)
		Me.Command1 = FrmUH2.Btn(Me, "Exit", 3, False)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Subarea Precipitation Data"
	End Sub
End Class
