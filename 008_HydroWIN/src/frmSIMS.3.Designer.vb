Imports Microsoft.VisualBasic.PowerPacks

Partial Class frmSIMS
    Inherits System.Windows.Forms.Form

    Public WithEvents Line1 As LineShape
    Public WithEvents Shape7 As RectangleShape
    Public WithEvents Shape6 As RectangleShape
    Public WithEvents lblName As Label
    Public WithEvents Line43 As LineShape
    Public WithEvents Line63 As LineShape
    Public WithEvents Line12 As LineShape
    Public WithEvents Line14 As LineShape
    Public WithEvents Line16 As LineShape
    Public WithEvents Line17 As LineShape
    Public WithEvents Line18 As LineShape
    Public WithEvents Line19 As LineShape
    Public WithEvents Line20 As LineShape
    Public WithEvents Line21 As LineShape
    Public WithEvents Line22 As LineShape
    Public WithEvents Line31 As LineShape
    Public WithEvents Line32 As LineShape
    Public WithEvents Line34 As LineShape
    Public WithEvents Line42 As LineShape
    Public WithEvents Line45 As LineShape
    Public WithEvents Line53 As LineShape
    Public WithEvents Label1 As Label
    Public WithEvents fraHydroLINK As GroupBox
    Public WithEvents picStep02 As PictureBox
    Public WithEvents ShapeContainer1 As ShapeContainer
End Class
