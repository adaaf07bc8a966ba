Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmGVFlow
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents LableDemo As New Label
	Public WithEvents LabelGVFSlope As New Label
	Public WithEvents TextGVFSlope As New TextBox
	Public WithEvents Label1 As New Label
	Public WithEvents LabelGVFXl As New Label
	Public WithEvents TextGVFXl As New TextBox
	Public WithEvents Label3 As New Label
	Public WithEvents LabelGVFQ As New Label
	Public WithEvents TextGVFQ As New TextBox
	Public WithEvents Label4 As New Label
	Public WithEvents LabelGVFDn As New Label
	Public WithEvents TextGVFDn As New TextBox
	Public WithEvents Label5 As New Label
	Public WithEvents LabelGVFN As New Label
	Public WithEvents TextGVFN As New TextBox
	Public WithEvents Label6 As New Label
	Public WithEvents LabelGVFDia As New Label
	Public WithEvents TextGVFDia As New TextBox
	Public WithEvents Label11 As New Label
	Public WithEvents LabelGVFB As New Label
	Public WithEvents TextGVFB As New TextBox
	Public WithEvents Label8 As New Label
	Public WithEvents LabelGVFZ As New Label
	Public WithEvents TextGVFZ As New TextBox
	Public WithEvents Label2 As New Label
	Public WithEvents Label7 As New Label
	Public WithEvents cmdOK As New Button
	Public WithEvents BacktoMain As New Button

	' Places a control directly on the form (FrmHele1 finds them by name in Me.Controls).
	Private Sub Place(ByVal c As Control, ByVal name As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
		c.Name = name
		c.Text = text
		c.Location = New Point(x, y)
		c.Size = New Size(w, h)
		c.TabIndex = Me.Controls.Count
		If name Like "Label#*" Then c.ForeColor = Color.Blue
		Me.Controls.Add(c)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.SuspendLayout()
		Me.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Place(LableDemo, "LableDemo", "DEMO", 330, 8, 110, 32)
		LableDemo.Font = New Font("Arial", 18.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LableDemo.ForeColor = Color.Red
		LableDemo.BorderStyle = BorderStyle.Fixed3D
		LableDemo.TextAlign = ContentAlignment.MiddleCenter
		LableDemo.Visible = False
		Place(LabelGVFSlope, "LabelGVFSlope", "Constant Channel Slope (feet/feet)", 16, 48, 300, 16)
		Place(TextGVFSlope, "TextGVFSlope", "", 330, 46, 73, 20)
		Place(Label1, "Label1", ":ALLOWABLE VALUES ARE [0.0001] TO [0.50]", 16, 64, 300, 16)
		Place(LabelGVFXl, "LabelGVFXl", "Length (feet) of Channel with Constant Slope", 16, 88, 300, 16)
		Place(TextGVFXl, "TextGVFXl", "", 330, 86, 73, 20)
		Place(Label3, "Label3", ":ALLOWABLE VALUES ARE [1] TO [100000]", 16, 104, 300, 16)
		Place(LabelGVFQ, "LabelGVFQ", "Constant Channel Flow (cfs)", 16, 128, 300, 16)
		Place(TextGVFQ, "TextGVFQ", "", 330, 126, 73, 20)
		Place(Label4, "Label4", ":ALLOWABLE VALUES ARE [0.01] TO [1000000]", 16, 144, 300, 16)
		Place(LabelGVFDn, "LabelGVFDn", "Channel Control Depth (feet)", 16, 168, 300, 16)
		Place(TextGVFDn, "TextGVFDn", "", 330, 166, 73, 20)
		Place(Label5, "Label5", ":ALLOWABLE VALUES ARE [0.01] TO [200]", 16, 184, 300, 16)
		Place(LabelGVFN, "LabelGVFN", "Channel Manning's Friction Factor", 16, 208, 300, 16)
		Place(TextGVFN, "TextGVFN", "", 330, 206, 73, 20)
		Place(Label6, "Label6", ":ALLOWABLE VALUES ARE [0.008] TO [0.999]", 16, 224, 300, 16)
		Place(LabelGVFDia, "LabelGVFDia", "Constant Pipe Diameter (inches)", 16, 248, 300, 16)
		Place(TextGVFDia, "TextGVFDia", "", 330, 246, 73, 20)
		Place(Label11, "Label11", ":ALLOWABLE VALUES ARE [3] TO [240]", 16, 264, 300, 16)
		Place(LabelGVFB, "LabelGVFB", "Channel Basewidth (feet)", 16, 288, 300, 16)
		Place(TextGVFB, "TextGVFB", "", 330, 286, 73, 20)
		Place(Label8, "Label8", ":ALLOWABLE VALUES ARE [0.1] TO [1000]", 16, 304, 300, 16)
		Place(LabelGVFZ, "LabelGVFZ", "Channel Side Slope Z", 16, 328, 300, 16)
		Place(TextGVFZ, "TextGVFZ", "", 330, 326, 73, 20)
		Place(Label2, "Label2", ":ALLOWABLE VALUES ARE [0] TO [100]", 16, 344, 300, 16)
		Place(Label7, "Label7", "(Z horizontal : 1 vertical)", 410, 328, 150, 16)
		Place(cmdOK, "cmdOK", "OK", 330, 376, 100, 28)
		Place(BacktoMain, "BacktoMain", "Cancel", 16, 376, 100, 28)
		BacktoMain.CausesValidation = False
		cmdOK.Font = New Font("Arial", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		BacktoMain.Font = cmdOK.Font
		Me.ClientSize = New Size(570, 450)
		Me.ControlBox = False
		Me.FormBorderStyle = FormBorderStyle.FixedSingle
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Name = "FrmGVFlow"
		Me.Text = "Gradually-Varied Flow Analysis"
		Me.ResumeLayout(False)
	End Sub
End Class
