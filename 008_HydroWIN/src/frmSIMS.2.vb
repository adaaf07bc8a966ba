Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSIMS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Line99 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line96 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line95 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line94 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line93 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line92 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line91 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line89 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line86 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line85 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line84 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line83 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line81 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line79 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line78 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line77 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line76 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line75 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line70 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line69 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line68 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line67 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line64 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line62 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line61 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line60 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line59 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line58 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line57 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line55 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line52 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line51 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line50 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line49 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line48 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line47 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line46 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line44 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line41 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line40 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line39 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line38 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line37 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line36 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line35 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line33 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line30 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line29 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line28 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line27 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line26 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line25 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Line43 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line63 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line31 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line32 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line34 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line42 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line45 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line53 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.cmdExtra2 = New System.Windows.Forms.Button
        Me.cmdExtra1 = New System.Windows.Forms.Button
        Me.cmdVIEWIDS = New System.Windows.Forms.Button
        Me.cmdDBH = New System.Windows.Forms.Button
        Me.cmdDBM = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdEnable = New System.Windows.Forms.Button
        Me.cmdInitialize = New System.Windows.Forms.Button
        Me.cmdButton35 = New System.Windows.Forms.Button
        Me.cmdButton34 = New System.Windows.Forms.Button
        Me.cmdButton33 = New System.Windows.Forms.Button
        Me.cmdButton32 = New System.Windows.Forms.Button
        Me.cmdButton31 = New System.Windows.Forms.Button
        Me.cmdButton52 = New System.Windows.Forms.Button
        Me.cmdButton15 = New System.Windows.Forms.Button
        Me.cmdButton05 = New System.Windows.Forms.Button
        Me.cmdButton43 = New System.Windows.Forms.Button
        Me.cmdButton42 = New System.Windows.Forms.Button
        Me.cmdButton44 = New System.Windows.Forms.Button
        Me.cmdButton04 = New System.Windows.Forms.Button
        Me.cmdButton01 = New System.Windows.Forms.Button
        Me.cmdButton11 = New System.Windows.Forms.Button
        Me.cmdButton12 = New System.Windows.Forms.Button
        Me.cmdButton13 = New System.Windows.Forms.Button
        Me.cmdButton14 = New System.Windows.Forms.Button
        Me.cmdButton21 = New System.Windows.Forms.Button
        Me.cmdButton22 = New System.Windows.Forms.Button
        Me.cmdButton41 = New System.Windows.Forms.Button
        Me.cmdButton51 = New System.Windows.Forms.Button
        Me.cmdButton02 = New System.Windows.Forms.Button
        Me.cmdButton03 = New System.Windows.Forms.Button
        Me.fraHydroLINK = New System.Windows.Forms.GroupBox
        Me.cmdDemo = New System.Windows.Forms.Button
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.cmdCheat = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picStep02 = New System.Windows.Forms.PictureBox
        Me.fraHydroLINK.SuspendLayout()
        CType(Me.picStep02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 13)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape3, Me.Line99, Me.Line96, Me.Line95, Me.Line94, Me.Line93, Me.Line92, Me.Line91, Me.Line89, Me.Line86, Me.Line85, Me.Line84, Me.Line83, Me.Line81, Me.Line79, Me.Line78, Me.Line77, Me.Line76, Me.Line75, Me.Line70, Me.Line69, Me.Line68, Me.Line67, Me.Line64, Me.Line62, Me.Line61, Me.Line60, Me.Line59, Me.Line58, Me.Line57, Me.Line55, Me.Line52, Me.Line51, Me.Line50, Me.Line49, Me.Line48, Me.Line47, Me.Line46, Me.Line44, Me.Line41, Me.Line40, Me.Line39, Me.Line38, Me.Line37, Me.Line36, Me.Line35, Me.Line33, Me.Line30, Me.Line29, Me.Line28, Me.Line27, Me.Line26, Me.Line25, Me.Line24, Me.Line23, Me.Line15, Me.Line2, Me.Line13, Me.Line11, Me.Line10, Me.Line9, Me.Line8, Me.Line7, Me.Line6, Me.Line5, Me.Line4, Me.Line3, Me.Line1, Me.Shape7, Me.Shape6, Me.Line43, Me.Line63, Me.Line12, Me.Line14, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line31, Me.Line32, Me.Line34, Me.Line42, Me.Line45, Me.Line53})
        Me.ShapeContainer1.Size = New System.Drawing.Size(545, 412)
        Me.ShapeContainer1.TabIndex = 31
        Me.ShapeContainer1.TabStop = False
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.SystemColors.Window
        Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape3.FillColor = System.Drawing.Color.Black
        Me.Shape3.Location = New System.Drawing.Point(12, 303)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(521, 29)
        '
        'Line99
        '
        Me.Line99.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line99.Name = "Line99"
        Me.Line99.X1 = 444
        Me.Line99.X2 = 444
        Me.Line99.Y1 = 7
        Me.Line99.Y2 = 35
        '
        'Line96
        '
        Me.Line96.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line96.Name = "Line96"
        Me.Line96.X1 = 364
        Me.Line96.X2 = 444
        Me.Line96.Y1 = 7
        Me.Line96.Y2 = 7
        '
        'Line95
        '
        Me.Line95.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line95.Name = "Line95"
        Me.Line95.X1 = 356
        Me.Line95.X2 = 356
        Me.Line95.Y1 = 51
        Me.Line95.Y2 = 299
        '
        'Line94
        '
        Me.Line94.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line94.Name = "Line94"
        Me.Line94.X1 = 356
        Me.Line94.X2 = 356
        Me.Line94.Y1 = 7
        Me.Line94.Y2 = 35
        '
        'Line93
        '
        Me.Line93.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line93.Name = "Line93"
        Me.Line93.X1 = 276
        Me.Line93.X2 = 276
        Me.Line93.Y1 = 7
        Me.Line93.Y2 = 299
        '
        'Line92
        '
        Me.Line92.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line92.Name = "Line92"
        Me.Line92.X1 = 276
        Me.Line92.X2 = 356
        Me.Line92.Y1 = 299
        Me.Line92.Y2 = 299
        '
        'Line91
        '
        Me.Line91.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line91.Name = "Line91"
        Me.Line91.X1 = 276
        Me.Line91.X2 = 356
        Me.Line91.Y1 = 7
        Me.Line91.Y2 = 7
        '
        'Line89
        '
        Me.Line89.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line89.Name = "Line89"
        Me.Line89.X1 = 268
        Me.Line89.X2 = 268
        Me.Line89.Y1 = 7
        Me.Line89.Y2 = 35
        '
        'Line86
        '
        Me.Line86.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line86.Name = "Line86"
        Me.Line86.X1 = 188
        Me.Line86.X2 = 268
        Me.Line86.Y1 = 7
        Me.Line86.Y2 = 7
        '
        'Line85
        '
        Me.Line85.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line85.Name = "Line85"
        Me.Line85.X1 = 180
        Me.Line85.X2 = 180
        Me.Line85.Y1 = 51
        Me.Line85.Y2 = 299
        '
        'Line84
        '
        Me.Line84.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line84.Name = "Line84"
        Me.Line84.X1 = 180
        Me.Line84.X2 = 180
        Me.Line84.Y1 = 7
        Me.Line84.Y2 = 35
        '
        'Line83
        '
        Me.Line83.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line83.Name = "Line83"
        Me.Line83.X1 = 100
        Me.Line83.X2 = 100
        Me.Line83.Y1 = 7
        Me.Line83.Y2 = 299
        '
        'Line81
        '
        Me.Line81.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line81.Name = "Line81"
        Me.Line81.X1 = 100
        Me.Line81.X2 = 180
        Me.Line81.Y1 = 7
        Me.Line81.Y2 = 7
        '
        'Line79
        '
        Me.Line79.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line79.Name = "Line79"
        Me.Line79.X1 = 92
        Me.Line79.X2 = 92
        Me.Line79.Y1 = 51
        Me.Line79.Y2 = 299
        '
        'Line78
        '
        Me.Line78.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line78.Name = "Line78"
        Me.Line78.X1 = 92
        Me.Line78.X2 = 92
        Me.Line78.Y1 = 7
        Me.Line78.Y2 = 35
        '
        'Line77
        '
        Me.Line77.BorderColor = System.Drawing.Color.Black
        Me.Line77.Name = "Line77"
        Me.Line77.X1 = 12
        Me.Line77.X2 = 12
        Me.Line77.Y1 = 7
        Me.Line77.Y2 = 299
        '
        'Line76
        '
        Me.Line76.BorderColor = System.Drawing.Color.Black
        Me.Line76.Name = "Line76"
        Me.Line76.X1 = 12
        Me.Line76.X2 = 92
        Me.Line76.Y1 = 299
        Me.Line76.Y2 = 299
        '
        'Line75
        '
        Me.Line75.BorderColor = System.Drawing.Color.Black
        Me.Line75.Name = "Line75"
        Me.Line75.X1 = 12
        Me.Line75.X2 = 92
        Me.Line75.Y1 = 7
        Me.Line75.Y2 = 7
        '
        'Line70
        '
        Me.Line70.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line70.Name = "Line70"
        Me.Line70.X1 = 528
        Me.Line70.X2 = 528
        Me.Line70.Y1 = 11
        Me.Line70.Y2 = 127
        '
        'Line69
        '
        Me.Line69.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line69.Name = "Line69"
        Me.Line69.X1 = 456
        Me.Line69.X2 = 456
        Me.Line69.Y1 = 11
        Me.Line69.Y2 = 127
        '
        'Line68
        '
        Me.Line68.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line68.Name = "Line68"
        Me.Line68.X1 = 456
        Me.Line68.X2 = 528
        Me.Line68.Y1 = 127
        Me.Line68.Y2 = 127
        '
        'Line67
        '
        Me.Line67.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line67.Name = "Line67"
        Me.Line67.X1 = 456
        Me.Line67.X2 = 528
        Me.Line67.Y1 = 11
        Me.Line67.Y2 = 11
        '
        'Line64
        '
        Me.Line64.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line64.Name = "Line64"
        Me.Line64.X1 = 280
        Me.Line64.X2 = 352
        Me.Line64.Y1 = 295
        Me.Line64.Y2 = 295
        '
        'Line62
        '
        Me.Line62.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line62.Name = "Line62"
        Me.Line62.X1 = 448
        Me.Line62.X2 = 448
        Me.Line62.Y1 = 51
        Me.Line62.Y2 = 59
        '
        'Line61
        '
        Me.Line61.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line61.Name = "Line61"
        Me.Line61.X1 = 448
        Me.Line61.X2 = 448
        Me.Line61.Y1 = 35
        Me.Line61.Y2 = 27
        '
        'Line60
        '
        Me.Line60.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line60.Name = "Line60"
        Me.Line60.X1 = 448
        Me.Line60.X2 = 452
        Me.Line60.Y1 = 59
        Me.Line60.Y2 = 43
        '
        'Line59
        '
        Me.Line59.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line59.Name = "Line59"
        Me.Line59.X1 = 448
        Me.Line59.X2 = 452
        Me.Line59.Y1 = 27
        Me.Line59.Y2 = 43
        '
        'Line58
        '
        Me.Line58.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line58.Name = "Line58"
        Me.Line58.X1 = 448
        Me.Line58.X2 = 440
        Me.Line58.Y1 = 51
        Me.Line58.Y2 = 51
        '
        'Line57
        '
        Me.Line57.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line57.Name = "Line57"
        Me.Line57.X1 = 448
        Me.Line57.X2 = 440
        Me.Line57.Y1 = 35
        Me.Line57.Y2 = 35
        '
        'Line55
        '
        Me.Line55.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line55.Name = "Line55"
        Me.Line55.X1 = 440
        Me.Line55.X2 = 440
        Me.Line55.Y1 = 35
        Me.Line55.Y2 = 11
        '
        'Line52
        '
        Me.Line52.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line52.Name = "Line52"
        Me.Line52.X1 = 440
        Me.Line52.X2 = 368
        Me.Line52.Y1 = 11
        Me.Line52.Y2 = 11
        '
        'Line51
        '
        Me.Line51.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line51.Name = "Line51"
        Me.Line51.X1 = 360
        Me.Line51.X2 = 360
        Me.Line51.Y1 = 51
        Me.Line51.Y2 = 59
        '
        'Line50
        '
        Me.Line50.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line50.Name = "Line50"
        Me.Line50.X1 = 360
        Me.Line50.X2 = 360
        Me.Line50.Y1 = 35
        Me.Line50.Y2 = 27
        '
        'Line49
        '
        Me.Line49.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line49.Name = "Line49"
        Me.Line49.X1 = 360
        Me.Line49.X2 = 364
        Me.Line49.Y1 = 59
        Me.Line49.Y2 = 43
        '
        'Line48
        '
        Me.Line48.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line48.Name = "Line48"
        Me.Line48.X1 = 360
        Me.Line48.X2 = 364
        Me.Line48.Y1 = 27
        Me.Line48.Y2 = 43
        '
        'Line47
        '
        Me.Line47.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line47.Name = "Line47"
        Me.Line47.X1 = 360
        Me.Line47.X2 = 352
        Me.Line47.Y1 = 51
        Me.Line47.Y2 = 51
        '
        'Line46
        '
        Me.Line46.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line46.Name = "Line46"
        Me.Line46.X1 = 360
        Me.Line46.X2 = 352
        Me.Line46.Y1 = 35
        Me.Line46.Y2 = 35
        '
        'Line44
        '
        Me.Line44.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line44.Name = "Line44"
        Me.Line44.X1 = 352
        Me.Line44.X2 = 352
        Me.Line44.Y1 = 35
        Me.Line44.Y2 = 11
        '
        'Line41
        '
        Me.Line41.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line41.Name = "Line41"
        Me.Line41.X1 = 352
        Me.Line41.X2 = 280
        Me.Line41.Y1 = 11
        Me.Line41.Y2 = 11
        '
        'Line40
        '
        Me.Line40.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line40.Name = "Line40"
        Me.Line40.X1 = 272
        Me.Line40.X2 = 272
        Me.Line40.Y1 = 51
        Me.Line40.Y2 = 59
        '
        'Line39
        '
        Me.Line39.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line39.Name = "Line39"
        Me.Line39.X1 = 272
        Me.Line39.X2 = 272
        Me.Line39.Y1 = 35
        Me.Line39.Y2 = 27
        '
        'Line38
        '
        Me.Line38.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line38.Name = "Line38"
        Me.Line38.X1 = 272
        Me.Line38.X2 = 276
        Me.Line38.Y1 = 59
        Me.Line38.Y2 = 43
        '
        'Line37
        '
        Me.Line37.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line37.Name = "Line37"
        Me.Line37.X1 = 272
        Me.Line37.X2 = 276
        Me.Line37.Y1 = 27
        Me.Line37.Y2 = 43
        '
        'Line36
        '
        Me.Line36.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line36.Name = "Line36"
        Me.Line36.X1 = 272
        Me.Line36.X2 = 264
        Me.Line36.Y1 = 51
        Me.Line36.Y2 = 51
        '
        'Line35
        '
        Me.Line35.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line35.Name = "Line35"
        Me.Line35.X1 = 272
        Me.Line35.X2 = 264
        Me.Line35.Y1 = 35
        Me.Line35.Y2 = 35
        '
        'Line33
        '
        Me.Line33.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line33.Name = "Line33"
        Me.Line33.X1 = 264
        Me.Line33.X2 = 264
        Me.Line33.Y1 = 35
        Me.Line33.Y2 = 11
        '
        'Line30
        '
        Me.Line30.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line30.Name = "Line30"
        Me.Line30.X1 = 264
        Me.Line30.X2 = 192
        Me.Line30.Y1 = 11
        Me.Line30.Y2 = 11
        '
        'Line29
        '
        Me.Line29.BorderColor = System.Drawing.Color.Black
        Me.Line29.Name = "Line29"
        Me.Line29.X1 = 184
        Me.Line29.X2 = 184
        Me.Line29.Y1 = 51
        Me.Line29.Y2 = 59
        '
        'Line28
        '
        Me.Line28.BorderColor = System.Drawing.Color.Black
        Me.Line28.Name = "Line28"
        Me.Line28.X1 = 184
        Me.Line28.X2 = 184
        Me.Line28.Y1 = 35
        Me.Line28.Y2 = 27
        '
        'Line27
        '
        Me.Line27.BorderColor = System.Drawing.Color.Black
        Me.Line27.Name = "Line27"
        Me.Line27.X1 = 184
        Me.Line27.X2 = 188
        Me.Line27.Y1 = 59
        Me.Line27.Y2 = 43
        '
        'Line26
        '
        Me.Line26.BorderColor = System.Drawing.Color.Black
        Me.Line26.Name = "Line26"
        Me.Line26.X1 = 184
        Me.Line26.X2 = 188
        Me.Line26.Y1 = 27
        Me.Line26.Y2 = 43
        '
        'Line25
        '
        Me.Line25.BorderColor = System.Drawing.Color.Black
        Me.Line25.Name = "Line25"
        Me.Line25.X1 = 184
        Me.Line25.X2 = 176
        Me.Line25.Y1 = 51
        Me.Line25.Y2 = 51
        '
        'Line24
        '
        Me.Line24.BorderColor = System.Drawing.Color.Black
        Me.Line24.Name = "Line24"
        Me.Line24.X1 = 184
        Me.Line24.X2 = 176
        Me.Line24.Y1 = 35
        Me.Line24.Y2 = 35
        '
        'Line23
        '
        Me.Line23.BorderColor = System.Drawing.Color.Black
        Me.Line23.Name = "Line23"
        Me.Line23.X1 = 176
        Me.Line23.X2 = 176
        Me.Line23.Y1 = 51
        Me.Line23.Y2 = 295
        '
        'Line15
        '
        Me.Line15.BorderColor = System.Drawing.Color.Black
        Me.Line15.Name = "Line15"
        Me.Line15.X1 = 176
        Me.Line15.X2 = 176
        Me.Line15.Y1 = 35
        Me.Line15.Y2 = 11
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.Color.Black
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 176
        Me.Line2.X2 = 104
        Me.Line2.Y1 = 11
        Me.Line2.Y2 = 11
        '
        'Line13
        '
        Me.Line13.BorderColor = System.Drawing.Color.Black
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 88
        Me.Line13.X2 = 16
        Me.Line13.Y1 = 295
        Me.Line13.Y2 = 295
        '
        'Line11
        '
        Me.Line11.BorderColor = System.Drawing.Color.Black
        Me.Line11.Name = "Line11"
        Me.Line11.X1 = 96
        Me.Line11.X2 = 96
        Me.Line11.Y1 = 51
        Me.Line11.Y2 = 59
        '
        'Line10
        '
        Me.Line10.BorderColor = System.Drawing.Color.Black
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 96
        Me.Line10.X2 = 96
        Me.Line10.Y1 = 35
        Me.Line10.Y2 = 27
        '
        'Line9
        '
        Me.Line9.BorderColor = System.Drawing.Color.Black
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 96
        Me.Line9.X2 = 100
        Me.Line9.Y1 = 59
        Me.Line9.Y2 = 43
        '
        'Line8
        '
        Me.Line8.BorderColor = System.Drawing.Color.Black
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 96
        Me.Line8.X2 = 100
        Me.Line8.Y1 = 27
        Me.Line8.Y2 = 43
        '
        'Line7
        '
        Me.Line7.BorderColor = System.Drawing.Color.Black
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 96
        Me.Line7.X2 = 88
        Me.Line7.Y1 = 51
        Me.Line7.Y2 = 51
        '
        'Line6
        '
        Me.Line6.BorderColor = System.Drawing.Color.Black
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 96
        Me.Line6.X2 = 88
        Me.Line6.Y1 = 35
        Me.Line6.Y2 = 35
        '
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.Color.Black
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 88
        Me.Line5.X2 = 88
        Me.Line5.Y1 = 51
        Me.Line5.Y2 = 295
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.Color.Black
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 88
        Me.Line4.X2 = 88
        Me.Line4.Y1 = 35
        Me.Line4.Y2 = 11
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.Color.Black
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 16
        Me.Line3.X2 = 16
        Me.Line3.Y1 = 11
        Me.Line3.Y2 = 295
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.Color.Black
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 88
        Me.Line1.X2 = 16
        Me.Line1.Y1 = 11
        Me.Line1.Y2 = 11
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.SystemColors.Window
        Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape7.FillColor = System.Drawing.Color.Black
        Me.Shape7.Location = New System.Drawing.Point(12, 335)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(521, 53)
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.SystemColors.Window
        Me.Shape6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape6.FillColor = System.Drawing.Color.Black
        Me.Shape6.Location = New System.Drawing.Point(452, 7)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(81, 125)
        '
        'Line43
        '
        Me.Line43.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line43.Name = "Line43"
        Me.Line43.X1 = 280
        Me.Line43.X2 = 280
        Me.Line43.Y1 = 11
        Me.Line43.Y2 = 295
        '
        'Line63
        '
        Me.Line63.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line63.Name = "Line63"
        Me.Line63.X1 = 352
        Me.Line63.X2 = 352
        Me.Line63.Y1 = 51
        Me.Line63.Y2 = 295
        '
        'Line12
        '
        Me.Line12.BorderColor = System.Drawing.Color.Black
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 104
        Me.Line12.X2 = 104
        Me.Line12.Y1 = 11
        Me.Line12.Y2 = 295
        '
        'Line14
        '
        Me.Line14.BorderColor = System.Drawing.Color.Black
        Me.Line14.Name = "Line14"
        Me.Line14.X1 = 176
        Me.Line14.X2 = 104
        Me.Line14.Y1 = 295
        Me.Line14.Y2 = 295
        '
        'Line16
        '
        Me.Line16.BorderColor = System.Drawing.Color.Black
        Me.Line16.Name = "Line16"
        Me.Line16.X1 = 100
        Me.Line16.X2 = 180
        Me.Line16.Y1 = 299
        Me.Line16.Y2 = 299
        '
        'Line17
        '
        Me.Line17.BorderColor = System.Drawing.Color.Black
        Me.Line17.Name = "Line17"
        Me.Line17.X1 = 192
        Me.Line17.X2 = 192
        Me.Line17.Y1 = 11
        Me.Line17.Y2 = 127
        '
        'Line18
        '
        Me.Line18.BorderColor = System.Drawing.Color.Black
        Me.Line18.Name = "Line18"
        Me.Line18.X1 = 264
        Me.Line18.X2 = 264
        Me.Line18.Y1 = 51
        Me.Line18.Y2 = 127
        '
        'Line19
        '
        Me.Line19.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line19.Name = "Line19"
        Me.Line19.X1 = 188
        Me.Line19.X2 = 188
        Me.Line19.Y1 = 7
        Me.Line19.Y2 = 131
        '
        'Line20
        '
        Me.Line20.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line20.Name = "Line20"
        Me.Line20.X1 = 268
        Me.Line20.X2 = 268
        Me.Line20.Y1 = 51
        Me.Line20.Y2 = 131
        '
        'Line21
        '
        Me.Line21.BorderColor = System.Drawing.Color.Black
        Me.Line21.Name = "Line21"
        Me.Line21.X1 = 188
        Me.Line21.X2 = 268
        Me.Line21.Y1 = 131
        Me.Line21.Y2 = 131
        '
        'Line22
        '
        Me.Line22.BorderColor = System.Drawing.Color.Black
        Me.Line22.Name = "Line22"
        Me.Line22.X1 = 264
        Me.Line22.X2 = 192
        Me.Line22.Y1 = 127
        Me.Line22.Y2 = 127
        '
        'Line31
        '
        Me.Line31.BorderColor = System.Drawing.Color.Black
        Me.Line31.Name = "Line31"
        Me.Line31.X1 = 440
        Me.Line31.X2 = 368
        Me.Line31.Y1 = 239
        Me.Line31.Y2 = 239
        '
        'Line32
        '
        Me.Line32.BorderColor = System.Drawing.Color.Black
        Me.Line32.Name = "Line32"
        Me.Line32.X1 = 364
        Me.Line32.X2 = 444
        Me.Line32.Y1 = 243
        Me.Line32.Y2 = 243
        '
        'Line34
        '
        Me.Line34.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line34.Name = "Line34"
        Me.Line34.X1 = 444
        Me.Line34.X2 = 444
        Me.Line34.Y1 = 51
        Me.Line34.Y2 = 243
        '
        'Line42
        '
        Me.Line42.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line42.Name = "Line42"
        Me.Line42.X1 = 364
        Me.Line42.X2 = 364
        Me.Line42.Y1 = 7
        Me.Line42.Y2 = 243
        '
        'Line45
        '
        Me.Line45.BorderColor = System.Drawing.Color.Black
        Me.Line45.Name = "Line45"
        Me.Line45.X1 = 440
        Me.Line45.X2 = 440
        Me.Line45.Y1 = 51
        Me.Line45.Y2 = 239
        '
        'Line53
        '
        Me.Line53.BorderColor = System.Drawing.Color.Black
        Me.Line53.Name = "Line53"
        Me.Line53.X1 = 368
        Me.Line53.X2 = 368
        Me.Line53.Y1 = 11
        Me.Line53.Y2 = 239
        '
        'cmdExtra2
        '
        Me.cmdExtra2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExtra2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExtra2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExtra2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExtra2.Location = New System.Drawing.Point(372, 376)
        Me.cmdExtra2.Name = "cmdExtra2"
        Me.cmdExtra2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExtra2.Size = New System.Drawing.Size(165, 21)
        Me.cmdExtra2.TabIndex = 39
        Me.cmdExtra2.UseVisualStyleBackColor = False
        '
        'cmdExtra1
        '
        Me.cmdExtra1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExtra1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExtra1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExtra1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExtra1.Location = New System.Drawing.Point(196, 376)
        Me.cmdExtra1.Name = "cmdExtra1"
        Me.cmdExtra1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExtra1.Size = New System.Drawing.Size(165, 21)
        Me.cmdExtra1.TabIndex = 38
        Me.cmdExtra1.UseVisualStyleBackColor = False
        '
        'cmdVIEWIDS
        '
        Me.cmdVIEWIDS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVIEWIDS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVIEWIDS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVIEWIDS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVIEWIDS.Location = New System.Drawing.Point(24, 376)
        Me.cmdVIEWIDS.Name = "cmdVIEWIDS"
        Me.cmdVIEWIDS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVIEWIDS.Size = New System.Drawing.Size(165, 21)
        Me.cmdVIEWIDS.TabIndex = 37
        Me.cmdVIEWIDS.UseVisualStyleBackColor = False
        '
        'cmdDBH
        '
        Me.cmdDBH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDBH.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDBH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDBH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDBH.Location = New System.Drawing.Point(284, 352)
        Me.cmdDBH.Name = "cmdDBH"
        Me.cmdDBH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDBH.Size = New System.Drawing.Size(253, 21)
        Me.cmdDBH.TabIndex = 36
        Me.cmdDBH.UseVisualStyleBackColor = False
        '
        'cmdDBM
        '
        Me.cmdDBM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDBM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDBM.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDBM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDBM.Location = New System.Drawing.Point(24, 352)
        Me.cmdDBM.Name = "cmdDBM"
        Me.cmdDBM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDBM.Size = New System.Drawing.Size(253, 21)
        Me.cmdDBM.TabIndex = 35
        Me.cmdDBM.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(440, 320)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(95, 21)
        Me.cmdHelp.TabIndex = 34
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(342, 320)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(95, 21)
        Me.cmdExit.TabIndex = 33
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdEnable
        '
        Me.cmdEnable.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnable.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnable.Location = New System.Drawing.Point(240, 320)
        Me.cmdEnable.Name = "cmdEnable"
        Me.cmdEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnable.Size = New System.Drawing.Size(95, 21)
        Me.cmdEnable.TabIndex = 32
        Me.cmdEnable.UseVisualStyleBackColor = False
        '
        'cmdInitialize
        '
        Me.cmdInitialize.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInitialize.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInitialize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInitialize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInitialize.Location = New System.Drawing.Point(139, 320)
        Me.cmdInitialize.Name = "cmdInitialize"
        Me.cmdInitialize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInitialize.Size = New System.Drawing.Size(95, 21)
        Me.cmdInitialize.TabIndex = 31
        Me.cmdInitialize.UseVisualStyleBackColor = False
        '
        'cmdButton35
        '
        Me.cmdButton35.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton35.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton35.Location = New System.Drawing.Point(294, 252)
        Me.cmdButton35.Name = "cmdButton35"
        Me.cmdButton35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton35.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton35.TabIndex = 29
        Me.cmdButton35.UseVisualStyleBackColor = False
        '
        'cmdButton34
        '
        Me.cmdButton34.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton34.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton34.Location = New System.Drawing.Point(294, 196)
        Me.cmdButton34.Name = "cmdButton34"
        Me.cmdButton34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton34.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton34.TabIndex = 28
        Me.cmdButton34.UseVisualStyleBackColor = False
        '
        'cmdButton33
        '
        Me.cmdButton33.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton33.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton33.Location = New System.Drawing.Point(294, 140)
        Me.cmdButton33.Name = "cmdButton33"
        Me.cmdButton33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton33.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton33.TabIndex = 27
        Me.cmdButton33.UseVisualStyleBackColor = False
        '
        'cmdButton32
        '
        Me.cmdButton32.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton32.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton32.Location = New System.Drawing.Point(294, 84)
        Me.cmdButton32.Name = "cmdButton32"
        Me.cmdButton32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton32.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton32.TabIndex = 26
        Me.cmdButton32.UseVisualStyleBackColor = False
        '
        'cmdButton31
        '
        Me.cmdButton31.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton31.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton31.Location = New System.Drawing.Point(294, 28)
        Me.cmdButton31.Name = "cmdButton31"
        Me.cmdButton31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton31.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton31.TabIndex = 25
        Me.cmdButton31.UseVisualStyleBackColor = False
        '
        'cmdButton52
        '
        Me.cmdButton52.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton52.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton52.Location = New System.Drawing.Point(468, 84)
        Me.cmdButton52.Name = "cmdButton52"
        Me.cmdButton52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton52.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton52.TabIndex = 24
        Me.cmdButton52.UseVisualStyleBackColor = False
        '
        'cmdButton15
        '
        Me.cmdButton15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton15.Location = New System.Drawing.Point(116, 252)
        Me.cmdButton15.Name = "cmdButton15"
        Me.cmdButton15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton15.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton15.TabIndex = 23
        Me.cmdButton15.UseVisualStyleBackColor = False
        '
        'cmdButton05
        '
        Me.cmdButton05.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton05.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton05.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton05.Location = New System.Drawing.Point(28, 252)
        Me.cmdButton05.Name = "cmdButton05"
        Me.cmdButton05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton05.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton05.TabIndex = 22
        Me.cmdButton05.UseVisualStyleBackColor = False
        '
        'cmdButton43
        '
        Me.cmdButton43.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton43.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton43.Location = New System.Drawing.Point(380, 140)
        Me.cmdButton43.Name = "cmdButton43"
        Me.cmdButton43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton43.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton43.TabIndex = 21
        Me.cmdButton43.UseVisualStyleBackColor = False
        '
        'cmdButton42
        '
        Me.cmdButton42.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton42.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton42.Location = New System.Drawing.Point(380, 84)
        Me.cmdButton42.Name = "cmdButton42"
        Me.cmdButton42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton42.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton42.TabIndex = 20
        Me.cmdButton42.UseVisualStyleBackColor = False
        '
        'cmdButton44
        '
        Me.cmdButton44.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton44.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton44.Location = New System.Drawing.Point(380, 196)
        Me.cmdButton44.Name = "cmdButton44"
        Me.cmdButton44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton44.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton44.TabIndex = 19
        Me.cmdButton44.UseVisualStyleBackColor = False
        '
        'cmdButton04
        '
        Me.cmdButton04.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton04.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton04.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton04.Location = New System.Drawing.Point(28, 196)
        Me.cmdButton04.Name = "cmdButton04"
        Me.cmdButton04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton04.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton04.TabIndex = 18
        Me.cmdButton04.UseVisualStyleBackColor = False
        '
        'cmdButton01
        '
        Me.cmdButton01.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton01.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton01.Location = New System.Drawing.Point(28, 28)
        Me.cmdButton01.Name = "cmdButton01"
        Me.cmdButton01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton01.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton01.TabIndex = 17
        Me.cmdButton01.UseVisualStyleBackColor = False
        '
        'cmdButton11
        '
        Me.cmdButton11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton11.Location = New System.Drawing.Point(116, 28)
        Me.cmdButton11.Name = "cmdButton11"
        Me.cmdButton11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton11.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton11.TabIndex = 16
        Me.cmdButton11.UseVisualStyleBackColor = False
        '
        'cmdButton12
        '
        Me.cmdButton12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton12.Location = New System.Drawing.Point(116, 84)
        Me.cmdButton12.Name = "cmdButton12"
        Me.cmdButton12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton12.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton12.TabIndex = 15
        Me.cmdButton12.UseVisualStyleBackColor = False
        '
        'cmdButton13
        '
        Me.cmdButton13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton13.Location = New System.Drawing.Point(116, 140)
        Me.cmdButton13.Name = "cmdButton13"
        Me.cmdButton13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton13.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton13.TabIndex = 14
        Me.cmdButton13.UseVisualStyleBackColor = False
        '
        'cmdButton14
        '
        Me.cmdButton14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton14.Location = New System.Drawing.Point(116, 196)
        Me.cmdButton14.Name = "cmdButton14"
        Me.cmdButton14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton14.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton14.TabIndex = 13
        Me.cmdButton14.UseVisualStyleBackColor = False
        '
        'cmdButton21
        '
        Me.cmdButton21.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton21.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton21.Location = New System.Drawing.Point(204, 28)
        Me.cmdButton21.Name = "cmdButton21"
        Me.cmdButton21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton21.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton21.TabIndex = 12
        Me.cmdButton21.UseVisualStyleBackColor = False
        '
        'cmdButton22
        '
        Me.cmdButton22.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton22.Location = New System.Drawing.Point(204, 84)
        Me.cmdButton22.Name = "cmdButton22"
        Me.cmdButton22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton22.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton22.TabIndex = 11
        Me.cmdButton22.UseVisualStyleBackColor = False
        '
        'cmdButton41
        '
        Me.cmdButton41.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton41.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton41.Location = New System.Drawing.Point(380, 28)
        Me.cmdButton41.Name = "cmdButton41"
        Me.cmdButton41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton41.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton41.TabIndex = 10
        Me.cmdButton41.UseVisualStyleBackColor = False
        '
        'cmdButton51
        '
        Me.cmdButton51.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton51.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton51.Location = New System.Drawing.Point(468, 28)
        Me.cmdButton51.Name = "cmdButton51"
        Me.cmdButton51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton51.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton51.TabIndex = 9
        Me.cmdButton51.UseVisualStyleBackColor = False
        '
        'cmdButton02
        '
        Me.cmdButton02.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton02.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton02.Location = New System.Drawing.Point(28, 84)
        Me.cmdButton02.Name = "cmdButton02"
        Me.cmdButton02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton02.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton02.TabIndex = 8
        Me.cmdButton02.UseVisualStyleBackColor = False
        '
        'cmdButton03
        '
        Me.cmdButton03.BackColor = System.Drawing.SystemColors.Control
        Me.cmdButton03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdButton03.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton03.Location = New System.Drawing.Point(28, 140)
        Me.cmdButton03.Name = "cmdButton03"
        Me.cmdButton03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdButton03.Size = New System.Drawing.Size(65, 53)
        Me.cmdButton03.TabIndex = 7
        Me.cmdButton03.UseVisualStyleBackColor = False
        '
        'fraHydroLINK
        '
        Me.fraHydroLINK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraHydroLINK.Controls.Add(Me.cmdDemo)
        Me.fraHydroLINK.Controls.Add(Me.Text1)
        Me.fraHydroLINK.Controls.Add(Me.cmdCheat)
        Me.fraHydroLINK.Controls.Add(Me.Command1)
        Me.fraHydroLINK.Controls.Add(Me.lblName)
        Me.fraHydroLINK.Controls.Add(Me.Label1)
        Me.fraHydroLINK.Controls.Add(Me.ShapeContainer1)
        Me.fraHydroLINK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHydroLINK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraHydroLINK.Location = New System.Drawing.Point(8, 0)
        Me.fraHydroLINK.Name = "fraHydroLINK"
        Me.fraHydroLINK.Padding = New System.Windows.Forms.Padding(0)
        Me.fraHydroLINK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHydroLINK.Size = New System.Drawing.Size(545, 425)
        Me.fraHydroLINK.TabIndex = 1
        Me.fraHydroLINK.TabStop = False
        Me.fraHydroLINK.Text = "MPD Manager  "
        '
        'cmdDemo
        '
        Me.cmdDemo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDemo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDemo.Location = New System.Drawing.Point(16, 320)
        Me.cmdDemo.Name = "cmdDemo"
        Me.cmdDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDemo.Size = New System.Drawing.Size(108, 21)
        Me.cmdDemo.TabIndex = 30
        Me.cmdDemo.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(432, 288)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(97, 13)
        Me.Text1.TabIndex = 4
        Me.Text1.Visible = False
        '
        'cmdCheat
        '
        Me.cmdCheat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCheat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCheat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCheat.Location = New System.Drawing.Point(200, 200)
        Me.cmdCheat.Name = "cmdCheat"
        Me.cmdCheat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCheat.Size = New System.Drawing.Size(65, 57)
        Me.cmdCheat.TabIndex = 3
        Me.cmdCheat.Text = "Cheat"
        Me.cmdCheat.UseVisualStyleBackColor = False
        Me.cmdCheat.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(456, 208)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(73, 81)
        Me.Command1.TabIndex = 2
        Me.Command1.Text = "MORA"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command1.Visible = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblName.Location = New System.Drawing.Point(12, 404)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(521, 17)
        Me.lblName.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(317, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(228, 10)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = " "
        '
        'picStep02
        '
        Me.picStep02.BackColor = System.Drawing.SystemColors.Window
        Me.picStep02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picStep02.Cursor = System.Windows.Forms.Cursors.Default
        Me.picStep02.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picStep02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picStep02.Image = CType(resources.GetObject("picStep02.Image"), System.Drawing.Image)
        Me.picStep02.Location = New System.Drawing.Point(558, 6)
        Me.picStep02.Name = "picStep02"
        Me.picStep02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picStep02.Size = New System.Drawing.Size(61, 49)
        Me.picStep02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStep02.TabIndex = 0
        Me.picStep02.TabStop = False
        Me.picStep02.Visible = False
        '
        'frmSIMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(559, 429)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdExtra2)
        Me.Controls.Add(Me.cmdExtra1)
        Me.Controls.Add(Me.cmdVIEWIDS)
        Me.Controls.Add(Me.cmdDBH)
        Me.Controls.Add(Me.cmdDBM)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdEnable)
        Me.Controls.Add(Me.cmdInitialize)
        Me.Controls.Add(Me.cmdButton35)
        Me.Controls.Add(Me.cmdButton34)
        Me.Controls.Add(Me.cmdButton33)
        Me.Controls.Add(Me.cmdButton32)
        Me.Controls.Add(Me.cmdButton31)
        Me.Controls.Add(Me.cmdButton52)
        Me.Controls.Add(Me.cmdButton15)
        Me.Controls.Add(Me.cmdButton05)
        Me.Controls.Add(Me.cmdButton43)
        Me.Controls.Add(Me.cmdButton42)
        Me.Controls.Add(Me.cmdButton44)
        Me.Controls.Add(Me.cmdButton04)
        Me.Controls.Add(Me.cmdButton01)
        Me.Controls.Add(Me.cmdButton11)
        Me.Controls.Add(Me.cmdButton12)
        Me.Controls.Add(Me.cmdButton13)
        Me.Controls.Add(Me.cmdButton14)
        Me.Controls.Add(Me.cmdButton21)
        Me.Controls.Add(Me.cmdButton22)
        Me.Controls.Add(Me.cmdButton41)
        Me.Controls.Add(Me.cmdButton51)
        Me.Controls.Add(Me.cmdButton02)
        Me.Controls.Add(Me.cmdButton03)
        Me.Controls.Add(Me.fraHydroLINK)
        Me.Controls.Add(Me.picStep02)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(54, 17)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSIMS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SIMS  "
        Me.fraHydroLINK.ResumeLayout(False)
        Me.fraHydroLINK.PerformLayout()
        CType(Me.picStep02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
