<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCont
    Inherits System.Windows.Forms.Form
    Public WithEvents LabelUserInput As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    Public WithEvents optws As System.Windows.Forms.RadioButton
    Public WithEvents optdc As System.Windows.Forms.RadioButton
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtzn2 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtelev As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblq As System.Windows.Forms.Label
    Public WithEvents txtq As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lbldiam As System.Windows.Forms.Label
    Public WithEvents txtdiam As System.Windows.Forms.TextBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txthgl As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents continue_Renamed As System.Windows.Forms.Button
    Public WithEvents BacktoMain As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelUserInput = New System.Windows.Forms.Label
        Me.LableDemo = New System.Windows.Forms.Label
        Me.optws = New System.Windows.Forms.RadioButton
        Me.optdc = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtzn2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtelev = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblq = New System.Windows.Forms.Label
        Me.txtq = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbldiam = New System.Windows.Forms.Label
        Me.txtdiam = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txthgl = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.continue_Renamed = New System.Windows.Forms.Button
        Me.BacktoMain = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LabelUserInput.Location = New System.Drawing.Point(16, 16)
        Me.LabelUserInput.Name = "LabelUserInput"
        Me.LabelUserInput.Size = New System.Drawing.Size(330, 17)
        Me.LabelUserInput.Text = "--- Model Control Section (Downstream Control) ---"
        Me.LabelUserInput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Location = New System.Drawing.Point(360, 12)
        Me.LableDemo.Name = "LableDemo"
        Me.LableDemo.Size = New System.Drawing.Size(90, 24)
        Me.LableDemo.Text = "DEMO"
        Me.LableDemo.ForeColor = System.Drawing.Color.Red
        Me.LableDemo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LableDemo.Visible = False
        Me.optws.Location = New System.Drawing.Point(16, 48)
        Me.optws.Name = "optws"
        Me.optws.Size = New System.Drawing.Size(260, 20)
        Me.optws.TabIndex = 0
        Me.optws.Text = "Control Water-Surface Elevation Given"
        Me.optdc.Location = New System.Drawing.Point(290, 48)
        Me.optdc.Name = "optdc"
        Me.optdc.Size = New System.Drawing.Size(270, 20)
        Me.optdc.TabIndex = 1
        Me.optdc.Text = "Critical Depth at the Control (computed)"
        Me.Label2.Location = New System.Drawing.Point(16, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 17)
        Me.Label2.Text = "Control Node Number"
        Me.txtzn2.Location = New System.Drawing.Point(210, 84)
        Me.txtzn2.Name = "txtzn2"
        Me.txtzn2.Size = New System.Drawing.Size(73, 20)
        Me.txtzn2.TabIndex = 2
        Me.txtzn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.Location = New System.Drawing.Point(290, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 17)
        Me.Label3.Text = ":ALLOWABLE VALUES ARE [0] TO [9999.99]"
        Me.Label4.Location = New System.Drawing.Point(16, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 17)
        Me.Label4.Text = "Control Flowline Elevation"
        Me.txtelev.Location = New System.Drawing.Point(210, 120)
        Me.txtelev.Name = "txtelev"
        Me.txtelev.Size = New System.Drawing.Size(73, 20)
        Me.txtelev.TabIndex = 3
        Me.txtelev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label6.Location = New System.Drawing.Point(290, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(300, 17)
        Me.Label6.Text = ":ALLOWABLE VALUES ARE [-9999.99] TO [9999.99]"
        Me.lblq.Location = New System.Drawing.Point(16, 159)
        Me.lblq.Name = "lblq"
        Me.lblq.Size = New System.Drawing.Size(190, 17)
        Me.lblq.Text = "Flow Rate (cfs)"
        Me.txtq.Location = New System.Drawing.Point(210, 156)
        Me.txtq.Name = "txtq"
        Me.txtq.Size = New System.Drawing.Size(73, 20)
        Me.txtq.TabIndex = 4
        Me.txtq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label1.Location = New System.Drawing.Point(290, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 17)
        Me.Label1.Text = ":ALLOWABLE VALUES ARE [0] TO [100000]"
        Me.lbldiam.Location = New System.Drawing.Point(16, 195)
        Me.lbldiam.Name = "lbldiam"
        Me.lbldiam.Size = New System.Drawing.Size(190, 17)
        Me.lbldiam.Text = "Pipe Diameter (inches)"
        Me.txtdiam.Location = New System.Drawing.Point(210, 192)
        Me.txtdiam.Name = "txtdiam"
        Me.txtdiam.Size = New System.Drawing.Size(73, 20)
        Me.txtdiam.TabIndex = 5
        Me.txtdiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label18.Location = New System.Drawing.Point(290, 195)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(300, 17)
        Me.Label18.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
        Me.Label7.Location = New System.Drawing.Point(16, 231)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 17)
        Me.Label7.Text = "Control Water-Surface Elevation"
        Me.txthgl.Location = New System.Drawing.Point(210, 228)
        Me.txthgl.Name = "txthgl"
        Me.txthgl.Size = New System.Drawing.Size(73, 20)
        Me.txthgl.TabIndex = 6
        Me.txthgl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label8.Location = New System.Drawing.Point(290, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(300, 17)
        Me.Label8.Text = ":ALLOWABLE VALUES ARE [-9999.99] TO [9999.99]"
        Me.continue_Renamed.Location = New System.Drawing.Point(480, 300)
        Me.continue_Renamed.Name = "continue_Renamed"
        Me.continue_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.continue_Renamed.TabIndex = 7
        Me.continue_Renamed.Text = "Process Data"
        Me.BacktoMain.Location = New System.Drawing.Point(480, 339)
        Me.BacktoMain.Name = "BacktoMain"
        Me.BacktoMain.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMain.TabIndex = 8
        Me.BacktoMain.Text = "Cancel"
        Me.BacktoMain.CausesValidation = False
        Me.End_Renamed.Location = New System.Drawing.Point(480, 378)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 9
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(610, 425)
        Me.Controls.Add(Me.LabelUserInput)
        Me.Controls.Add(Me.LableDemo)
        Me.Controls.Add(Me.optws)
        Me.Controls.Add(Me.optdc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtzn2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtelev)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblq)
        Me.Controls.Add(Me.txtq)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbldiam)
        Me.Controls.Add(Me.txtdiam)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txthgl)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.continue_Renamed)
        Me.Controls.Add(Me.BacktoMain)
        Me.Controls.Add(Me.End_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmCont"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Model Control Section"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
