Partial Class FrmHele1
	Inherits System.Windows.Forms.Form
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
	Public WithEvents fraJ2TextJcD4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcXn4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcS4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2CalculateJcFlow As System.Windows.Forms.Button
	Public WithEvents fraJ2BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents fraJ2BackaPageSt As System.Windows.Forms.Button
	Public WithEvents fraJ2TextJcQQ4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcFl4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcAng4 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcQQ2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcFl2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcS2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcXn2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2TextJcD2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ2LabelD4 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelXn4 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabeJcS4 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelUserInput As System.Windows.Forms.Label
	Public WithEvents fraJ2Label4 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label3 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label5 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label6 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelQQ4 As System.Windows.Forms.Label
	Public WithEvents fraJ2LableDemo As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcFl4 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label8 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcAng4 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label7 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcQQ2 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcXn2 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcS2 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label12 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcFl2 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label15 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label19 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label10 As System.Windows.Forms.Label
	Public WithEvents fraJ2LabelJcD2 As System.Windows.Forms.Label
	Public WithEvents fraJ2Label13 As System.Windows.Forms.Label
	Public WithEvents fraJ2 As System.Windows.Forms.GroupBox
	Public WithEvents fraJ1TextJcD1 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1TextJcXn1 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1TextJcS1 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1TextJcDepth2 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1BacktoMainSt As System.Windows.Forms.Button
	Public WithEvents fraJ1TextJcQQ1 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1TextJcFl1 As System.Windows.Forms.TextBox
	Public WithEvents fraJ1TextJcAng1 As System.Windows.Forms.TextBox
#End Region
End Class
