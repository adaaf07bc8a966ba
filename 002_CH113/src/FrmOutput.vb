Option Strict Off
Option Explicit On
''' <summary>
''' Shows the result of a calculation, path\1234.tmp, which it leaves in place: FrmBanner reads and deletes it.
''' The page that calculated shows it with Show(Me), so Continue goes back to that page.
''' </summary>
Friend Class FrmOutput
	Inherits System.Windows.Forms.Form
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	' Accept Results: the result goes into the report ch1.tmp after the problem description (FrmBanner).
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Kbanout = 1
		Me.Hide()
		FrmBanner.Show()
	End Sub

	' Continue: back to the input page.
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Hide()
		If Not Me.Owner Is Nothing Then Me.Owner.Show() Else FrmCH1.Show()
		Me.Close()
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		If Kbanout = 1 Then
			Me.Close()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub

	Private Sub FrmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim FFN As String
		Dim iFileNo2 As Short
		FFN = path & "\1234.tmp"
		If Dir(FFN) = "" Then
			MsgBox("Error locating output results file [" & FFN & "].")
			Exit Sub
		End If
		iFileNo2 = FreeFile()
		FileOpen(iFileNo2, FFN, OpenMode.Input)
		Text1.Text = InputString(iFileNo2, LOF(iFileNo2))
		FileClose(iFileNo2)
	End Sub

	Private Sub InitializeComponent()
		Me.Text = "Output"
		Me.ClientSize = New Size(763, 595)
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Font = New Font("Arial", 8.0!)
		Lay(Me, "Label1", New Label With {.Text = "CH1 Results:", .Location = New Point(16, 32), .Size = New Size(233, 17)})
		Lay(Me, "Text1", New TextBox With {.Multiline = True, .ReadOnly = True, .TabStop = False, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Font = New Font("Courier New", 9.75!), .Location = New Point(16, 56), .Size = New Size(729, 460)})
		Lay(Me, "Command1", New Button With {.Text = "Accept Results", .Location = New Point(32, 536)})
		Lay(Me, "Command2", New Button With {.Text = "Continue", .Location = New Point(264, 536)})
		Lay(Me, "Command3", New Button With {.Text = "Exit Program", .Location = New Point(496, 536)})
	End Sub
End Class
