<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmgvf
    Inherits System.Windows.Forms.Form
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtdycc As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtuycc As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents continue_Renamed As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelUserInput = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtdycc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtuycc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.Size = New System.Drawing.Size(300, 17)
        Me.LabelUserInput.Text = "--- Gradually Varied Flow Analysis ---"
        Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(16, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 17)
        Me.Label1.Text = "Downstream Control Depth (feet or m)"
        Me.txtdycc.Location = New System.Drawing.Point(260, 52)
        Me.txtdycc.Name = "txtdycc"
        Me.txtdycc.Size = New System.Drawing.Size(73, 20)
        Me.txtdycc.TabIndex = 0
        Me.txtdycc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label2.Location = New System.Drawing.Point(16, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 17)
        Me.Label2.Text = "Upstream Control Depth (feet or m)"
        Me.txtuycc.Location = New System.Drawing.Point(260, 88)
        Me.txtuycc.Name = "txtuycc"
        Me.txtuycc.Size = New System.Drawing.Size(73, 20)
        Me.txtuycc.TabIndex = 1
        Me.txtuycc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(340, 17)
        Me.Label3.Text = ":ALLOWABLE VALUES ARE [0] TO [20], 0 = NORMAL DEPTH"
        Me.continue_Renamed.Location = New System.Drawing.Point(420, 109)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 2
        Me.continue_Renamed.Text = "Process Data"
        Me.End_Renamed.Location = New System.Drawing.Point(420, 148)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 3
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(560, 200)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtdycc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtuycc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.End_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frmgvf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gradually Varied Flow Analysis"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
