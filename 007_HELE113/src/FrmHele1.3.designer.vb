Partial Class FrmHele1
    Inherits System.Windows.Forms.Form
#Region "Stormwater Flow"

    Public WithEvents fraSTFTextStGutter As System.Windows.Forms.TextBox
    Public WithEvents fraSTFTextStXlip As System.Windows.Forms.TextBox
    Public WithEvents fraSTFTextStGhike As System.Windows.Forms.TextBox
    Public WithEvents fraSTFTextStIwidth As System.Windows.Forms.TextBox
    Public WithEvents fraSTFTextStSlope As System.Windows.Forms.TextBox
    Public WithEvents fraSTFTextStCurb As System.Windows.Forms.TextBox

    Public WithEvents fraSTFLabelStGrade As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStManning As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStHalfwidth As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStXwidth As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelUserInput As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStDepth As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel1 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel2 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel4 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel3 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel5 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel6 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStQ As System.Windows.Forms.Label
    Public WithEvents fraSTFLableDemo As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStXfalli As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel8 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStXfallo As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel7 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStCurb As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel9 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStGutter As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel10 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel11 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStXlip As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel12 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel13 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStGhike As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel14 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel15 As System.Windows.Forms.Label
    Public WithEvents fraSTFLabelStIwidth As System.Windows.Forms.Label
    Public WithEvents fraSTFLabel16 As System.Windows.Forms.Label

    Public WithEvents fraSTF As System.Windows.Forms.GroupBox
#End Region
#Region "Water Flow in Streets"
    Public WithEvents fraUSTcmddepthst As System.Windows.Forms.Button
    Public WithEvents fraUSTcmdflowst As System.Windows.Forms.Button
    Public WithEvents fraUSTcmdbackst As System.Windows.Forms.Button
    Public WithEvents fraUST As System.Windows.Forms.GroupBox
#End Region
#Region "Pipe Flow"
    Public WithEvents fraPFTextPipeDia As System.Windows.Forms.TextBox
    Public WithEvents fraPFTextPipeDepth As System.Windows.Forms.TextBox
    Public WithEvents fraPFTextPipeSlope As System.Windows.Forms.TextBox
    Public WithEvents fraPFTextPipeMannings As System.Windows.Forms.TextBox
    Public WithEvents fraPFCalculatePipeFlow As System.Windows.Forms.Button
    Public WithEvents fraPFBacktoMain As System.Windows.Forms.Button
    Public WithEvents fraPFBackaPage As System.Windows.Forms.Button
    Public WithEvents fraPFTextPipeQ As System.Windows.Forms.TextBox

    Public WithEvents fraPFLabelPipeDia As System.Windows.Forms.Label
    Public WithEvents fraPFLabelPipeDepth As System.Windows.Forms.Label
    Public WithEvents fraPFLabelPipeSlope As System.Windows.Forms.Label
    Public WithEvents fraPFLabelPipeMannings As System.Windows.Forms.Label
    Public WithEvents fraPFLabelUserInput As System.Windows.Forms.Label
    Public WithEvents fraPFLabel1 As System.Windows.Forms.Label
    Public WithEvents fraPFLabel3 As System.Windows.Forms.Label
    Public WithEvents fraPFLabel5 As System.Windows.Forms.Label
    Public WithEvents fraPFLabel6 As System.Windows.Forms.Label
    Public WithEvents fraPFLableDemo As System.Windows.Forms.Label
#End Region
End Class
