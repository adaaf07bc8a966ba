<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSavenPrint
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents cmmPrint As System.Windows.Forms.Button
    Public CommonDialog1 As System.Windows.Forms.SaveFileDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmmPrint = New System.Windows.Forms.Button
        Me.CommonDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.btnWQMP = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(96, 150)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(113, 35)
        Me.Command3.TabIndex = 3
        Me.Command3.Text = "Main Menu"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(96, 24)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(113, 49)
        Me.Command2.TabIndex = 0
        Me.Command2.Text = "Save Last Input Data"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(96, 208)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(113, 33)
        Me.Command1.TabIndex = 2
        Me.Command1.Text = "Exit"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'cmmPrint
        '
        Me.cmmPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmmPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmPrint.Location = New System.Drawing.Point(96, 79)
        Me.cmmPrint.Name = "cmmPrint"
        Me.cmmPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmPrint.Size = New System.Drawing.Size(113, 50)
        Me.cmmPrint.TabIndex = 1
        Me.cmmPrint.Text = "Save/Print Results"
        Me.cmmPrint.UseVisualStyleBackColor = False
        '
        'btnWQMP
        '
        Me.btnWQMP.BackColor = System.Drawing.SystemColors.Control
        Me.btnWQMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnWQMP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWQMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnWQMP.Location = New System.Drawing.Point(226, 79)
        Me.btnWQMP.Name = "btnWQMP"
        Me.btnWQMP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnWQMP.Size = New System.Drawing.Size(75, 50)
        Me.btnWQMP.TabIndex = 4
        Me.btnWQMP.Text = "WQMP"
        Me.btnWQMP.UseVisualStyleBackColor = False
        '
        'FrmSavenPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(311, 265)
        Me.Controls.Add(Me.btnWQMP)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.cmmPrint)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(345, 317)
        Me.Name = "FrmSavenPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Save/Print/Exit"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnWQMP As System.Windows.Forms.Button
#End Region
End Class
