Option Strict Off
Option Explicit On
''' <summary>
''' Flow-through basin routing (frmKrout's choice 3): dead storage, its initially filled part and the initial depth in
''' row 5 (LossArea/LossAp/LossAmc(5)), then ten depth / storage / outflow rows in rows 6 to 15 (LossArea/LossAp/
''' LossAmc), shown as two tables side by side. frmKrout sets the unit captions and LableDemo.
''' </summary>
Friend Class FrmFlowThru
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Lay assigns each of these fields when InitializeComponent lays out a control of the same
	''' name, and that assignment is what connects the Handles clauses below.
	''' </summary>
	Public WithEvents CalculateFlowThru As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub CalculateFlowThru_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateFlowThru.Click
		' StoreBoxes checks every box of rows 5 to 15 in tab order and stops at the first one out
		' of range, so nothing is written or calculated until all of them pass. Choice 3 then goes
		' on to CH102.
		CalculateRoute(Me, 3)
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		' FrmOutput's Accept Results sets Kbanout to 1, so exit passes through FrmSavenPrint.
		' Before any result is accepted, End stops the program at once.
		If Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub

	Private Sub InitializeComponent()
		Dim c As Short
		Dim heads() As String = {"lblLossArea", "Label21", "lblLossAp", "lblLossCn", "Label22", "lblLossFp"}
		Dim texts() As String = {"Depth (feet)", "Storage (AF)", "Outflow (cfs)"}
		Dim lo() As Double = {0, 0, 0}
		Dim hi() As Double = {1000, 100000, 100000}
		Me.Text = "Flow-Through Basin Data"
		Me.ClientSize = New Size(994, 691)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "LabelUserInput", New Label With {.Text = "Flow-Through Basin", .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
		LayDemo(Me)
		LayEntry(Me, "TextLossA5", "Basin Dead Storage Volume (Acre-Feet)", 0, 100000, 450, 56, "lblFlowThDeads")
		LayEntry(Me, "TextLossAp5", "Dead Storage Volume Initially Filled (Acre-Feet)", 0, 100000, 450, 88, "lblFlowThS0")
		LayEntry(Me, "TextLossCn5", "Assumed Initial Depth of Water in Basin (Feet)", 0, 1000, 450, 120, "lblFlowThD0")
		For c = 0 To 5
			Lay(Me, heads(c), New Label With {.Text = texts(c Mod 3), .TextAlign = ContentAlignment.BottomCenter, .Location = New Point(82 + 110 * c + 80 * (c \ 3), 156), .Size = New Size(105, 30)})
		Next c
		LayGrid(Me, New String() {"A", "Ap", "Cn"}, 6, 5, 82, 192, lo, hi)
		LayGrid(Me, New String() {"A", "Ap", "Cn"}, 11, 5, 492, 192, lo, hi)
		LayButtons(Me, 82, 510, "CalculateFlowThru", "Calculate", "BacktoMainSt", "Back to Main", "End_Renamed", "Exit Program")
	End Sub
End Class
