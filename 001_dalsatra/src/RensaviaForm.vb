' Declares the controls of a Windows Forms window as public WithEvents fields: seven text boxes, a
' set of labels and two PowerPacks line shapes with the shape container that hosts them. Because
' the fields are WithEvents, any handler on this class that names one of them in a Handles clause
' is hooked up again whenever that field is assigned.
Partial Class RensaviaForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields, so code outside the form can read or set these text boxes directly as well as
    ''' through their events.
    ''' </summary>
    Public WithEvents TxtRatRV As System.Windows.Forms.TextBox
    Public WithEvents TxtRatLA As System.Windows.Forms.TextBox
    Public WithEvents TxtRatMora As System.Windows.Forms.TextBox
    Public WithEvents TxtRatCL As System.Windows.Forms.TextBox
    Public WithEvents TxtRatSJ As System.Windows.Forms.TextBox
    Public WithEvents TxtRatKN As System.Windows.Forms.TextBox
    Public WithEvents TxtRatSB As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LineShape is not a Control, so it appears only after it is added to the Shapes collection
    ''' of a ShapeContainer.
    ''' </summary>
    Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Container control for Line1 and Line2, which draws the shapes added to it on top of the
    ''' form.
    ''' </summary>
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
