<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmreduct
    Inherits System.Windows.Forms.Form
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtq As System.Windows.Forms.TextBox
    Public WithEvents LabelCBOpen As System.Windows.Forms.Label
    Public WithEvents txtd2 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtd1 As System.Windows.Forms.TextBox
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtd1 = New System.Windows.Forms.TextBox
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.BacktoMain = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.Size = New System.Drawing.Size(300, 17)
        Me.LabelUserInput.Text = "--- Data Entry for Sudden Pipe Reduction ---"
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
        Me.LabelCBOpen.Text = "Downstream Pipe Diameter (inches)"
        Me.txtd2.Location = New System.Drawing.Point(260, 88)
        Me.txtd2.Name = "txtd2"
        Me.txtd2.Size = New System.Drawing.Size(73, 20)
        Me.txtd2.TabIndex = 1
        Me.txtd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.Location = New System.Drawing.Point(16, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(230, 17)
        Me.Label3.Text = "Upstream Pipe Diameter (inches)"
        Me.txtd1.Location = New System.Drawing.Point(260, 124)
        Me.txtd1.Name = "txtd1"
        Me.txtd1.Size = New System.Drawing.Size(73, 20)
        Me.txtd1.TabIndex = 2
        Me.txtd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.continue_Renamed.Location = New System.Drawing.Point(420, 170)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 3
        Me.continue_Renamed.Text = "Process Data"
        Me.BacktoMain.Location = New System.Drawing.Point(420, 209)
        Me.BacktoMain.Name = "BacktoMain"
        Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMain.TabIndex = 4
        Me.BacktoMain.Text = "Cancel"
        Me.BacktoMain.CausesValidation = False
        Me.End_Renamed.Location = New System.Drawing.Point(420, 248)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 5
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(560, 300)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.LableDemo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtq)
        Me.Controls.Add(Me.LabelCBOpen)
        Me.Controls.Add(Me.txtd2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtd1)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.BacktoMain)
        Me.Controls.Add(Me.End_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frmreduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sudden Pipe Reduction"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
