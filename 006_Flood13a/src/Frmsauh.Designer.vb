<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmsauh
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Txtxna, Txtarea, Txtxl, Txtvsl, Txtslp, Txttime1, Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Txtr5, Txtr30, Txtr1, Txtr3, Txtr6, Txtr24 As System.Windows.Forms.TextBox
	Public WithEvents Cboyear As System.Windows.Forms.ComboBox
	Public WithEvents cmmContinue, BacktoMainSt, Command1 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(460, 440)
		Me.Txtxna = FrmUH2.Box(Me, 0, "Txtxna", "Stream Number [1 TO 5]")
		Me.Txtarea = FrmUH2.Box(Me, 1, "Txtarea", "Subarea Area")
		Me.Txtxl = FrmUH2.Box(Me, 2, "Txtxl", "Time of Concentration (Minutes) [5 TO 1440]")
		Me.Txtvsl = FrmUH2.Box(Me, 3, "Txtvsl", "Adjusted Loss Rate")
		Me.Txtslp = FrmUH2.Box(Me, 4, "Txtslp", "Low Loss Fraction [0.01 TO 0.99]")
		Me.Txttime1 = FrmUH2.Box(Me, 5, "Txttime1", "Hydrograph Listing Beginning Time (Hours)")
		Me.Txttime2 = FrmUH2.Box(Me, 6, "Txttime2", "Hydrograph Listing Ending Time (Hours)")
		Me.Cboyear = FrmUH2.List(Me, 7, "Design Storm Return Period", "2-Year", "5-Year", "10-Year", "25-Year", "50-Year", "100-Year")
		Me.Txtr5 = FrmUH2.Box(Me, 8, "Txtr5", "5-Minute Point Rainfall (Inches) [0.01 TO 50]")
		Me.Txtr30 = FrmUH2.Box(Me, 9, "Txtr30", "30-Minute Point Rainfall (Inches)")
		Me.Txtr1 = FrmUH2.Box(Me, 10, "Txtr1", "1-Hour Point Rainfall (Inches)")
		Me.Txtr3 = FrmUH2.Box(Me, 11, "Txtr3", "3-Hour Point Rainfall (Inches)")
		Me.Txtr6 = FrmUH2.Box(Me, 12, "Txtr6", "6-Hour Point Rainfall (Inches)")
		Me.Txtr24 = FrmUH2.Box(Me, 13, "Txtr24", "24-Hour Point Rainfall (Inches)")
		Me.LabelDemo = FrmUH2.Caption(Me, 14, "DEMO")
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Visible = False
		Me.cmmContinue = FrmUH2.Btn(Me, "OK", 0, True)
		Me.BacktoMainSt = FrmUH2.Btn(Me, "Abort Changes and Return to Main Menu", 1, False)
		Me.Command1 = FrmUH2.Btn(Me, "Exit", 2, False)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Small Area Unit Hydrograph Method Subarea Data"
	End Sub
End Class
