Option Strict Off
Option Explicit On
''' <summary>
''' Sudden pipe reduction (Kvar 7): the enlargement form's boxes and checks under its own captions; flow q, upstream
''' diameter diam1 and downstream diameter diam (carried), written as q, diam1, diam, the reverse of Kvar 4.
''' </summary>
Friend Class Frmreduct
	Inherits Frmenlarg

	Public Sub New()
		MyBase.New()
		Me.LabelUserInput.Text = "--- Data Entry for Sudden Pipe Reduction ---"
		Me.Name = "Frmreduct"
		Me.Text = "Sudden Pipe Reduction"
	End Sub

	Protected Overrides Sub WriteLink()
		ProcessLink(Me, q, diam1, diam)
	End Sub
End Class
