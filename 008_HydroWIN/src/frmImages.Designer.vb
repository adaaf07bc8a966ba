Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmImages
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
	Public WithEvents imgC1 As System.Windows.Forms.PictureBox
	Public WithEvents imgD1 As System.Windows.Forms.PictureBox
	Public WithEvents imgE1 As System.Windows.Forms.PictureBox
	Public WithEvents imgF1 As System.Windows.Forms.PictureBox
	Public WithEvents imgG1 As System.Windows.Forms.PictureBox
	Public WithEvents imgH1 As System.Windows.Forms.PictureBox
	Public WithEvents imgI1 As System.Windows.Forms.PictureBox
	Public WithEvents imgB1 As System.Windows.Forms.PictureBox
    Public WithEvents lblTEXT As System.Windows.Forms.Label
    Public WithEvents lblBlank As System.Windows.Forms.Label
Public WithEvents imgA1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImages))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.imgC1 = New System.Windows.Forms.PictureBox
        Me.imgD1 = New System.Windows.Forms.PictureBox
        Me.imgE1 = New System.Windows.Forms.PictureBox
        Me.imgF1 = New System.Windows.Forms.PictureBox
        Me.imgG1 = New System.Windows.Forms.PictureBox
        Me.imgH1 = New System.Windows.Forms.PictureBox
        Me.imgI1 = New System.Windows.Forms.PictureBox
        Me.imgB1 = New System.Windows.Forms.PictureBox
        Me.lblTEXT = New System.Windows.Forms.Label
        Me.lblBlank = New System.Windows.Forms.Label
        Me.imgA1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "GIS: Geographic Information Systems"
		Me.ClientSize = New System.Drawing.Size(450, 406)
		Me.Location = New System.Drawing.Point(104, 51)
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "frmImages"
        Me.imgC1.Size = New System.Drawing.Size(450, 354)
		Me.imgC1.Location = New System.Drawing.Point(0, 0)
		Me.imgC1.Image = CType(resources.GetObject("imgC1.Image"), System.Drawing.Image)
		Me.imgC1.Visible = False
		Me.imgC1.Enabled = True
		Me.imgC1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgC1.Name = "imgC1"
        Me.imgD1.Size = New System.Drawing.Size(450, 354)
		Me.imgD1.Location = New System.Drawing.Point(0, 0)
		Me.imgD1.Image = CType(resources.GetObject("imgD1.Image"), System.Drawing.Image)
		Me.imgD1.Visible = False
		Me.imgD1.Enabled = True
		Me.imgD1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgD1.Name = "imgD1"
        Me.imgE1.Size = New System.Drawing.Size(450, 354)
		Me.imgE1.Location = New System.Drawing.Point(0, 0)
		Me.imgE1.Image = CType(resources.GetObject("imgE1.Image"), System.Drawing.Image)
		Me.imgE1.Visible = False
		Me.imgE1.Enabled = True
		Me.imgE1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgE1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgE1.Name = "imgE1"
        Me.imgF1.Size = New System.Drawing.Size(450, 354)
		Me.imgF1.Location = New System.Drawing.Point(0, 0)
		Me.imgF1.Image = CType(resources.GetObject("imgF1.Image"), System.Drawing.Image)
		Me.imgF1.Visible = False
		Me.imgF1.Enabled = True
		Me.imgF1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgF1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgF1.Name = "imgF1"
        Me.imgG1.Size = New System.Drawing.Size(450, 354)
		Me.imgG1.Location = New System.Drawing.Point(0, 0)
		Me.imgG1.Image = CType(resources.GetObject("imgG1.Image"), System.Drawing.Image)
		Me.imgG1.Visible = False
		Me.imgG1.Enabled = True
		Me.imgG1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgG1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgG1.Name = "imgG1"
        Me.imgH1.Size = New System.Drawing.Size(450, 354)
		Me.imgH1.Location = New System.Drawing.Point(0, 0)
		Me.imgH1.Image = CType(resources.GetObject("imgH1.Image"), System.Drawing.Image)
		Me.imgH1.Visible = False
		Me.imgH1.Enabled = True
		Me.imgH1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgH1.Name = "imgH1"
        Me.imgI1.Size = New System.Drawing.Size(450, 354)
		Me.imgI1.Location = New System.Drawing.Point(0, 0)
		Me.imgI1.Image = CType(resources.GetObject("imgI1.Image"), System.Drawing.Image)
		Me.imgI1.Visible = False
		Me.imgI1.Enabled = True
		Me.imgI1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgI1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgI1.Name = "imgI1"
        Me.imgB1.Size = New System.Drawing.Size(450, 354)
		Me.imgB1.Location = New System.Drawing.Point(0, 0)
		Me.imgB1.Image = CType(resources.GetObject("imgB1.Image"), System.Drawing.Image)
		Me.imgB1.Visible = False
		Me.imgB1.Enabled = True
		Me.imgB1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgB1.Name = "imgB1"
        Me.lblTEXT.BackColor = System.Drawing.SystemColors.Window
        Me.lblTEXT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTEXT.Size = New System.Drawing.Size(437, 45)
        Me.lblTEXT.Location = New System.Drawing.Point(4, 356)
        Me.lblTEXT.TabIndex = 1
        Me.lblTEXT.Visible = False
        Me.lblTEXT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTEXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTEXT.Enabled = True
        Me.lblTEXT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTEXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTEXT.UseMnemonic = True
        Me.lblTEXT.AutoSize = False
        Me.lblTEXT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTEXT.Name = "lblTEXT"
        Me.lblBlank.BackColor = System.Drawing.SystemColors.Window
        Me.lblBlank.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBlank.Size = New System.Drawing.Size(449, 53)
        Me.lblBlank.Location = New System.Drawing.Point(0, 352)
        Me.lblBlank.TabIndex = 0
        Me.lblBlank.Visible = False
        Me.lblBlank.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlank.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBlank.Enabled = True
        Me.lblBlank.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBlank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBlank.UseMnemonic = True
        Me.lblBlank.AutoSize = False
        Me.lblBlank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlank.Name = "lblBlank"
        Me.imgA1.Size = New System.Drawing.Size(450, 354)
		Me.imgA1.Location = New System.Drawing.Point(0, 0)
		Me.imgA1.Image = CType(resources.GetObject("imgA1.Image"), System.Drawing.Image)
		Me.imgA1.Visible = False
		Me.imgA1.Enabled = True
		Me.imgA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.imgA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.imgA1.Name = "imgA1"
        Me.Controls.Add(imgC1)
        Me.Controls.Add(imgD1)
        Me.Controls.Add(imgE1)
        Me.Controls.Add(imgF1)
        Me.Controls.Add(imgG1)
        Me.Controls.Add(imgH1)
        Me.Controls.Add(imgI1)
        Me.Controls.Add(imgB1)
        Me.Controls.Add(lblTEXT)
        Me.Controls.Add(lblBlank)
        Me.Controls.Add(imgA1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
