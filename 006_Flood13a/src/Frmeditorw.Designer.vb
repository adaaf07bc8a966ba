<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmeditorw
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
    Public WithEvents Commandc As System.Windows.Forms.Button
    Public WithEvents Commandb As System.Windows.Forms.Button
    Public WithEvents Commande As System.Windows.Forms.Button
    Public WithEvents End_Renamed As System.Windows.Forms.Button
    Public WithEvents Optd As System.Windows.Forms.RadioButton
    Public WithEvents Optc As System.Windows.Forms.RadioButton
    Public WithEvents Optb As System.Windows.Forms.RadioButton
    Public WithEvents Opta As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Commandc = New System.Windows.Forms.Button
        Me.Commandb = New System.Windows.Forms.Button
        Me.Commande = New System.Windows.Forms.Button
        Me.End_Renamed = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Optd = New System.Windows.Forms.RadioButton
        Me.Optc = New System.Windows.Forms.RadioButton
        Me.Optb = New System.Windows.Forms.RadioButton
        Me.Opta = New System.Windows.Forms.RadioButton
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Commandc
        '
        Me.Commandc.BackColor = System.Drawing.SystemColors.Control
        Me.Commandc.Cursor = System.Windows.Forms.Cursors.Default
        Me.Commandc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commandc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Commandc.Location = New System.Drawing.Point(180, 272)
        Me.Commandc.Name = "Commandc"
        Me.Commandc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Commandc.Size = New System.Drawing.Size(105, 33)
        Me.Commandc.TabIndex = 5
        Me.Commandc.Text = "OK"
        Me.Commandc.UseVisualStyleBackColor = False
        '
        'Commandb
        '
        Me.Commandb.BackColor = System.Drawing.SystemColors.Control
        Me.Commandb.Cursor = System.Windows.Forms.Cursors.Default
        Me.Commandb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commandb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Commandb.Location = New System.Drawing.Point(291, 272)
        Me.Commandb.Name = "Commandb"
        Me.Commandb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Commandb.Size = New System.Drawing.Size(105, 33)
        Me.Commandb.TabIndex = 7
        Me.Commandb.Text = "Cancel"
        Me.Commandb.UseVisualStyleBackColor = False
        '
        'Commande
        '
        Me.Commande.BackColor = System.Drawing.SystemColors.Control
        Me.Commande.Cursor = System.Windows.Forms.Cursors.Default
        Me.Commande.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Commande.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Commande.Location = New System.Drawing.Point(91, 190)
        Me.Commande.Name = "Commande"
        Me.Commande.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Commande.Size = New System.Drawing.Size(105, 33)
        Me.Commande.TabIndex = 6
        Me.Commande.Text = "Save"
        Me.Commande.UseVisualStyleBackColor = False
        '
        'End_Renamed
        '
        Me.End_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.End_Renamed.CausesValidation = False
        Me.End_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.End_Renamed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.End_Renamed.Location = New System.Drawing.Point(402, 272)
        Me.End_Renamed.Name = "End_Renamed"
        Me.End_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.End_Renamed.Size = New System.Drawing.Size(105, 33)
        Me.End_Renamed.TabIndex = 8
        Me.End_Renamed.Text = "Exit"
        Me.End_Renamed.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Optd)
        Me.Frame1.Controls.Add(Me.Optc)
        Me.Frame1.Controls.Add(Me.Optb)
        Me.Frame1.Controls.Add(Me.Opta)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(296, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(211, 129)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Functions:"
        '
        'Optd
        '
        Me.Optd.BackColor = System.Drawing.SystemColors.Control
        Me.Optd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optd.Location = New System.Drawing.Point(8, 104)
        Me.Optd.Name = "Optd"
        Me.Optd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optd.Size = New System.Drawing.Size(161, 17)
        Me.Optd.TabIndex = 4
        Me.Optd.TabStop = True
        Me.Optd.Text = "DELETE Selected Process"
        Me.Optd.UseVisualStyleBackColor = False
        '
        'Optc
        '
        Me.Optc.BackColor = System.Drawing.SystemColors.Control
        Me.Optc.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optc.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optc.Location = New System.Drawing.Point(8, 78)
        Me.Optc.Name = "Optc"
        Me.Optc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optc.Size = New System.Drawing.Size(161, 20)
        Me.Optc.TabIndex = 3
        Me.Optc.TabStop = True
        Me.Optc.Text = "CHANGE Selected Process"
        Me.Optc.UseVisualStyleBackColor = False
        '
        'Optb
        '
        Me.Optb.BackColor = System.Drawing.SystemColors.Control
        Me.Optb.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optb.Location = New System.Drawing.Point(8, 51)
        Me.Optb.Name = "Optb"
        Me.Optb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optb.Size = New System.Drawing.Size(185, 21)
        Me.Optb.TabIndex = 2
        Me.Optb.TabStop = True
        Me.Optb.Text = "Insert BELOW Selected Process"
        Me.Optb.UseVisualStyleBackColor = False
        '
        'Opta
        '
        Me.Opta.BackColor = System.Drawing.SystemColors.Control
        Me.Opta.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opta.Location = New System.Drawing.Point(8, 19)
        Me.Opta.Name = "Opta"
        Me.Opta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opta.Size = New System.Drawing.Size(185, 34)
        Me.Opta.TabIndex = 1
        Me.Opta.TabStop = True
        Me.Opta.Text = "Insert ABOVE Selected Process"
        Me.Opta.UseVisualStyleBackColor = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 14
        Me.List1.Location = New System.Drawing.Point(24, 40)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(241, 144)
        Me.List1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(99, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(60, 29)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Process Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(51, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(60, 29)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Down Node"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(21, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(42, 29)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Up Node"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmeditorw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(519, 322)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Commandc)
        Me.Controls.Add(Me.Commandb)
        Me.Controls.Add(Me.Commande)
        Me.Controls.Add(Me.End_Renamed)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(270, 225)
        Me.Name = "frmeditorw"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Editor Window"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
