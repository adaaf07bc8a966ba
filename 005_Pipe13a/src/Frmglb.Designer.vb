<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmglb
    Inherits System.Windows.Forms.Form
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtxn As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents continue_Renamed As System.Windows.Forms.Button
    Public WithEvents BacktoMain As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelUserInput = New System.Windows.Forms.Label
        Me.LableDemo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtxn = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.BacktoMain = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.Size = New System.Drawing.Size(300, 17)
        Me.LabelUserInput.Text = "--- Global Editing Function ---"
        Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Location = New System.Drawing.Point(330, 12)
        Me.LableDemo.Name = "LableDemo"
        Me.LableDemo.Size = New System.Drawing.Size(90, 24)
        Me.LableDemo.Text = "DEMO"
        Me.LableDemo.ForeColor = System.Drawing.Color.Red
        Me.LableDemo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Visible = False
        Me.Label1.Location = New System.Drawing.Point(16, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 17)
        Me.Label1.Text = "Pipe Friction Factor for All Links"
        Me.txtxn.Location = New System.Drawing.Point(260, 52)
        Me.txtxn.Name = "txtxn"
        Me.txtxn.Size = New System.Drawing.Size(73, 20)
        Me.txtxn.TabIndex = 0
        Me.txtxn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 17)
        Me.Label2.Text = ":ALLOWABLE VALUES ARE [0.008] TO [0.5]"
        Me.continue_Renamed.Location = New System.Drawing.Point(420, 70)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 1
        Me.continue_Renamed.Text = "Process Data"
        Me.BacktoMain.Location = New System.Drawing.Point(420, 109)
        Me.BacktoMain.Name = "BacktoMain"
        Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMain.TabIndex = 2
        Me.BacktoMain.Text = "Cancel"
        Me.BacktoMain.CausesValidation = False
        Me.End_Renamed.Location = New System.Drawing.Point(420, 148)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 3
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(560, 200)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.LableDemo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtxn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.BacktoMain)
        Me.Controls.Add(Me.End_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frmglb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Global Editing Function"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
