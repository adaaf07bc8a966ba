<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmbend
    Inherits System.Windows.Forms.Form
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtq As System.Windows.Forms.TextBox
    Public WithEvents LabelCBOpen As System.Windows.Forms.Label
    Public WithEvents txtd2 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtdelta As System.Windows.Forms.TextBox
    Public WithEvents LabelCBDepth As System.Windows.Forms.Label
    Public WithEvents txtxl As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtxn As System.Windows.Forms.TextBox
    Public WithEvents continue_Renamed As System.Windows.Forms.Button
    Public WithEvents BacktoMain As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelUserInput = New System.Windows.Forms.Label
        Me.LableDemo = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtq = New System.Windows.Forms.TextBox
        Me.LabelCBOpen = New System.Windows.Forms.Label
        Me.txtd2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtdelta = New System.Windows.Forms.TextBox
        Me.LabelCBDepth = New System.Windows.Forms.Label
        Me.txtxl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtxn = New System.Windows.Forms.TextBox
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.BacktoMain = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.Size = New System.Drawing.Size(300, 17)
        Me.LabelUserInput.Text = "--- Data Entry for Pipe-Bend Losses ---"
        Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Location = New System.Drawing.Point(330, 12)
        Me.LableDemo.Name = "LableDemo"
        Me.LableDemo.Size = New System.Drawing.Size(90, 24)
        Me.LableDemo.Text = "DEMO"
        Me.LableDemo.ForeColor = System.Drawing.Color.Red
        Me.LableDemo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Visible = False
        Me.Label5.Location = New System.Drawing.Point(16, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(230, 17)
        Me.Label5.Text = "Pipe Flow Rate (cfs)"
        Me.txtq.Location = New System.Drawing.Point(260, 52)
        Me.txtq.Name = "txtq"
        Me.txtq.Size = New System.Drawing.Size(73, 20)
        Me.txtq.TabIndex = 0
        Me.txtq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelCBOpen.Location = New System.Drawing.Point(16, 91)
        Me.LabelCBOpen.Name = "LabelCBOpen"
        Me.LabelCBOpen.Size = New System.Drawing.Size(230, 17)
        Me.LabelCBOpen.Text = "Pipe Diameter (inches)"
        Me.txtd2.Location = New System.Drawing.Point(260, 88)
        Me.txtd2.Name = "txtd2"
        Me.txtd2.Size = New System.Drawing.Size(73, 20)
        Me.txtd2.TabIndex = 1
        Me.txtd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label2.Location = New System.Drawing.Point(16, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 17)
        Me.Label2.Text = "Total Angle of Bend (degree)"
        Me.txtdelta.Location = New System.Drawing.Point(260, 124)
        Me.txtdelta.Name = "txtdelta"
        Me.txtdelta.Size = New System.Drawing.Size(73, 20)
        Me.txtdelta.TabIndex = 2
        Me.txtdelta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelCBDepth.Location = New System.Drawing.Point(16, 163)
        Me.LabelCBDepth.Name = "LabelCBDepth"
        Me.LabelCBDepth.Size = New System.Drawing.Size(230, 17)
        Me.LabelCBDepth.Text = "Length of Bend (feet)"
        Me.txtxl.Location = New System.Drawing.Point(260, 160)
        Me.txtxl.Name = "txtxl"
        Me.txtxl.Size = New System.Drawing.Size(73, 20)
        Me.txtxl.TabIndex = 3
        Me.txtxl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label1.Location = New System.Drawing.Point(16, 199)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 17)
        Me.Label1.Text = "Pipe Friction Factor"
        Me.txtxn.Location = New System.Drawing.Point(260, 196)
        Me.txtxn.Name = "txtxn"
        Me.txtxn.Size = New System.Drawing.Size(73, 20)
        Me.txtxn.TabIndex = 4
        Me.txtxn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.continue_Renamed.Location = New System.Drawing.Point(420, 170)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 5
        Me.continue_Renamed.Text = "Process Data"
        Me.BacktoMain.Location = New System.Drawing.Point(420, 209)
        Me.BacktoMain.Name = "BacktoMain"
        Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMain.TabIndex = 6
        Me.BacktoMain.Text = "Cancel"
        Me.BacktoMain.CausesValidation = False
        Me.End_Renamed.Location = New System.Drawing.Point(420, 248)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 7
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(560, 300)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.LableDemo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtq)
        Me.Controls.Add(Me.LabelCBOpen)
        Me.Controls.Add(Me.txtd2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtdelta)
        Me.Controls.Add(Me.LabelCBDepth)
        Me.Controls.Add(Me.txtxl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtxn)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.BacktoMain)
        Me.Controls.Add(Me.End_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frmbend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pipe-Bend Losses"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
