Option Strict Off
Option Explicit On
''' <summary>
''' Pipe-flow routing (frmKrout's choice 4): pipe diameter, upstream and downstream elevations and length in the
''' array slots of row 5 (LossArea/LossAp/LossAmc/LossFp(5)). frmKrout sets the unit captions and LableDemo.
''' </summary>
Friend Class FrmPipe
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Lay sets these fields by name when it lays out the matching buttons, which wires their Click
	''' handlers.
	''' </summary>
	Public WithEvents CalculatePipe As System.Windows.Forms.Button
	Public WithEvents BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents End_Renamed As System.Windows.Forms.Button

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub CalculatePipe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculatePipe.Click
		' StoreBoxes range-checks the four row-5 boxes, for example a downstream elevation of -200
		' to 10000, and stores them in LossArea, LossAp, LossAmc and LossFp(5). Only then is
		' choice 4 routed.
		CalculateRoute(Me, 4)
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		' Once results have been accepted (Kbanout = 1), exit goes through FrmSavenPrint.
		' Otherwise the program ends immediately.
		If Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub

	Private Sub InitializeComponent()
		Me.Text = "Pipeflow Normal-Depth Routing Model"
		Me.ClientSize = New Size(994, 691)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "LabelUserInput", New Label With {.Text = "Pipe Flow Routing", .Font = New Font("Arial", 9.75!, FontStyle.Bold), .Location = New Point(24, 16), .Size = New Size(400, 20)})
		LayDemo(Me)
		LayEntry(Me, "TextLossA5", "Pipe Diameter (feet)", 0.1, 100, 450, 80, "lblPipeDia", "Label1")
		LayEntry(Me, "TextLossAp5", "Upstream Elevation (feet)", -100, 10000, 450, 120, "lblPipeE1", "Label2")
		LayEntry(Me, "TextLossCn5", "Downstream Elevation (feet)", -200, 10000, 450, 160, "lblPipeE2", "Label3")
		LayEntry(Me, "TextLossFp5", "Channel Length (feet)", 1, 100000, 450, 200, "lblPipeXl", "Label4")
		LayButtons(Me, 82, 510, "CalculatePipe", "Calculate", "BacktoMainSt", "Back to Main", "End_Renamed", "Exit Program")
	End Sub
End Class
