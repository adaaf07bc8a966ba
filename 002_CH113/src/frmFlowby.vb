Option Strict Off
Option Explicit On
''' <summary>
''' Flow-by basin routing (frmKrout's choice 2): a table of inflow and outflow pairs, two pairs a row, in the array
''' slots of rows 5 to 9 (LossArea/LossAp, LossAmc/LossFp); rows 1-3 keep the hydrograph's inputs, LossArea(4) the
''' routing choice. frmKrout sets the column captions and LableDemo.
''' </summary>
Friend Class frmFlowby
	Inherits System.Windows.Forms.Form
	Public WithEvents CalculateFlowby As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub CalculateFlowby_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateFlowby.Click
		CalculateRoute(Me, 2)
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
		Dim c As Short
		Dim heads() As String = {"lblLossArea", "lblLossAp", "lblLossCn", "lblLossFp"}
		Me.Text = "Flow-By Basin Routing Model"
		Me.ClientSize = New Size(994, 691)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "LabelUserInput", New Label With {.Text = "Flow-By Basin: Inflow versus Outflow", .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
		LayDemo(Me)
		For c = 0 To 3
			Lay(Me, heads(c), New Label With {.Text = IIf(c Mod 2 = 0, "Inflow (cfs)", "Outflow (cfs)"), .TextAlign = ContentAlignment.BottomCenter, .Location = New Point(82 + 110 * c, 56), .Size = New Size(105, 40)})
		Next c
		LayGrid(Me, New String() {"A", "Ap", "Cn", "Fp"}, 5, 5, 82, 104, New Double() {0, 0, 0, 0}, New Double() {100000, 100000, 100000, 100000})
		LayButtons(Me, 82, 510, "CalculateFlowby", "Calculate", "BacktoMainSt", "Back to Main", "End_Renamed", "Exit Program")
	End Sub
End Class
