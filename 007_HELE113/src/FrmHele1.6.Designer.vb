Partial Friend Class FrmHele1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraJ2 = New System.Windows.Forms.GroupBox
        Me.fraJ2TextJcD4 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcXn4 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcS4 = New System.Windows.Forms.TextBox
        Me.fraJ2CalculateJcFlow = New System.Windows.Forms.Button
        Me.fraJ2BacktoMainSt = New System.Windows.Forms.Button
        Me.fraJ2BackaPageSt = New System.Windows.Forms.Button
        Me.fraJ2TextJcQQ4 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcFl4 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcAng4 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcQQ2 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcFl2 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcS2 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcXn2 = New System.Windows.Forms.TextBox
        Me.fraJ2TextJcD2 = New System.Windows.Forms.TextBox
        Me.fraJ2LabelD4 = New System.Windows.Forms.Label
        Me.fraJ2LabelXn4 = New System.Windows.Forms.Label
        Me.fraJ2LabeJcS4 = New System.Windows.Forms.Label
        Me.fraJ2LabelUserInput = New System.Windows.Forms.Label
        Me.fraJ2Label4 = New System.Windows.Forms.Label
        Me.fraJ2Label3 = New System.Windows.Forms.Label
        Me.fraJ2Label5 = New System.Windows.Forms.Label
        Me.fraJ2Label6 = New System.Windows.Forms.Label
        Me.fraJ2LabelQQ4 = New System.Windows.Forms.Label
        Me.fraJ2LableDemo = New System.Windows.Forms.Label
        Me.fraJ2LabelJcFl4 = New System.Windows.Forms.Label
        Me.fraJ2Label8 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcAng4 = New System.Windows.Forms.Label
        Me.fraJ2Label7 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcQQ2 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcXn2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcS2 = New System.Windows.Forms.Label
        Me.fraJ2Label12 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcFl2 = New System.Windows.Forms.Label
        Me.fraJ2Label15 = New System.Windows.Forms.Label
        Me.fraJ2Label19 = New System.Windows.Forms.Label
        Me.fraJ2Label10 = New System.Windows.Forms.Label
        Me.fraJ2LabelJcD2 = New System.Windows.Forms.Label
        Me.fraJ2Label13 = New System.Windows.Forms.Label
        Me.fraJ1 = New System.Windows.Forms.GroupBox
        Me.fraJ1TextJcD1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcXn1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcS1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcDepth2 = New System.Windows.Forms.TextBox
        Me.fraJ1BacktoMainSt = New System.Windows.Forms.Button
        Me.fraJ1TextJcQQ1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcFl1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcAng1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcDepth1 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcQQ3 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcAng3 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcFl3 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcS3 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcXn3 = New System.Windows.Forms.TextBox
        Me.fraJ1TextJcD3 = New System.Windows.Forms.TextBox
        Me.fraJ1CmmJcNext = New System.Windows.Forms.Button
        Me.fraJ1LabelDepth1 = New System.Windows.Forms.Label
        Me.fraJ1LabelD1 = New System.Windows.Forms.Label
        Me.fraJ1LabelXn1 = New System.Windows.Forms.Label
        Me.fraJ1LabeJcS1 = New System.Windows.Forms.Label
        Me.fraJ1LabelUserInput = New System.Windows.Forms.Label
        Me.fraJ1LabelDepth2 = New System.Windows.Forms.Label
        Me.fraJ1Label1 = New System.Windows.Forms.Label
        Me.fraJ1Label2 = New System.Windows.Forms.Label
        Me.fraJ1Label4 = New System.Windows.Forms.Label
        Me.fraJ1Label3 = New System.Windows.Forms.Label
        Me.fraJ1Label5 = New System.Windows.Forms.Label
        Me.fraJ1Label6 = New System.Windows.Forms.Label
        Me.fraJ1LabelQQ1 = New System.Windows.Forms.Label
        Me.fraJ1LableDemo = New System.Windows.Forms.Label
        Me.fraJ1LabelJcFl1 = New System.Windows.Forms.Label
        Me.fraJ1Label8 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcAng1 = New System.Windows.Forms.Label
        Me.fraJ1Label7 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcQQ3 = New System.Windows.Forms.Label
        Me.fraJ1Label9 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcXn3 = New System.Windows.Forms.Label
        Me.fraJ1Label11 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcS3 = New System.Windows.Forms.Label
        Me.fraJ1Label12 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcFl3 = New System.Windows.Forms.Label
        Me.fraJ1Label15 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcAng3 = New System.Windows.Forms.Label
        Me.fraJ1Label17 = New System.Windows.Forms.Label
        Me.fraJ1Label18 = New System.Windows.Forms.Label
        Me.fraJ1Label19 = New System.Windows.Forms.Label
        Me.fraJ1Label20 = New System.Windows.Forms.Label
        Me.fraJ1Label10 = New System.Windows.Forms.Label
        Me.fraJ1LabelJcD3 = New System.Windows.Forms.Label
        Me.fraJ1Label13 = New System.Windows.Forms.Label
        Me.fraJ1Label14 = New System.Windows.Forms.Label
        Me.fraSTF = New System.Windows.Forms.GroupBox
        Me.fraSTFTextStManning = New System.Windows.Forms.TextBox
        Me.fraSTFTextStHwidth = New System.Windows.Forms.TextBox
        Me.fraSTFTextStXwidth = New System.Windows.Forms.TextBox
        Me.fraSTFCalculateStFlow = New System.Windows.Forms.Button
        Me.fraSTFTextStDepth = New System.Windows.Forms.TextBox
        Me.fraSTFBacktoMainSt = New System.Windows.Forms.Button
        Me.fraSTFBackaPageSt = New System.Windows.Forms.Button
        Me.fraSTFTextStQ = New System.Windows.Forms.TextBox
        Me.fraSTFTextStXfalli = New System.Windows.Forms.TextBox
        Me.fraSTFTextStXfallo = New System.Windows.Forms.TextBox
        Me.fraSTFTextStGutter = New System.Windows.Forms.TextBox
        Me.fraSTFTextStXlip = New System.Windows.Forms.TextBox
        Me.fraSTFTextStGhike = New System.Windows.Forms.TextBox
        Me.fraSTFTextStIwidth = New System.Windows.Forms.TextBox
        Me.fraSTFTextStSlope = New System.Windows.Forms.TextBox
        Me.fraSTFTextStCurb = New System.Windows.Forms.TextBox
        Me.fraSTFLabelStGrade = New System.Windows.Forms.Label
        Me.fraSTFLabelStManning = New System.Windows.Forms.Label
        Me.fraSTFLabelStHalfwidth = New System.Windows.Forms.Label
        Me.fraSTFLabelStXwidth = New System.Windows.Forms.Label
        Me.fraSTFLabelUserInput = New System.Windows.Forms.Label
        Me.fraSTFLabelStDepth = New System.Windows.Forms.Label
        Me.fraSTFLabel1 = New System.Windows.Forms.Label
        Me.fraSTFLabel2 = New System.Windows.Forms.Label
        Me.fraSTFLabel4 = New System.Windows.Forms.Label
        Me.fraSTFLabel3 = New System.Windows.Forms.Label
        Me.fraSTFLabel5 = New System.Windows.Forms.Label
        Me.fraSTFLabel6 = New System.Windows.Forms.Label
        Me.fraSTFLabelStQ = New System.Windows.Forms.Label
        Me.fraSTFLableDemo = New System.Windows.Forms.Label
        Me.fraSTFLabelStXfalli = New System.Windows.Forms.Label
        Me.fraSTFLabel8 = New System.Windows.Forms.Label
        Me.fraSTFLabelStXfallo = New System.Windows.Forms.Label
        Me.fraSTFLabel7 = New System.Windows.Forms.Label
        Me.fraSTFLabelStCurb = New System.Windows.Forms.Label
        Me.fraSTFLabel9 = New System.Windows.Forms.Label
        Me.fraSTFLabelStGutter = New System.Windows.Forms.Label
        Me.fraSTFLabel10 = New System.Windows.Forms.Label
        Me.fraSTFLabel11 = New System.Windows.Forms.Label
        Me.fraSTFLabelStXlip = New System.Windows.Forms.Label
        Me.fraSTFLabel12 = New System.Windows.Forms.Label
        Me.fraSTFLabel13 = New System.Windows.Forms.Label
        Me.fraSTFLabelStGhike = New System.Windows.Forms.Label
        Me.fraSTFLabel14 = New System.Windows.Forms.Label
        Me.fraSTFLabel15 = New System.Windows.Forms.Label
        Me.fraSTFLabelStIwidth = New System.Windows.Forms.Label
        Me.fraSTFLabel16 = New System.Windows.Forms.Label
        Me.fraUST = New System.Windows.Forms.GroupBox
        Me.fraUSTcmddepthst = New System.Windows.Forms.Button
        Me.fraUSTcmdflowst = New System.Windows.Forms.Button
        Me.fraUSTcmdbackst = New System.Windows.Forms.Button
        Me.fraPF = New System.Windows.Forms.GroupBox
        Me.fraPFTextPipeDia = New System.Windows.Forms.TextBox
        Me.fraPFTextPipeDepth = New System.Windows.Forms.TextBox
        Me.fraPFTextPipeSlope = New System.Windows.Forms.TextBox
        Me.fraPFTextPipeMannings = New System.Windows.Forms.TextBox
        Me.fraPFCalculatePipeFlow = New System.Windows.Forms.Button
        Me.fraPFBacktoMain = New System.Windows.Forms.Button
        Me.fraPFBackaPage = New System.Windows.Forms.Button
        Me.fraPFTextPipeQ = New System.Windows.Forms.TextBox
        Me.fraPFLabelPipeDia = New System.Windows.Forms.Label
        Me.fraPFLabelPipeDepth = New System.Windows.Forms.Label
        Me.fraPFLabelPipeSlope = New System.Windows.Forms.Label
        Me.fraPFLabelPipeMannings = New System.Windows.Forms.Label
        Me.fraPFLabelUserInput = New System.Windows.Forms.Label
        Me.fraPFLabel1 = New System.Windows.Forms.Label
        Me.fraPFLabel3 = New System.Windows.Forms.Label
        Me.fraPFLabel5 = New System.Windows.Forms.Label
        Me.fraPFLabel6 = New System.Windows.Forms.Label
        Me.fraPFLableDemo = New System.Windows.Forms.Label
        Me.fraPFLabelPipeFlow = New System.Windows.Forms.Label
        Me.fraPFLabel8 = New System.Windows.Forms.Label
        Me.fraUP = New System.Windows.Forms.GroupBox
        Me.fraUPcmdDepthP = New System.Windows.Forms.Button
        Me.fraUPcmdFlowP = New System.Windows.Forms.Button
        Me.fraUPcmdDiameterP = New System.Windows.Forms.Button
        Me.fraUPcmdSlopeP = New System.Windows.Forms.Button
        Me.fraUPcmdBack = New System.Windows.Forms.Button
        Me.fraChannelFlow = New System.Windows.Forms.GroupBox
        Me.fraChannelFlowTextChannelBase = New System.Windows.Forms.TextBox
        Me.fraChannelFlowTextChannelDepth = New System.Windows.Forms.TextBox
        Me.fraChannelFlowTextChannelSlope = New System.Windows.Forms.TextBox
        Me.fraChannelFlowTextChannelMannings = New System.Windows.Forms.TextBox
        Me.fraChannelFlowCalculateChannelFlow = New System.Windows.Forms.Button
        Me.fraChannelFlowTextChannelZ1 = New System.Windows.Forms.TextBox
        Me.fraChannelFlowBacktoMain = New System.Windows.Forms.Button
        Me.fraChannelFlowBackaPage = New System.Windows.Forms.Button
        Me.fraChannelFlowTextChannelZ2 = New System.Windows.Forms.TextBox
        Me.fraChannelFlowTextChannelQ = New System.Windows.Forms.TextBox
        Me.fraChannelFlowLabelChannelBase = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelDepth = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelSlope = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelMannings = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelUserInput = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelZ1 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel1 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel2 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel4 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel3 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel5 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel6 = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelZ2 = New System.Windows.Forms.Label
        Me.fraChannelFlowLableDemo = New System.Windows.Forms.Label
        Me.fraChannelFlowLabelChannelQ = New System.Windows.Forms.Label
        Me.fraChannelFlowLabel8 = New System.Windows.Forms.Label
        Me.fraUnknown = New System.Windows.Forms.GroupBox
        Me.cmdUnkB2M = New System.Windows.Forms.Button
        Me.cmdUnkSlope = New System.Windows.Forms.Button
        Me.cmdUnkBase = New System.Windows.Forms.Button
        Me.cmdUnkFlow = New System.Windows.Forms.Button
        Me.cmdUnkDepth = New System.Windows.Forms.Button
        Me.cmdUnkCSS = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Process = New System.Windows.Forms.GroupBox
        Me.optCBFlowby = New System.Windows.Forms.RadioButton
        Me.optCBSump = New System.Windows.Forms.RadioButton
        Me.optGVPipe = New System.Windows.Forms.RadioButton
        Me.optGVV = New System.Windows.Forms.RadioButton
        Me.optGVTrap = New System.Windows.Forms.RadioButton
        Me.optGVRect = New System.Windows.Forms.RadioButton
        Me.optNPJunction = New System.Windows.Forms.RadioButton
        Me.optNPStreet = New System.Windows.Forms.RadioButton
        Me.optNPPipe = New System.Windows.Forms.RadioButton
        Me.optNPV = New System.Windows.Forms.RadioButton
        Me.optNPTrap = New System.Windows.Forms.RadioButton
        Me.optNPRect = New System.Windows.Forms.RadioButton
        Me.CatchBasin = New System.Windows.Forms.Label
        Me.GraduallyVaried = New System.Windows.Forms.Label
        Me.NonPressure = New System.Windows.Forms.Label
        Me.Units = New System.Windows.Forms.GroupBox
        Me.optImperial = New System.Windows.Forms.RadioButton
        Me.optMetric = New System.Windows.Forms.RadioButton
        Me.cmdContinue = New System.Windows.Forms.Button
        Me.fraJ2.SuspendLayout()
        Me.fraJ1.SuspendLayout()
        Me.fraSTF.SuspendLayout()
        Me.fraUST.SuspendLayout()
        Me.fraPF.SuspendLayout()
        Me.fraUP.SuspendLayout()
        Me.fraChannelFlow.SuspendLayout()
        Me.fraUnknown.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.Process.SuspendLayout()
        Me.Units.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraJ2
        '
        Me.fraJ2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcD4)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcXn4)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcS4)
        Me.fraJ2.Controls.Add(Me.fraJ2CalculateJcFlow)
        Me.fraJ2.Controls.Add(Me.fraJ2BacktoMainSt)
        Me.fraJ2.Controls.Add(Me.fraJ2BackaPageSt)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcQQ4)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcFl4)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcAng4)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcQQ2)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcFl2)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcS2)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcXn2)
        Me.fraJ2.Controls.Add(Me.fraJ2TextJcD2)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelD4)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelXn4)
        Me.fraJ2.Controls.Add(Me.fraJ2LabeJcS4)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelUserInput)
        Me.fraJ2.Controls.Add(Me.fraJ2Label4)
        Me.fraJ2.Controls.Add(Me.fraJ2Label3)
        Me.fraJ2.Controls.Add(Me.fraJ2Label5)
        Me.fraJ2.Controls.Add(Me.fraJ2Label6)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelQQ4)
        Me.fraJ2.Controls.Add(Me.fraJ2LableDemo)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcFl4)
        Me.fraJ2.Controls.Add(Me.fraJ2Label8)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcAng4)
        Me.fraJ2.Controls.Add(Me.fraJ2Label7)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcQQ2)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcXn2)
        Me.fraJ2.Controls.Add(Me.Label11)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcS2)
        Me.fraJ2.Controls.Add(Me.fraJ2Label12)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcFl2)
        Me.fraJ2.Controls.Add(Me.fraJ2Label15)
        Me.fraJ2.Controls.Add(Me.fraJ2Label19)
        Me.fraJ2.Controls.Add(Me.fraJ2Label10)
        Me.fraJ2.Controls.Add(Me.fraJ2LabelJcD2)
        Me.fraJ2.Controls.Add(Me.fraJ2Label13)
        Me.fraJ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2.Location = New System.Drawing.Point(713, 526)
        Me.fraJ2.Name = "fraJ2"
        Me.fraJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2.Size = New System.Drawing.Size(213, 20)
        Me.fraJ2.TabIndex = 187
        Me.fraJ2.TabStop = False
        Me.fraJ2.Text = "Pipe Flow Junction Analysis, Page 2"
        '
        'fraJ2TextJcD4
        '
        Me.fraJ2TextJcD4.AcceptsReturn = True
        Me.fraJ2TextJcD4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcD4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcD4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcD4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcD4.Location = New System.Drawing.Point(240, 136)
        Me.fraJ2TextJcD4.MaxLength = 0
        Me.fraJ2TextJcD4.Name = "fraJ2TextJcD4"
        Me.fraJ2TextJcD4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcD4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcD4.TabIndex = 201
        Me.fraJ2TextJcD4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcXn4
        '
        Me.fraJ2TextJcXn4.AcceptsReturn = True
        Me.fraJ2TextJcXn4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcXn4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcXn4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcXn4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcXn4.Location = New System.Drawing.Point(240, 184)
        Me.fraJ2TextJcXn4.MaxLength = 0
        Me.fraJ2TextJcXn4.Name = "fraJ2TextJcXn4"
        Me.fraJ2TextJcXn4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcXn4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcXn4.TabIndex = 200
        Me.fraJ2TextJcXn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcS4
        '
        Me.fraJ2TextJcS4.AcceptsReturn = True
        Me.fraJ2TextJcS4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcS4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcS4.Location = New System.Drawing.Point(240, 232)
        Me.fraJ2TextJcS4.MaxLength = 0
        Me.fraJ2TextJcS4.Name = "fraJ2TextJcS4"
        Me.fraJ2TextJcS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcS4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcS4.TabIndex = 199
        Me.fraJ2TextJcS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2CalculateJcFlow
        '
        Me.fraJ2CalculateJcFlow.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2CalculateJcFlow.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2CalculateJcFlow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2CalculateJcFlow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2CalculateJcFlow.Location = New System.Drawing.Point(576, 368)
        Me.fraJ2CalculateJcFlow.Name = "fraJ2CalculateJcFlow"
        Me.fraJ2CalculateJcFlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2CalculateJcFlow.Size = New System.Drawing.Size(105, 33)
        Me.fraJ2CalculateJcFlow.TabIndex = 198
        Me.fraJ2CalculateJcFlow.Text = "OK"
        Me.fraJ2CalculateJcFlow.UseVisualStyleBackColor = False
        '
        'fraJ2BacktoMainSt
        '
        Me.fraJ2BacktoMainSt.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2BacktoMainSt.CausesValidation = False
        Me.fraJ2BacktoMainSt.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2BacktoMainSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2BacktoMainSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2BacktoMainSt.Location = New System.Drawing.Point(8, 24)
        Me.fraJ2BacktoMainSt.Name = "fraJ2BacktoMainSt"
        Me.fraJ2BacktoMainSt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2BacktoMainSt.Size = New System.Drawing.Size(105, 33)
        Me.fraJ2BacktoMainSt.TabIndex = 197
        Me.fraJ2BacktoMainSt.Text = "Back to Main"
        Me.fraJ2BacktoMainSt.UseVisualStyleBackColor = False
        '
        'fraJ2BackaPageSt
        '
        Me.fraJ2BackaPageSt.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2BackaPageSt.CausesValidation = False
        Me.fraJ2BackaPageSt.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2BackaPageSt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2BackaPageSt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2BackaPageSt.Location = New System.Drawing.Point(8, 368)
        Me.fraJ2BackaPageSt.Name = "fraJ2BackaPageSt"
        Me.fraJ2BackaPageSt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2BackaPageSt.Size = New System.Drawing.Size(105, 33)
        Me.fraJ2BackaPageSt.TabIndex = 196
        Me.fraJ2BackaPageSt.Text = "Cancel"
        Me.fraJ2BackaPageSt.UseVisualStyleBackColor = False
        '
        'fraJ2TextJcQQ4
        '
        Me.fraJ2TextJcQQ4.AcceptsReturn = True
        Me.fraJ2TextJcQQ4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcQQ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcQQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcQQ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcQQ4.Location = New System.Drawing.Point(240, 88)
        Me.fraJ2TextJcQQ4.MaxLength = 0
        Me.fraJ2TextJcQQ4.Name = "fraJ2TextJcQQ4"
        Me.fraJ2TextJcQQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcQQ4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcQQ4.TabIndex = 195
        Me.fraJ2TextJcQQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcFl4
        '
        Me.fraJ2TextJcFl4.AcceptsReturn = True
        Me.fraJ2TextJcFl4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcFl4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcFl4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcFl4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcFl4.Location = New System.Drawing.Point(240, 280)
        Me.fraJ2TextJcFl4.MaxLength = 0
        Me.fraJ2TextJcFl4.Name = "fraJ2TextJcFl4"
        Me.fraJ2TextJcFl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcFl4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcFl4.TabIndex = 194
        Me.fraJ2TextJcFl4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcAng4
        '
        Me.fraJ2TextJcAng4.AcceptsReturn = True
        Me.fraJ2TextJcAng4.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcAng4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcAng4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcAng4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcAng4.Location = New System.Drawing.Point(240, 320)
        Me.fraJ2TextJcAng4.MaxLength = 0
        Me.fraJ2TextJcAng4.Name = "fraJ2TextJcAng4"
        Me.fraJ2TextJcAng4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcAng4.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcAng4.TabIndex = 193
        Me.fraJ2TextJcAng4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcQQ2
        '
        Me.fraJ2TextJcQQ2.AcceptsReturn = True
        Me.fraJ2TextJcQQ2.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcQQ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcQQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcQQ2.ForeColor = System.Drawing.Color.Red
        Me.fraJ2TextJcQQ2.Location = New System.Drawing.Point(600, 88)
        Me.fraJ2TextJcQQ2.MaxLength = 0
        Me.fraJ2TextJcQQ2.Name = "fraJ2TextJcQQ2"
        Me.fraJ2TextJcQQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcQQ2.Size = New System.Drawing.Size(80, 20)
        Me.fraJ2TextJcQQ2.TabIndex = 192
        Me.fraJ2TextJcQQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcFl2
        '
        Me.fraJ2TextJcFl2.AcceptsReturn = True
        Me.fraJ2TextJcFl2.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcFl2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcFl2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcFl2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcFl2.Location = New System.Drawing.Point(600, 280)
        Me.fraJ2TextJcFl2.MaxLength = 0
        Me.fraJ2TextJcFl2.Name = "fraJ2TextJcFl2"
        Me.fraJ2TextJcFl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcFl2.Size = New System.Drawing.Size(80, 20)
        Me.fraJ2TextJcFl2.TabIndex = 191
        Me.fraJ2TextJcFl2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcS2
        '
        Me.fraJ2TextJcS2.AcceptsReturn = True
        Me.fraJ2TextJcS2.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcS2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcS2.Location = New System.Drawing.Point(600, 232)
        Me.fraJ2TextJcS2.MaxLength = 0
        Me.fraJ2TextJcS2.Name = "fraJ2TextJcS2"
        Me.fraJ2TextJcS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcS2.Size = New System.Drawing.Size(80, 20)
        Me.fraJ2TextJcS2.TabIndex = 190
        Me.fraJ2TextJcS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcXn2
        '
        Me.fraJ2TextJcXn2.AcceptsReturn = True
        Me.fraJ2TextJcXn2.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcXn2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcXn2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcXn2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcXn2.Location = New System.Drawing.Point(600, 184)
        Me.fraJ2TextJcXn2.MaxLength = 0
        Me.fraJ2TextJcXn2.Name = "fraJ2TextJcXn2"
        Me.fraJ2TextJcXn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcXn2.Size = New System.Drawing.Size(80, 20)
        Me.fraJ2TextJcXn2.TabIndex = 189
        Me.fraJ2TextJcXn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2TextJcD2
        '
        Me.fraJ2TextJcD2.AcceptsReturn = True
        Me.fraJ2TextJcD2.BackColor = System.Drawing.SystemColors.Window
        Me.fraJ2TextJcD2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fraJ2TextJcD2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2TextJcD2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraJ2TextJcD2.Location = New System.Drawing.Point(600, 136)
        Me.fraJ2TextJcD2.MaxLength = 0
        Me.fraJ2TextJcD2.Name = "fraJ2TextJcD2"
        Me.fraJ2TextJcD2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2TextJcD2.Size = New System.Drawing.Size(81, 20)
        Me.fraJ2TextJcD2.TabIndex = 188
        Me.fraJ2TextJcD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraJ2LabelD4
        '
        Me.fraJ2LabelD4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelD4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelD4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelD4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelD4.Location = New System.Drawing.Point(8, 136)
        Me.fraJ2LabelD4.Name = "fraJ2LabelD4"
        Me.fraJ2LabelD4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelD4.Size = New System.Drawing.Size(200, 13)
        Me.fraJ2LabelD4.TabIndex = 226
        Me.fraJ2LabelD4.Text = "Pipe Diameter (inches)"
        '
        'fraJ2LabelXn4
        '
        Me.fraJ2LabelXn4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelXn4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelXn4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelXn4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelXn4.Location = New System.Drawing.Point(8, 184)
        Me.fraJ2LabelXn4.Name = "fraJ2LabelXn4"
        Me.fraJ2LabelXn4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelXn4.Size = New System.Drawing.Size(223, 13)
        Me.fraJ2LabelXn4.TabIndex = 225
        Me.fraJ2LabelXn4.Text = "Pipe Friction Factor (Manning)"
        '
        'fraJ2LabeJcS4
        '
        Me.fraJ2LabeJcS4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabeJcS4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabeJcS4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabeJcS4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabeJcS4.Location = New System.Drawing.Point(8, 232)
        Me.fraJ2LabeJcS4.Name = "fraJ2LabeJcS4"
        Me.fraJ2LabeJcS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabeJcS4.Size = New System.Drawing.Size(199, 12)
        Me.fraJ2LabeJcS4.TabIndex = 224
        Me.fraJ2LabeJcS4.Text = "Pipe Slope (Decimal)"
        '
        'fraJ2LabelUserInput
        '
        Me.fraJ2LabelUserInput.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelUserInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelUserInput.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelUserInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelUserInput.Location = New System.Drawing.Point(208, 56)
        Me.fraJ2LabelUserInput.Name = "fraJ2LabelUserInput"
        Me.fraJ2LabelUserInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelUserInput.Size = New System.Drawing.Size(144, 13)
        Me.fraJ2LabelUserInput.TabIndex = 223
        Me.fraJ2LabelUserInput.Text = "Assumed Values"
        Me.fraJ2LabelUserInput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraJ2Label4
        '
        Me.fraJ2Label4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label4.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label4.Location = New System.Drawing.Point(8, 104)
        Me.fraJ2Label4.Name = "fraJ2Label4"
        Me.fraJ2Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label4.Size = New System.Drawing.Size(313, 29)
        Me.fraJ2Label4.TabIndex = 222
        Me.fraJ2Label4.Text = ":ALLOWABLE VALUES ARE [0] TO [10000]"
        '
        'fraJ2Label3
        '
        Me.fraJ2Label3.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label3.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label3.Location = New System.Drawing.Point(8, 152)
        Me.fraJ2Label3.Name = "fraJ2Label3"
        Me.fraJ2Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label3.Size = New System.Drawing.Size(313, 17)
        Me.fraJ2Label3.TabIndex = 221
        Me.fraJ2Label3.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
        '
        'fraJ2Label5
        '
        Me.fraJ2Label5.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label5.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label5.Location = New System.Drawing.Point(8, 200)
        Me.fraJ2Label5.Name = "fraJ2Label5"
        Me.fraJ2Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label5.Size = New System.Drawing.Size(313, 17)
        Me.fraJ2Label5.TabIndex = 220
        Me.fraJ2Label5.Text = ":ALLOWABLE VALUES ARE [.008] TO [.9999]"
        '
        'fraJ2Label6
        '
        Me.fraJ2Label6.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label6.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label6.Location = New System.Drawing.Point(8, 248)
        Me.fraJ2Label6.Name = "fraJ2Label6"
        Me.fraJ2Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label6.Size = New System.Drawing.Size(313, 17)
        Me.fraJ2Label6.TabIndex = 219
        Me.fraJ2Label6.Text = ":ALLOWABLE VALUES ARE [.0001] TO [.25]"
        '
        'fraJ2LabelQQ4
        '
        Me.fraJ2LabelQQ4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelQQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelQQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelQQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelQQ4.Location = New System.Drawing.Point(8, 88)
        Me.fraJ2LabelQQ4.Name = "fraJ2LabelQQ4"
        Me.fraJ2LabelQQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelQQ4.Size = New System.Drawing.Size(209, 13)
        Me.fraJ2LabelQQ4.TabIndex = 218
        Me.fraJ2LabelQQ4.Text = "Pipeflow (cfs)"
        '
        'fraJ2LableDemo
        '
        Me.fraJ2LableDemo.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LableDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fraJ2LableDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LableDemo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LableDemo.ForeColor = System.Drawing.Color.Red
        Me.fraJ2LableDemo.Location = New System.Drawing.Point(568, 24)
        Me.fraJ2LableDemo.Name = "fraJ2LableDemo"
        Me.fraJ2LableDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LableDemo.Size = New System.Drawing.Size(113, 33)
        Me.fraJ2LableDemo.TabIndex = 217
        Me.fraJ2LableDemo.Text = "DEMO"
        Me.fraJ2LableDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraJ2LableDemo.Visible = False
        '
        'fraJ2LabelJcFl4
        '
        Me.fraJ2LabelJcFl4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcFl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcFl4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcFl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcFl4.Location = New System.Drawing.Point(8, 280)
        Me.fraJ2LabelJcFl4.Name = "fraJ2LabelJcFl4"
        Me.fraJ2LabelJcFl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcFl4.Size = New System.Drawing.Size(200, 13)
        Me.fraJ2LabelJcFl4.TabIndex = 216
        Me.fraJ2LabelJcFl4.Text = "Pipe Flowline Elevation at Junction (feet)"
        '
        'fraJ2Label8
        '
        Me.fraJ2Label8.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label8.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label8.Location = New System.Drawing.Point(8, 296)
        Me.fraJ2Label8.Name = "fraJ2Label8"
        Me.fraJ2Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label8.Size = New System.Drawing.Size(313, 17)
        Me.fraJ2Label8.TabIndex = 215
        Me.fraJ2Label8.Text = ":ALLOWABLE VALUES ARE [-100] TO [10000]"
        '
        'fraJ2LabelJcAng4
        '
        Me.fraJ2LabelJcAng4.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcAng4.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcAng4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcAng4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcAng4.Location = New System.Drawing.Point(8, 328)
        Me.fraJ2LabelJcAng4.Name = "fraJ2LabelJcAng4"
        Me.fraJ2LabelJcAng4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcAng4.Size = New System.Drawing.Size(201, 17)
        Me.fraJ2LabelJcAng4.TabIndex = 214
        Me.fraJ2LabelJcAng4.Text = "Pipe Angle (Degree) to Downstream Pipe"
        '
        'fraJ2Label7
        '
        Me.fraJ2Label7.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label7.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label7.Location = New System.Drawing.Point(8, 344)
        Me.fraJ2Label7.Name = "fraJ2Label7"
        Me.fraJ2Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label7.Size = New System.Drawing.Size(313, 21)
        Me.fraJ2Label7.TabIndex = 213
        Me.fraJ2Label7.Text = ":ALLOWABLE VALUES ARE [0] TO [90]"
        '
        'fraJ2LabelJcQQ2
        '
        Me.fraJ2LabelJcQQ2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcQQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcQQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcQQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcQQ2.Location = New System.Drawing.Point(368, 88)
        Me.fraJ2LabelJcQQ2.Name = "fraJ2LabelJcQQ2"
        Me.fraJ2LabelJcQQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcQQ2.Size = New System.Drawing.Size(217, 48)
        Me.fraJ2LabelJcQQ2.TabIndex = 212
        Me.fraJ2LabelJcQQ2.Text = "Downstream Pipeflow Equals the Sum of the Upstream and Lateral Flows:"
        '
        'fraJ2LabelJcXn2
        '
        Me.fraJ2LabelJcXn2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcXn2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcXn2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcXn2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcXn2.Location = New System.Drawing.Point(368, 184)
        Me.fraJ2LabelJcXn2.Name = "fraJ2LabelJcXn2"
        Me.fraJ2LabelJcXn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcXn2.Size = New System.Drawing.Size(209, 17)
        Me.fraJ2LabelJcXn2.TabIndex = 211
        Me.fraJ2LabelJcXn2.Text = "Pipe Friction Factor (Manning)"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(368, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(312, 17)
        Me.Label11.TabIndex = 210
        Me.Label11.Text = ":ALLOWABLE VALUES ARE [.008] TO [.9999]"
        '
        'fraJ2LabelJcS2
        '
        Me.fraJ2LabelJcS2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcS2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcS2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcS2.Location = New System.Drawing.Point(368, 232)
        Me.fraJ2LabelJcS2.Name = "fraJ2LabelJcS2"
        Me.fraJ2LabelJcS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcS2.Size = New System.Drawing.Size(201, 17)
        Me.fraJ2LabelJcS2.TabIndex = 209
        Me.fraJ2LabelJcS2.Text = "Pipe Slope (Decimal)"
        '
        'fraJ2Label12
        '
        Me.fraJ2Label12.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label12.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label12.Location = New System.Drawing.Point(368, 248)
        Me.fraJ2Label12.Name = "fraJ2Label12"
        Me.fraJ2Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label12.Size = New System.Drawing.Size(312, 17)
        Me.fraJ2Label12.TabIndex = 208
        Me.fraJ2Label12.Text = ":ALLOWABLE VALUES ARE [.0001] TO [.25]"
        '
        'fraJ2LabelJcFl2
        '
        Me.fraJ2LabelJcFl2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcFl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcFl2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcFl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcFl2.Location = New System.Drawing.Point(368, 280)
        Me.fraJ2LabelJcFl2.Name = "fraJ2LabelJcFl2"
        Me.fraJ2LabelJcFl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcFl2.Size = New System.Drawing.Size(201, 17)
        Me.fraJ2LabelJcFl2.TabIndex = 207
        Me.fraJ2LabelJcFl2.Text = "Pipe Flowline Elevation at Junction (feet)"
        '
        'fraJ2Label15
        '
        Me.fraJ2Label15.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label15.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label15.Location = New System.Drawing.Point(368, 296)
        Me.fraJ2Label15.Name = "fraJ2Label15"
        Me.fraJ2Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label15.Size = New System.Drawing.Size(312, 17)
        Me.fraJ2Label15.TabIndex = 206
        Me.fraJ2Label15.Text = ":ALLOWABLE VALUES ARE [-100] TO [10000]"
        '
        'fraJ2Label19
        '
        Me.fraJ2Label19.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2Label19.Location = New System.Drawing.Point(8, 72)
        Me.fraJ2Label19.Name = "fraJ2Label19"
        Me.fraJ2Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label19.Size = New System.Drawing.Size(225, 17)
        Me.fraJ2Label19.TabIndex = 205
        Me.fraJ2Label19.Text = "Data for Lateral 2"
        '
        'fraJ2Label10
        '
        Me.fraJ2Label10.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2Label10.Location = New System.Drawing.Point(368, 72)
        Me.fraJ2Label10.Name = "fraJ2Label10"
        Me.fraJ2Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label10.Size = New System.Drawing.Size(217, 17)
        Me.fraJ2Label10.TabIndex = 204
        Me.fraJ2Label10.Text = "Data for Downstream Mainline Pipe"
        '
        'fraJ2LabelJcD2
        '
        Me.fraJ2LabelJcD2.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2LabelJcD2.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2LabelJcD2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2LabelJcD2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraJ2LabelJcD2.Location = New System.Drawing.Point(368, 136)
        Me.fraJ2LabelJcD2.Name = "fraJ2LabelJcD2"
        Me.fraJ2LabelJcD2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2LabelJcD2.Size = New System.Drawing.Size(209, 17)
        Me.fraJ2LabelJcD2.TabIndex = 203
        Me.fraJ2LabelJcD2.Text = "Pipe Diameter (inches)"
        '
        'fraJ2Label13
        '
        Me.fraJ2Label13.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ2Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraJ2Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraJ2Label13.ForeColor = System.Drawing.Color.Blue
        Me.fraJ2Label13.Location = New System.Drawing.Point(368, 152)
        Me.fraJ2Label13.Name = "fraJ2Label13"
        Me.fraJ2Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraJ2Label13.Size = New System.Drawing.Size(312, 17)
        Me.fraJ2Label13.TabIndex = 202
        Me.fraJ2Label13.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
        '
        'fraJ1
        '
        Me.fraJ1.BackColor = System.Drawing.SystemColors.Control
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcD1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcXn1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcS1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcDepth2)
        Me.fraJ1.Controls.Add(Me.fraJ1BacktoMainSt)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcQQ1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcFl1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcAng1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcDepth1)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcQQ3)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcAng3)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcFl3)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcS3)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcXn3)
        Me.fraJ1.Controls.Add(Me.fraJ1TextJcD3)
        Me.fraJ1.Controls.Add(Me.fraJ1CmmJcNext)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelDepth1)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelD1)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelXn1)
        Me.fraJ1.Controls.Add(Me.fraJ1LabeJcS1)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelUserInput)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelDepth2)
        Me.fraJ1.Controls.Add(Me.fraJ1Label1)
        Me.fraJ1.Controls.Add(Me.fraJ1Label2)
        Me.fraJ1.Controls.Add(Me.fraJ1Label4)
        Me.fraJ1.Controls.Add(Me.fraJ1Label3)
        Me.fraJ1.Controls.Add(Me.fraJ1Label5)
        Me.fraJ1.Controls.Add(Me.fraJ1Label6)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelQQ1)
        Me.fraJ1.Controls.Add(Me.fraJ1LableDemo)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcFl1)
        Me.fraJ1.Controls.Add(Me.fraJ1Label8)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcAng1)
        Me.fraJ1.Controls.Add(Me.fraJ1Label7)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcQQ3)
        Me.fraJ1.Controls.Add(Me.fraJ1Label9)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcXn3)
        Me.fraJ1.Controls.Add(Me.fraJ1Label11)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcS3)
        Me.fraJ1.Controls.Add(Me.fraJ1Label12)
        Me.fraJ1.Controls.Add(Me.fraJ1LabelJcFl3)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
#End Region

End Class
