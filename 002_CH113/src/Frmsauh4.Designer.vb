<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frmsauh4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmmsauh4Pre As System.Windows.Forms.Button
    Public WithEvents txtsauhQpeak As System.Windows.Forms.TextBox
    Public WithEvents CmmsauhCalc As System.Windows.Forms.Button
    Public WithEvents BacktoMainSauh As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblsauhQpeak As System.Windows.Forms.Label
    Public WithEvents LableDemo As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmsauh4))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmmsauh4Pre = New System.Windows.Forms.Button
        Me.txtsauhQpeak = New System.Windows.Forms.TextBox
        Me.CmmsauhCalc = New System.Windows.Forms.Button
        Me.BacktoMainSauh = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblsauhQpeak = New System.Windows.Forms.Label
        Me.LableDemo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmmsauh4Pre
        '
        Me.cmmsauh4Pre.BackColor = System.Drawing.SystemColors.Control
        Me.cmmsauh4Pre.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmmsauh4Pre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmmsauh4Pre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmmsauh4Pre.Location = New System.Drawing.Point(256, 192)
        Me.cmmsauh4Pre.Name = "cmmsauh4Pre"
        Me.cmmsauh4Pre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmmsauh4Pre.Size = New System.Drawing.Size(105, 33)
        Me.cmmsauh4Pre.TabIndex = 4
        Me.cmmsauh4Pre.Text = "Previous Page"
        Me.cmmsauh4Pre.UseVisualStyleBackColor = False
        '
        'txtsauhQpeak
        '
        Me.txtsauhQpeak.AcceptsReturn = True
        Me.txtsauhQpeak.BackColor = System.Drawing.SystemColors.Window
        Me.txtsauhQpeak.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtsauhQpeak.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsauhQpeak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtsauhQpeak.Location = New System.Drawing.Point(328, 80)
        Me.txtsauhQpeak.MaxLength = 0
        Me.txtsauhQpeak.Name = "txtsauhQpeak"
        Me.txtsauhQpeak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsauhQpeak.Size = New System.Drawing.Size(81, 25)
        Me.txtsauhQpeak.TabIndex = 0
        Me.txtsauhQpeak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmmsauhCalc
        '
        Me.CmmsauhCalc.BackColor = System.Drawing.SystemColors.Control
        Me.CmmsauhCalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmmsauhCalc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmmsauhCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmmsauhCalc.Location = New System.Drawing.Point(80, 144)
        Me.CmmsauhCalc.Name = "CmmsauhCalc"
        Me.CmmsauhCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmmsauhCalc.Size = New System.Drawing.Size(105, 33)
        Me.CmmsauhCalc.TabIndex = 1
        Me.CmmsauhCalc.Text = "Calculate"
        Me.CmmsauhCalc.UseVisualStyleBackColor = False
        '
        'BacktoMainSauh
        '
        Me.BacktoMainSauh.BackColor = System.Drawing.SystemColors.Control
        Me.BacktoMainSauh.CausesValidation = False
        Me.BacktoMainSauh.Cursor = System.Windows.Forms.Cursors.Default
        Me.BacktoMainSauh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BacktoMainSauh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BacktoMainSauh.Location = New System.Drawing.Point(80, 192)
        Me.BacktoMainSauh.Name = "BacktoMainSauh"
        Me.BacktoMainSauh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BacktoMainSauh.Size = New System.Drawing.Size(105, 33)
        Me.BacktoMainSauh.TabIndex = 3
        Me.BacktoMainSauh.Text = "Back to Main"
        Me.BacktoMainSauh.UseVisualStyleBackColor = False
        '
        'End_Renamed
        '
        Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.End_Renamed.CausesValidation = False
        Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.End_Renamed.Location = New System.Drawing.Point(256, 144)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 2
        Me.End_Renamed.Text = "Exit Program"
        Me.End_Renamed.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(24, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(298, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = ":ALLOWABLE VALUES ARE [0.01] TO [9999.9]"
        '
        'lblsauhQpeak
        '
        Me.lblsauhQpeak.BackColor = System.Drawing.SystemColors.Control
        Me.lblsauhQpeak.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsauhQpeak.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsauhQpeak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsauhQpeak.Location = New System.Drawing.Point(24, 80)
        Me.lblsauhQpeak.Name = "lblsauhQpeak"
        Me.lblsauhQpeak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsauhQpeak.Size = New System.Drawing.Size(225, 17)
        Me.lblsauhQpeak.TabIndex = 6
        Me.lblsauhQpeak.Text = "Rational Method Peak Flow Rate (cfs)"
        '
        'LableDemo
        '
        Me.LableDemo.BackColor = System.Drawing.SystemColors.Control
        Me.LableDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LableDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LableDemo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LableDemo.ForeColor = System.Drawing.Color.Red
        Me.LableDemo.Location = New System.Drawing.Point(232, 8)
        Me.LableDemo.Name = "LableDemo"
        Me.LableDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LableDemo.Size = New System.Drawing.Size(113, 33)
        Me.LableDemo.TabIndex = 5
        Me.LableDemo.Text = "DEMO"
        Me.LableDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LableDemo.Visible = False
        '
        'Frmsauh4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(453, 256)
        Me.Controls.Add(Me.cmmsauh4Pre)
        Me.Controls.Add(Me.txtsauhQpeak)
        Me.Controls.Add(Me.CmmsauhCalc)
        Me.Controls.Add(Me.BacktoMainSauh)
        Me.Controls.Add(Me.End_Renamed)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblsauhQpeak)
        Me.Controls.Add(Me.LableDemo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Frmsauh4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Small Area Unit Hydrograph Analysis"
        Me.ResumeLayout(False)

    End Sub
End Class
