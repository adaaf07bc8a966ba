<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUH2
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents Txtxna, Txtarea, Txtxlag, Txtvsl, Txtslp, Txtbascon, Txtxkstorm, Txttime1, Txttime2 As System.Windows.Forms.TextBox
	Public WithEvents Cboktype, Cboyear As System.Windows.Forms.ComboBox
	Public WithEvents cmmContinue, cmmbackapage, BacktoMainSt, Command1 As System.Windows.Forms.Button
	Public WithEvents LabelDemo As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ClientSize = New System.Drawing.Size(460, 380)
		Me.Txtxna = Box(Me, 0, "Txtxna", "Stream Number [1 TO 5]")
		Me.Txtarea = Box(Me, 1, "Txtarea", "Subarea Area")
		Me.Txtxlag = Box(Me, 2, "Txtxlag", "Subarea LAG Time (Hours) [0.01 TO 50]")
		Me.Cboktype = List(Me, 3, "Unit Interval for Unit Hydrograph Analysis", "5-Minutes", "10-Minutes", "15-Minutes", "20-Minutes", "30-Minutes", "60-Minutes")
		Me.Txtvsl = Box(Me, 4, "Txtvsl", "Adjusted Loss Rate")
		Me.Txtslp = Box(Me, 5, "Txtslp", "Low Loss Fraction [0.01 TO 0.99]")
		Me.Txtbascon = Box(Me, 6, "Txtbascon", "Basin Factor [0.005 TO 0.9999]")
		Me.Cboyear = List(Me, 7, "Design Storm Return Period", "2-Year", "5-Year", "10-Year", "25-Year", "50-Year", "100-Year")
		Me.Txtxkstorm = Box(Me, 8, "Txtxkstorm", "Design Storm Code [0 TO 9]")
		Me.Txttime1 = Box(Me, 9, "Txttime1", "Hydrograph Listing Beginning Time (Hours)")
		Me.Txttime2 = Box(Me, 10, "Txttime2", "Hydrograph Listing Ending Time (Hours)")
		Me.LabelDemo = Caption(Me, 11, "DEMO")
		Me.LabelDemo.ForeColor = System.Drawing.Color.Red
		Me.LabelDemo.Visible = False
		Me.cmmContinue = Btn(Me, "OK", 0, True)
		Me.cmmbackapage = Btn(Me, "Back", 1, False)
		Me.BacktoMainSt = Btn(Me, "Abort Changes and Return to Main Menu", 2, False)
		Me.Command1 = Btn(Me, "Exit", 3, False)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Subarea Runoff Hydrograph Data"
	End Sub
	''' <summary>Caption label of row <paramref name="row"/>; entry boxes keep theirs in Tag.</summary>
	Friend Shared Function Caption(ByVal parent As System.Windows.Forms.Control, ByVal row As Integer, ByVal text As String) As System.Windows.Forms.Label
		Dim lbl As New System.Windows.Forms.Label
		lbl.SetBounds(8, 22 + row * 26, 330, 20) : lbl.Text = text
		parent.Controls.Add(lbl)
		Return lbl
	End Function
	Friend Shared Function Box(ByVal parent As System.Windows.Forms.Control, ByVal row As Integer, ByVal name As String, ByVal text As String) As System.Windows.Forms.TextBox
		Dim t As New System.Windows.Forms.TextBox
		t.SetBounds(344, 20 + row * 26, 90, 20) : t.Name = name : t.Tag = Caption(parent, row, text)
		parent.Controls.Add(t)
		Return t
	End Function
	Friend Shared Function List(ByVal parent As System.Windows.Forms.Control, ByVal row As Integer, ByVal text As String, ByVal ParamArray items() As String) As System.Windows.Forms.ComboBox
		Dim c As New System.Windows.Forms.ComboBox
		c.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList : c.Items.AddRange(items)
		c.SetBounds(344, 20 + row * 26, 90, 20) : c.Tag = Caption(parent, row, text)
		parent.Controls.Add(c)
		Return c
	End Function
	''' <summary>Button number n of the row at the foot of the form.</summary>
	Friend Shared Function Btn(ByVal f As System.Windows.Forms.Form, ByVal text As String, ByVal n As Integer, ByVal validates As Boolean) As System.Windows.Forms.Button
		Dim b As New System.Windows.Forms.Button
		b.Text = text : b.CausesValidation = validates
		b.SetBounds(8 + n * 112, f.ClientSize.Height - 40, 106, 32)
		b.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		f.Controls.Add(b)
		Return b
	End Function
End Class
