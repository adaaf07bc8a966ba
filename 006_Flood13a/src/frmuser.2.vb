' Declares the text boxes and labels held by a Windows Forms form as part of a partial class. Each
' is a public WithEvents field, so code outside the form can read or replace it directly, and any
' handler in the class with a Handles clause follows whichever control the field currently holds.
' Until the class assigns them, every field here is Nothing.
Partial Friend Class frmuser
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The text boxes form three interleaved runs: txtint31 to txtint38, txtf21 to txtf28 and
    ''' txtf31 to txtf37, each listed in descending order. Declaration order has no effect on layout
    ''' or tab order.
    ''' </summary>
    Public WithEvents txtint38 As System.Windows.Forms.TextBox
    Public WithEvents txtf28 As System.Windows.Forms.TextBox
    Public WithEvents txtf37 As System.Windows.Forms.TextBox
    Public WithEvents txtint37 As System.Windows.Forms.TextBox
    Public WithEvents txtf27 As System.Windows.Forms.TextBox
    Public WithEvents txtf36 As System.Windows.Forms.TextBox
    Public WithEvents txtint36 As System.Windows.Forms.TextBox
    Public WithEvents txtf26 As System.Windows.Forms.TextBox
    Public WithEvents txtf35 As System.Windows.Forms.TextBox
    Public WithEvents txtint35 As System.Windows.Forms.TextBox
    Public WithEvents txtf25 As System.Windows.Forms.TextBox
    Public WithEvents txtf34 As System.Windows.Forms.TextBox
    Public WithEvents txtint34 As System.Windows.Forms.TextBox
    Public WithEvents txtf24 As System.Windows.Forms.TextBox
    Public WithEvents txtf33 As System.Windows.Forms.TextBox
    Public WithEvents txtint33 As System.Windows.Forms.TextBox
    Public WithEvents txtf23 As System.Windows.Forms.TextBox
    Public WithEvents txtf32 As System.Windows.Forms.TextBox
    Public WithEvents txtint32 As System.Windows.Forms.TextBox
    Public WithEvents txtf22 As System.Windows.Forms.TextBox
    Public WithEvents txtf31 As System.Windows.Forms.TextBox
    Public WithEvents txtint31 As System.Windows.Forms.TextBox
    Public WithEvents txtf21 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Like the text boxes, each label is WithEvents. A Handles clause on one attaches when the
    ''' field is assigned and detaches when it is reassigned or set to Nothing.
    ''' </summary>
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents LabelDemo As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
End Class
