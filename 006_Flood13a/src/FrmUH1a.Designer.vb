<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH1a
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Frame1, Frame2, Frame3, Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Txtxl, Txtxlca, Txthh, Txtxn As System.Windows.Forms.TextBox
	Public WithEvents Txtpv1, Txtpf, Txtpm, Txtpv2 As System.Windows.Forms.TextBox
	Public WithEvents Txtfx5, Txtfx30, Txtfx1, Txtfx3, Txtfx6, Txtfx24 As System.Windows.Forms.TextBox
	Public WithEvents Txtr5, Txtr30, Txtr1, Txtr3, Txtr6, Txtr24 As System.Windows.Forms.TextBox
	Public WithEvents cmmContinue, cmmbackapage, BacktoMainSt, Command1 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(460, 600)
		Me.Frame1 = Group("Corps of Engineers LAG Formula", 4)
		Me.Txtxl = FrmUH2.Box(Frame1, 0, "Txtxl", "Length of Longest Watercourse")
		Me.Txtxlca = FrmUH2.Box(Frame1, 1, "Txtxlca", "Length along Watercourse to Centroid")
		Me.Txthh = FrmUH2.Box(Frame1, 2, "Txthh", "Difference in Elevation")
		Me.Txtxn = FrmUH2.Box(Frame1, 3, "Txtxn", "Basin Factor (n) [0.005 TO 0.9999]")
		Me.Frame2 = Group("Combination of S-graphs (fractions totalling 1.0)", 4)
		Me.Txtpv1 = FrmUH2.Box(Frame2, 0, "Txtpv1", "Valley (Developed) Fraction [0 TO 1]")
		Me.Txtpf = FrmUH2.Box(Frame2, 1, "Txtpf", "Foothill Fraction [0 TO 1]")
		Me.Txtpm = FrmUH2.Box(Frame2, 2, "Txtpm", "Mountain Fraction [0 TO 1]")
		Me.Txtpv2 = FrmUH2.Box(Frame2, 3, "Txtpv2", "Valley (Undeveloped) Fraction [0 TO 1]")
		Me.Frame3 = Group("User-specified Depth-Area Factors [0.001 TO 1], not decreasing", 6)
		Me.Txtfx5 = FrmUH2.Box(Frame3, 0, "Txtfx5", "5-Minute Factor")
		Me.Txtfx30 = FrmUH2.Box(Frame3, 1, "Txtfx30", "30-Minute Factor")
		Me.Txtfx1 = FrmUH2.Box(Frame3, 2, "Txtfx1", "1-Hour Factor")
		Me.Txtfx3 = FrmUH2.Box(Frame3, 3, "Txtfx3", "3-Hour Factor")
		Me.Txtfx6 = FrmUH2.Box(Frame3, 4, "Txtfx6", "6-Hour Factor")
		Me.Txtfx24 = FrmUH2.Box(Frame3, 5, "Txtfx24", "24-Hour Factor")
		Me.Frame4 = Group("User-entered Precipitation Data (Inches) [0.01 TO 50], not decreasing", 6)
		Me.Txtr5 = FrmUH2.Box(Frame4, 0, "Txtr5", "5-Minute Point Rainfall")
		Me.Txtr30 = FrmUH2.Box(Frame4, 1, "Txtr30", "30-Minute Point Rainfall")
		Me.Txtr1 = FrmUH2.Box(Frame4, 2, "Txtr1", "1-Hour Point Rainfall")
		Me.Txtr3 = FrmUH2.Box(Frame4, 3, "Txtr3", "3-Hour Point Rainfall")
		Me.Txtr6 = FrmUH2.Box(Frame4, 4, "Txtr6", "6-Hour Point Rainfall")
		Me.Txtr24 = FrmUH2.Box(Frame4, 5, "Txtr24", "24-Hour Point Rainfall")
		Me.LabelDemo = FrmUH2.Caption(Me, 0, "DEMO")
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Visible = False
		Me.cmmContinue = FrmUH2.Btn(Me, "OK", 0, True)
		Me.cmmbackapage = FrmUH2.Btn(Me, "Back", 1, False)
		Me.BacktoMainSt = FrmUH2.Btn(Me, "Abort Changes and Return to Main Menu", 2, False)
		Me.Command1 = FrmUH2.Btn(Me, "Exit", 3, False)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Subarea Runoff Hydrograph Options Data"
	End Sub
	''' <summary>A frame for <paramref name="rows"/> entry rows; Load stacks the frames it shows.</summary>
	Private Function Group(ByVal text As String, ByVal rows As Integer) As System.Windows.Forms.GroupBox
		Dim g As New System.Windows.Forms.GroupBox
		g.Text = text
		g.SetBounds(4, 0, 450, 28 + rows * 26)
		Me.Controls.Add(g)
		Return g
	End Function
End Class
