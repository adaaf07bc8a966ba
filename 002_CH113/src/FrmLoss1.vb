Option Strict Off
Option Explicit On
''' <summary>
''' First loss-rate page: the 24-hour rainfall D24, Amc and OptFp. FrmCH1's OK and FrmLoss2's Back to Main set its
''' unit captions (LabelLossRain, Label5), FrmLoss2's Back its LableDemo; Next opens FrmLoss2 set up as every
''' cmdLossNext sets up its next page.
''' </summary>
Friend Class FrmLoss1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These fields are filled by Lay, which sets a member by name for each control it lays out
	''' with a matching name.
	''' </summary>
	Public WithEvents txtD24 As System.Windows.Forms.TextBox
	Public WithEvents txtAmc As System.Windows.Forms.TextBox
	Public WithEvents txtOptFp As System.Windows.Forms.TextBox
	Public WithEvents cmdLossNext As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub cmdLossNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLossNext.Click
		Dim M As Short
		' None of these three boxes is named TextLoss, so StoreBoxes only range-checks them in tab
		' order and stores nothing itself. The three values are copied into D24, Amc and OptFp
		' below only after all of them pass.
		If Not StoreBoxes(Me) Then Exit Sub
		D24 = CDbl(txtD24.Text)
		Amc = CDbl(txtAmc.Text)
		OptFp = CDbl(txtOptFp.Text)
		Me.Hide()
		FrmLoss2.Show()
		If Kauth <> 0 Then FrmLoss2.Controls.Item("LableDemo").Visible = True
		' The Fp heading and the Fp boxes of rows 1 to 10 are hidden when Kvar = 2. Their
		' visibility is set again on every Next, so it always follows the current Kvar.
		FrmLoss2.Controls.Item("lblLossFp").Visible = Kvar <> 2
		For M = 1 To 10
			FrmLoss2.Controls.Item("TextLossFp" & M).Visible = Kvar <> 2
		Next M
		' UnitsValue 1 gives metric captions. Any other value gives acres and in/hr.
		If UnitsValue = 1 Then
			FrmLoss2.Controls.Item("lblLossArea").Text = "Area (SQ KM)"
			FrmLoss2.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
		Else
			FrmLoss2.Controls.Item("lblLossArea").Text = "Area (Acre)"
			FrmLoss2.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
		End If
	End Sub

	' The allowable rainfall follows the units: [.1] TO [50.] inches, [.1] TO [2000.] MM.
	Private Sub FrmLoss1_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		' Tag holds {lo, hi} as LayEntry set it. Replacing index 1 changes the upper bound that
		' InRange checks. This runs on each show and hide, so the bound follows the current units,
		' for example 2000 for UnitsValue 1.
		txtD24.Tag(1) = IIf(UnitsValue = 1, 2000, 50)
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		If Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub

	Private Sub InitializeComponent()
		Me.Text = "Loss Rate Estimation"
		Me.ClientSize = New Size(994, 691)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "LabelUserInput", New Label With {.Text = "User Input", .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
		LayDemo(Me)
		LayEntry(Me, "txtD24", "Total 24-Hour Duration Rainfall Depth (inches)", 0.1, 50, 450, 80, "LabelLossRain", "Label5")
		LayEntry(Me, "txtAmc", "Antecedent Moisture Condition (AMC)", 1, 3, 450, 120, "", "Label6")
		LayEntry(Me, "txtOptFp", "Optional Pervious Loss Rate Fp (0 = none)", 0, 10, 450, 160, "", "Label7")
		LayButtons(Me, 82, 460, "cmdLossNext", "Next Page")
		LayButtons(Me, 82, 510, "BacktoMainSt", "Back to Main", "End_Renamed", "Exit Program")
	End Sub
End Class
