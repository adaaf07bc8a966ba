Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmfile
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Hides this form and FrmPipe, shows FrmCont, then relabels its diameter and flow fields:
	''' UnitsValue 0 gives inch and cfs labels with their ranges, and any other value gives mm and
	''' cu m/s labels.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Hide()
		FrmCont.Show()
		FrmPipe.Hide()
		If UnitsValue = 0 Then
			FrmCont.Controls.Item("lbldiam").Text = "Pipe Diameter (inches)"
			FrmCont.Controls.Item("Label18").Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
			FrmCont.Controls.Item("lblq").Text = "Flow Rate (cfs)"
			FrmCont.Controls.Item("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [100000]"
		Else
			FrmCont.Controls.Item("lbldiam").Text = "Pipe Diameter (mm)"
			FrmCont.Controls.Item("Label18").Text = ":ALLOWABLE VALUES ARE [75] TO [6000]"
			FrmCont.Controls.Item("lblq").Text = "Flow Rate (cu m/s)"
			FrmCont.Controls.Item("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [3000]"
		End If
		' Any nonzero Kauth shows LableDemo; nothing here hides it again.
		If Not Kauth = 0 Then
			FrmCont.Controls.Item("LableDemo").Visible = CBool("True")
		End If
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Hide()
		CommonDialog1Open.Filter = "Pipeflow Input Files (*.hgl)|*.hgl|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
		CommonDialog1Open.FilterIndex = 1
		CommonDialog1Open.FileName = ""
		'UPGRADE_WARNING: Dir has a new behavior.
		On Error GoTo L0
		' Cancelling the dialog shows this form again and leaves pipefile unchanged.
		If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
			Me.Show()
			Exit Sub
		End If
		' pipefile is set for every ProcessValue, but only ProcessValue 1 leads on to another
		' form; otherwise this form stays hidden.
		pipefile = CommonDialog1Open.FileName
		If ProcessValue = 1 Then
			' When the chosen file already exists, control returns to this form; a new name goes
			' to FrmCont with the same labels as Command1.
			If fileexists(pipefile) Then
				Me.Show()
			Else
				FrmCont.Show()
				FrmPipe.Hide()
				If UnitsValue = 0 Then
					FrmCont.Controls.Item("lbldiam").Text = "Pipe Diameter (inches)"
					FrmCont.Controls.Item("Label18").Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
					FrmCont.Controls.Item("lblq").Text = "Flow Rate (cfs)"
					FrmCont.Controls.Item("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [100000]"
				Else
					FrmCont.Controls.Item("lbldiam").Text = "Pipe Diameter (mm)"
					FrmCont.Controls.Item("Label18").Text = ":ALLOWABLE VALUES ARE [75] TO [6000]"
					FrmCont.Controls.Item("lblq").Text = "Flow Rate (cu m/s)"
					FrmCont.Controls.Item("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [3000]"
				End If
				If Not Kauth = 0 Then
					FrmCont.Controls.Item("LableDemo").Visible = CBool("True")
				End If
			End If
		End If
L0: 
		
	End Sub
	
	Function fileexists(ByRef filename As String) As Boolean
		
		On Error Resume Next
		
		' Dir returns an empty string when nothing matches; if Dir raises an error, the assignment
		' is skipped and the result stays False.
		fileexists = Not Dir(filename) = vbNullString
		
	End Function
End Class
