Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCBFlow
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents LableDemo As New Label
	Public WithEvents LabelCBQ As New Label
	Public WithEvents TextCBQ As New TextBox
	Public WithEvents Label1 As New Label
	Public WithEvents Label2 As New Label
	Public WithEvents LabelCBOpen As New Label
	Public WithEvents TextCBOpen As New TextBox
	Public WithEvents Label3 As New Label
	Public WithEvents LabelCBDepth As New Label
	Public WithEvents TextCBDepth As New TextBox
	Public WithEvents Label5 As New Label
	Public WithEvents Label4 As New Label
	Public WithEvents LabelCBApp As New Label
	Public WithEvents TextCBApp As New TextBox
	Public WithEvents Label6 As New Label
	Public WithEvents LabelCBDep As New Label
	Public WithEvents TextCBDep As New TextBox
	Public WithEvents Label8 As New Label
	Public WithEvents cmdOK As New Button
	Public WithEvents BacktoMain As New Button

	' Places a control directly on the form (FrmHele1 finds them by name in Me.Controls).
	Private Sub Place(ByVal c As Control, ByVal name As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
		c.Name = name
		c.Text = text
		c.Location = New Point(x, y)
		c.Size = New Size(w, h)
		c.TabIndex = Me.Controls.Count
		If name Like "Label[13568]" Then c.ForeColor = Color.Blue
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
		Place(LabelCBQ, "LabelCBQ", "Streetflow (cfs) for Basin Analysis", 16, 48, 300, 16)
		Place(TextCBQ, "TextCBQ", "", 330, 46, 73, 20)
		Place(Label1, "Label1", ":ALLOWABLE VALUES ARE [0.01] TO [500]", 16, 64, 300, 16)
		Place(Label2, "Label2", "Basin in a Sump:", 16, 92, 300, 16)
		Place(LabelCBOpen, "LabelCBOpen", "Opening Height (feet) of the Basin", 16, 112, 300, 16)
		Place(TextCBOpen, "TextCBOpen", "", 330, 110, 73, 20)
		Place(Label3, "Label3", ":ALLOWABLE VALUES ARE [.1] TO [1.]", 16, 128, 300, 16)
		Place(LabelCBDepth, "LabelCBDepth", "Depth of Water (feet) at the Basin", 16, 152, 300, 16)
		Place(TextCBDepth, "TextCBDepth", "", 330, 150, 73, 20)
		Place(Label5, "Label5", ":ALLOWABLE VALUES ARE [.1] TO [5.]", 16, 168, 300, 16)
		Place(Label4, "Label4", "Basin on Grade (Flowby):", 16, 196, 300, 16)
		Place(LabelCBApp, "LabelCBApp", "Depth of Flow in Approach Gutter (feet)", 16, 216, 300, 16)
		Place(TextCBApp, "TextCBApp", "", 330, 214, 73, 20)
		Place(Label6, "Label6", ":ALLOWABLE VALUES ARE [.06] TO [1.]", 16, 232, 300, 16)
		Place(LabelCBDep, "LabelCBDep", "Basin Local Depression (feet)", 16, 256, 300, 16)
		Place(TextCBDep, "TextCBDep", "", 330, 254, 73, 20)
		Place(Label8, "Label8", ":ALLOWABLE VALUES ARE [0] TO [.33]", 16, 272, 300, 16)
		Place(cmdOK, "cmdOK", "OK", 330, 304, 100, 28)
		Place(BacktoMain, "BacktoMain", "Cancel", 16, 304, 100, 28)
		BacktoMain.CausesValidation = False
		Label2.Font = New Font("Arial", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		Label4.Font = Label2.Font
		cmdOK.Font = Label2.Font
		BacktoMain.Font = Label2.Font
		Me.ClientSize = New Size(460, 378)
		Me.ControlBox = False
		Me.FormBorderStyle = FormBorderStyle.FixedSingle
		Me.StartPosition = FormStartPosition.CenterScreen
		Me.Name = "FrmCBFlow"
		Me.Text = "Catch Basin Analysis"
		Me.ResumeLayout(False)
	End Sub
End Class
