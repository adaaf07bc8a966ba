' Explains a GIS modeling workflow through nine picture buttons (cmd3DA to cmd3DI). Each button
' reveals one image on the shared frmImages form, pins it to that form's top-left corner and lays
' out the caption area with lblPosition. It then fills the caption with a fixed paragraph and
' shows frmImages modally. Load sizes and centers the window in twips and loads every button
' bitmap from under rensaviaPath, so those files must exist before the form opens. Three print
' buttons only store a relative text file path in the shared FnamePath and then call CallHelp.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmGIS
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the nine picture handlers follows the same sequence: show one image, place it at the
    ''' origin, lay out the caption, set its text, then open frmImages modally.
    ''' </summary>
    Private Sub cmd3DA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DA.Click
        frmImages.imgA1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        ' Both coordinates are zero twips, which converts to zero pixels at any DPI, so the image
        ' lands in the top-left corner of frmImages.
        TmpLeft = 0
        TmpTop = 0
        ' Passing X Or Y as the specified bounds makes SetBounds apply only the location, so the
        ' two zero size arguments are ignored and the image keeps its designed size.
        frmImages.imgA1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        ' lblPosition only touches lblBlank and lblTEXT, so calling it before or after placing the
        ' image gives the same layout.
        lblPosition()
        Dim TmpString As Object
        ' The paragraph is built piece by piece with &, and every fragment except the last ends in
        ' a space so words don't run together when joined.
        TmpString = "GIS graphical layers of various forms of "
        TmpString = TmpString & "information can be defined "
        TmpString = TmpString & "using your selected GIS.  Generally, "
        TmpString = TmpString & "the key layers involved are as shown "
        TmpString = TmpString & "in the graphic."
        frmImages.lblTEXT.Text = TmpString
        ' ShowDialog blocks this handler until frmImages is closed, so no other picture button can
        ' be pressed while a picture is open.
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DB.Click
        frmImages.imgB1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgB1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        ' Each doubled quote mark inside the literal produces one quote character, so the caption
        ' shows the word intelligent inside quotes.
        TmpString = "The ""intelligent"" layers provide the "
        TmpString = TmpString & "hydrologic parameter data needed for "
        TmpString = TmpString & "defining computer modeling input on a "
        TmpString = TmpString & "subarea basis.  Generally, the ""intelligent"" "
        TmpString = TmpString & "layers include the model subareas, rainfall "
        TmpString = TmpString & "isohyetals, soil group and land use maps. "
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DC.Click
        ' Here lblPosition runs before the image is shown rather than after it, and because the
        ' two steps touch different controls the result matches the other handlers.
        lblPosition()
        frmImages.imgC1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgC1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        Dim TmpString As Object
        TmpString = "The ""Polygon Processor"" determines the spatial "
        TmpString = TmpString & "properties of each intelligent layer "
        TmpString = TmpString & "parameter value with respect to each "
        TmpString = TmpString & "subarea.  Your GIS normally provides "
        TmpString = TmpString & "this function."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DD.Click
        frmImages.imgD1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgD1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "The results of the polygon processing function "
        TmpString = TmpString & "provide a tabulation of land use "
        TmpString = TmpString & "versus soil group proportions and "
        TmpString = TmpString & "area, subarea size, and subarea "
        TmpString = TmpString & "rainfall values."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DE.Click
        frmImages.imgE1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgE1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "The numeric data base stores the polygon "
        TmpString = TmpString & "processing results, hydrologic modeling "
        TmpString = TmpString & "results, management analysis results, "
        TmpString = TmpString & "and other data for communication "
        TmpString = TmpString & "with other software.  You can print out "
        TmpString = TmpString & "the RMG ASCII file data base specifications."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DF.Click
        frmImages.imgF1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgF1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "Other software packages access data and computed "
        TmpString = TmpString & "results from the numeric data base "
        TmpString = TmpString & "and then also stores the new "
        TmpString = TmpString & "information in the numeric "
        TmpString = TmpString & "data bases."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DG.Click
        frmImages.imgG1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgG1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "The RMG library of programs includes several "
        TmpString = TmpString & "linkages to numeric data bases "
        TmpString = TmpString & "for various hydrologic modeling "
        TmpString = TmpString & "criteria and objectives."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DH.Click
        frmImages.imgH1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgH1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "Each Agency may have a specialized computer "
        TmpString = TmpString & "modeling format, procedure, or "
        TmpString = TmpString & "criteria."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmd3DI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd3DI.Click
        frmImages.imgI1.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        TmpLeft = 0
        TmpTop = 0
        frmImages.imgI1.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        lblPosition()
        Dim TmpString As Object
        TmpString = "Computer graphical displays of modeling results "
        TmpString = TmpString & "include graphical data from the GIS "
        TmpString = TmpString & "as well as information accessed from "
        TmpString = TmpString & "the numeric data bases.  This linkage "
        TmpString = TmpString & "is generally a function provided "
        TmpString = TmpString & "by your GIS."
        frmImages.lblTEXT.Text = TmpString
        frmImages.ShowDialog()
    End Sub

    Private Sub cmdDONE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDONE.Click
        Me.Close()
    End Sub

    Private Sub cmdINFO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdINFO.Click
        frmGISMSG()
    End Sub

    Private Sub cmdPrintLinks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintLinks.Click
        ' The file choice reaches CallHelp only through the shared FnamePath variable, since no
        ' argument is passed, so this assignment has to come first. Unlike the Load paths, this
        ' path is not prefixed with rensaviaPath or passed through Replace.
        FnamePath = "hydrosft\gis\link.txt"
        CallHelp()
    End Sub

    Private Sub cmdPrintNodes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintNodes.Click
        ' Same pattern as the links button, but with the nodal file.
        FnamePath = "hydrosft\gis\nodal.txt"
        CallHelp()
    End Sub

    Private Sub cmdPrintSubareas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintSubareas.Click
        FnamePath = "hydrosft\gis\subarea.txt"
        CallHelp()
    End Sub

    Private Sub frmGIS_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Runs each time the form regains focus, so any other cursor shape set before activation
        ' is replaced by the default for this form.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Label1.Text = "Copyright " & VB.Chr(169) & " 1996-2013 Riverbend Modeling Group"
    End Sub

    Private Sub frmGIS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Sizes are kept in twips and converted per axis, because twips per pixel depends on the
        ' horizontal and vertical DPI. At 96 DPI (15 twips per pixel) this gives 471 by 603
        ' pixels.
        Me.Height = VB6.TwipsToPixelsY(7065)
        Me.Width = VB6.TwipsToPixelsX(9045)
        ' Centering converts the screen width and form width to twips, halves the difference and
        ' converts back. With a 1920-pixel screen at 96 DPI, (28800 - 9045) / 2 = 9877.5 twips,
        ' about 658 pixels. Width must already be set above, since this line reads Me.Width. Only
        ' the primary screen is used.
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        ' Vertical centering works the same way. With a 1080-pixel screen, (16200 - 7065) / 2 =
        ' 4567.5 twips, about 304 pixels. A form taller than the screen would get a negative Top.
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
        ' Image.FromFile throws if a bitmap is missing under rensaviaPath, and that stops the rest of
        ' Load. The files stay open for as long as the images are held.
        cmd3DA.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3da.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' rensaviaPath is joined directly to the relative path, so it must already end in a
        ' separator. Replace then swaps each backslash for the platform separator, which leaves
        ' the path unchanged on Windows.
        cmd3DB.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3db.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DC.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3dc.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DD.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3dd.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DE.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3de.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DF.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3df.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DG.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3dg.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DH.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3dh.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmd3DI.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\cmd3di.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    ''' <summary>
    ''' Lays out the caption area of frmImages, with lblBlank as a band under the picture and
    ''' lblTEXT sitting inside it. Every picture handler calls this, so the caption lands in the
    ''' same place whichever image is shown.
    ''' </summary>
    Private Sub lblPosition()
        frmImages.lblBlank.Visible = True
        Dim TmpLeft As Object
        Dim TmpTop As Object
        Dim tmpHeight As Object
        Dim tmpWidth As Object
        TmpLeft = 0
        ' lblBlank spans 0 to 6750 twips across and 5280 to 6125 down. At 15 twips per pixel its
        ' top is at 352 pixels.
        TmpTop = 5280
        tmpWidth = 6750
        tmpHeight = 845
        frmImages.lblBlank.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), VB6.TwipsToPixelsX(tmpWidth), VB6.TwipsToPixelsY(tmpHeight))
        frmImages.lblTEXT.Visible = True
        ' lblTEXT is inset within lblBlank. Its left edge is at 80 twips and its top at 5315,
        ' which is 35 below the band's top. Its right edge is 80 + 6555 = 6635, 115 short of 6750,
        ' and its bottom is 5315 + 775 = 6090, 35 above 6125.
        TmpLeft = 80
        TmpTop = 5315
        tmpWidth = 6555
        tmpHeight = 775
        ' No BoundsSpecified is passed here, so all four values are applied, each converted on its
        ' own axis.
        frmImages.lblTEXT.SetBounds(VB6.TwipsToPixelsX(TmpLeft), VB6.TwipsToPixelsY(TmpTop), VB6.TwipsToPixelsX(tmpWidth), VB6.TwipsToPixelsY(tmpHeight))
    End Sub
End Class
