Option Strict Off
Option Explicit On
''' <summary>
''' First page of the small-area unit hydrograph: the values Frmsauh4's Calculate writes (and, in demo mode, sets in
''' these boxes): D24, Amc, OptFp, LossAp(1), LossAmc(1), LossFp(1), LossAmc(3). Next hands them on to Frmsauh4.
''' </summary>
Friend Class Frmsauh1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Lay fills these fields by matching control names, which hooks up the Handles clauses.
	''' </summary>
	Public WithEvents txtD24 As System.Windows.Forms.TextBox
	Public WithEvents txtAmc As System.Windows.Forms.TextBox
	Public WithEvents txtOptFp As System.Windows.Forms.TextBox
	Public WithEvents txtLossAp As System.Windows.Forms.TextBox
	Public WithEvents txtLossAmc As System.Windows.Forms.TextBox
	Public WithEvents txtLossFp As System.Windows.Forms.TextBox
	Public WithEvents txtLossAmc3 As System.Windows.Forms.TextBox
	Public WithEvents cmdsauh1Next As System.Windows.Forms.Button
	Public WithEvents BacktoMainSauh As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub cmdsauh1Next_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdsauh1Next.Click
		' None of the seven boxes is a TextLoss box, so StoreBoxes only checks their ranges in tab
		' order. The first one out of range keeps the focus, and none of the assignments below
		' happens.
		If Not StoreBoxes(Me) Then Exit Sub
		' The values are assigned only after every box has passed, so the shared variables are
		' never left half-updated from this page.
		D24 = CDbl(txtD24.Text)
		Amc = CDbl(txtAmc.Text)
		OptFp = CDbl(txtOptFp.Text)
		LossAp(1) = CDbl(txtLossAp.Text)
		LossAmc(1) = CDbl(txtLossAmc.Text)
		LossFp(1) = CDbl(txtLossFp.Text)
		' Slot 3 of LossAmc takes the box captioned as the antecedent moisture condition (1 to 3).
		' Slot 1 takes the box captioned Curve Number.
		LossAmc(3) = CDbl(txtLossAmc3.Text)
		Me.Hide()
		Frmsauh4.Show()
		' The demo label on Frmsauh4 is looked up by the name LayDemo gives it and is shown only
		' when Kauth is nonzero.
		If Kauth <> 0 Then Frmsauh4.Controls.Item("LableDemo").Visible = True
	End Sub

	Private Sub BacktoMainSauh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSauh.Click
		' Going back does not validate and does not store the boxes. Any edits stay only in the
		' text boxes.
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
		Me.Text = "Small Area Unit Hydrograph"
		Me.ClientSize = New Size(994, 691)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "LabelUserInput", New Label With {.Text = "User Input", .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
		LayDemo(Me)
		LayEntry(Me, "txtD24", "Total 24-Hour Duration Rainfall Depth", 0.1, 2000, 450, 80, "", "Label1")
		LayEntry(Me, "txtAmc", "Watershed Area", 0.01, 10000, 450, 120, "", "Label2")
		LayEntry(Me, "txtOptFp", "Pervious Loss Rate Fp", 0.01, 10, 450, 160, "", "Label3")
		LayEntry(Me, "txtLossAp", "Impervious Area (%)", 0, 100, 450, 200, "", "Label4")
		LayEntry(Me, "txtLossAmc", "Curve Number", 20, 98, 450, 240, "", "Label5")
		LayEntry(Me, "txtLossFp", "Sub-Area Loss Rate", 0.01, 10, 450, 280, "", "Label6")
		LayEntry(Me, "txtLossAmc3", "Antecedent Moisture Condition (AMC)", 1, 3, 450, 320, "", "Label7")
		LayButtons(Me, 82, 460, "cmdsauh1Next", "Next Page")
		LayButtons(Me, 82, 510, "BacktoMainSauh", "Back to Main", "End_Renamed", "Exit Program")
	End Sub
End Class
