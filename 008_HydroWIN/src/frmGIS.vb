' Partial designer half of a Windows Forms dialog that declares its controls: nine buttons, three
' print buttons in a group box, lettered labels, and dozens of line shapes hosted by one shape
' container. The constructor runs the base Form setup and then InitializeComponent to build those
' controls. Dispose releases the components container before the base form tears itself down. The
' WithEvents fields let event handlers declared with Handles clauses in the form's other partial
' half bind to these controls automatically.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmGIS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to the tooltip's events; it
    ''' only supplies hover text for other controls.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmd3DI As System.Windows.Forms.Button
    Public WithEvents cmd3DH As System.Windows.Forms.Button
    Public WithEvents cmd3DG As System.Windows.Forms.Button
    Public WithEvents cmd3DF As System.Windows.Forms.Button
    Public WithEvents cmd3DE As System.Windows.Forms.Button
    Public WithEvents cmd3DD As System.Windows.Forms.Button
    Public WithEvents cmd3DC As System.Windows.Forms.Button
    Public WithEvents cmd3DB As System.Windows.Forms.Button
    Public WithEvents cmd3DA As System.Windows.Forms.Button
    Public WithEvents cmdPrintSubareas As System.Windows.Forms.Button
    Public WithEvents cmdPrintLinks As System.Windows.Forms.Button
    Public WithEvents cmdPrintNodes As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite the frm prefix this is a GroupBox inside the form, holding the three print buttons
    ''' declared above it.
    ''' </summary>
    Public WithEvents frmPrint As System.Windows.Forms.GroupBox
    Friend WithEvents lblI As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks LineShape objects are not Controls and cannot sit on the form directly; each is
    ''' drawn by ShapeContainer1, so removing the container leaves them invisible.
    ''' </summary>
    Friend WithEvents Line43 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line42 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line41 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line40 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line39 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblF As System.Windows.Forms.Label
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents Line38 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line37 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line36 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line35 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line34 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line33 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line32 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line31 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line30 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line29 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblH As System.Windows.Forms.Label
    Friend WithEvents Line28 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line27 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line26 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line25 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line23 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents Line21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line19 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblC As System.Windows.Forms.Label
    Friend WithEvents Line11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents Line6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblA As System.Windows.Forms.Label
    ''' <summary>
    ''' Single host for every LineShape above; it must be added to the form's Controls for the lines
    ''' to paint.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    ''' <summary>
    ''' A Const in a class without a modifier is Private, so this string is visible only inside
    ''' frmGIS.
    ''' </summary>
    Const copyright As String = "Copyright (c) 1996-2013 Contoso Labs, Ltd.   All Rights Reserved"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form must finish constructing before InitializeComponent adds child controls
        ' and sets form properties.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' True when called through Dispose(), false from the finalizer, where other managed
        ' objects may already be finalized and must not be touched.
        If Disposing Then
            ' The container can still be Nothing when no designer component needed one, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub
End Class
