' Sets up a new empty CD or DVD cover document from a dialog. On load, the shared prg.inch flag is
' mirrored into the two unit buttons, and each button writes it back when it becomes checked. Each
' format button shows a preview image from the program's Daten folder. OK clears dokument(0), adds
' a document and gives dokument(1) the chosen format's size, key and pages. It then sizes the
' display from the current page using the screen DPI and repaints it.
Imports System.Drawing.Printing

Public Class FrmNeueCD

    Private Sub FrmNeueCD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked here raises the matching CheckedChanged handler, which writes the same
        ' value back to prg.inch, so loading leaves the flag unchanged.
        If prg.inch = True Then
            RadioButtonInch.Checked = True
        Else
            RadioButtonMM.Checked = True
        End If
    End Sub

    Private Sub RadioButtonMM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMM.CheckedChanged
        ' Only the button that becomes checked writes the flag; the event from the button being
        ' unchecked is ignored, so prg.inch follows whichever button ends up checked.
        If RadioButtonMM.Checked = True Then
            prg.inch = False
        End If
    End Sub

    Private Sub RadioButtonInch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonInch.CheckedChanged
        If RadioButtonInch.Checked = True Then
            prg.inch = True
        End If
    End Sub

    Private Sub ButtonAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbruch.Click
        ' Any unit change already made through the radio buttons has gone to prg.inch and stays
        ' after closing.
        Me.Close()
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim g As Graphics
        Dim pdcSettings As New PrinterSettings
        formmain.PanelSetiensteuerung.Visible = True
        sf.FileSelect = ""
        formmain.StatusBarPanel1.Text = "Dokument: "
        ' PrinterSettings margins are in hundredths of an inch, so skaliermm ends as the largest
        ' of the four default-printer margins in that unit.
        Dim skaliermm As Integer = pdcSettings.DefaultPageSettings.Margins.Left
        skaliermm = Math.Max(skaliermm, pdcSettings.DefaultPageSettings.Margins.Right)
        skaliermm = Math.Max(skaliermm, pdcSettings.DefaultPageSettings.Margins.Top)
        skaliermm = Math.Max(skaliermm, pdcSettings.DefaultPageSettings.Margins.Bottom)

        ' dokument(1), used in the With block below, is read after this clear and add, and
        ' ClassDokument.index is set to 1 to match it.
        dokument(0).clear()
        dokument(0).add()
        ClassDokument.index = 1
        formmain.Check_Menue()
        Dim indexrahmen As Integer
        With dokument(1)
                ' All sizes are in millimetres, also when inch is chosen for the display, and the
                ' pages have no margins.
                .randlinks = 0.0!
                .randoben = 0.0!
                .randrechts = 0.0!
                .randunten = 0.0!
                ' Only the first checked format button counts; each branch sets the document size,
                ' copies it into anzeige, sets Key and adds that format's pages.
                If RadioButton1.Checked = True Then
                    .breite = 121.5!
                    anzeige.Breite = 121.5!
                    .höhe = 121.5!
                    anzeige.Höhe = 121.5!
                    .Key = "CD-Standard"
                    .addSeite("cover") 'Seite 1
                    seite(1).breite = 121.5!
                    seite(1).höhe = 121.5!

                    .addSeite("inlay") 'Seite 2
                    seite(2).breite = 150.0!
                    seite(2).höhe = 117.5!

                    ' Left spine text frame on the inlay, rotated 270 degrees, 6 mm wide at x 0
                    ' and inset 3 mm at top and bottom.
                    indexrahmen = seite(2).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    schrift(schrift(0).getIndex(indexrahmen)).drehung90 = 270
                    rahmen(rahmen(0).getIndex(indexrahmen)).x = 0.0!
                    rahmen(rahmen(0).getIndex(indexrahmen)).y = 3.0!
                    ' With the 117.5 mm inlay this gives a frame height of 117.5 - 6 = 111.5 mm.
                    rahmen(rahmen(0).getIndex(indexrahmen)).höhe = seite(2).höhe - 6.0!
                    rahmen(rahmen(0).getIndex(indexrahmen)).breite = 6.0!

                    Dim indexrahmen2 As Integer
                    indexrahmen2 = seite(2).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    schrift(schrift(0).getIndex(indexrahmen2)).drehung90 = 90
                    ' Right spine frame, rotated 90 degrees, placed 6 mm from the right edge: 150
                    ' - 6 = 144 mm.
                    rahmen(rahmen(0).getIndex(indexrahmen2)).x = seite(2).breite - 6.0!
                    rahmen(rahmen(0).getIndex(indexrahmen2)).y = 3.0!
                    rahmen(rahmen(0).getIndex(indexrahmen2)).höhe = seite(2).höhe - 6.0!
                    rahmen(rahmen(0).getIndex(indexrahmen2)).breite = 6.0!


                ElseIf RadioButton5.Checked = True Then
                    .breite = 121.5!
                    anzeige.Breite = 121.5!
                    .höhe = 121.5!
                    anzeige.Höhe = 121.5!
                    .Key = "CD-Slim"
                    .addSeite("cover") 'Seite 1
                    seite(1).breite = 121.5!
                    seite(1).höhe = 121.5!

                    .addSeite("inlay") 'Seite 2
                    seite(2).breite = 121.5!
                    seite(2).höhe = 121.5!


                ElseIf RadioButton2.Checked = True Then
                    .breite = 124.0!
                    anzeige.Breite = 124.0!
                    .höhe = 124.0!
                    anzeige.Höhe = 124.0!
                    .Key = "CD-Papierbox"
                    .addSeite("Vorderseite")
                    .addSeite("Rückseite")

                ElseIf RadioButton3.Checked = True Then
                    .breite = 273.0!
                    anzeige.Breite = 273.0!
                    .höhe = 185.0!
                    anzeige.Höhe = 185.0!
                    .Key = "DVD-Box"
                    .addSeite("DVD-Box")
                    ' Both DVD formats are marked as landscape; the CD formats leave querformat as
                    ' it is.
                    .querformat = True
                ElseIf RadioButton4.Checked = True Then
                    .breite = 268.0!
                    anzeige.Breite = 268.0!
                    .höhe = 185.0!
                    anzeige.Höhe = 185.0!
                    .Key = "DVD-Slim"
                    .addSeite("DVD-Slim")
                    .querformat = True
                End If
                .seiteIndex = 1
        End With

        g = Me.CreateGraphics()
        ' Screen dots per inch divided by 25.4 gives pixels per millimetre, e.g. 96 dpi gives
        ' about 3.78.
        anzeige.x_mm = g.DpiX / 25.4!
        anzeige.y_mm = g.DpiY / 25.4!

        anzeige.Zoom = 1.0!
        formmain.TextBoxZoom.Text = ("Zoom " & CStr(anzeige.Zoom * 100.0!) & "%")
        anzeige.Seiten_id = dokument(1).seiteIndex
        ' The display size is reset to the current page's size, so for CD-Standard it becomes the
        ' 121.5 × 121.5 mm cover even though the inlay is larger.
        anzeige.Breite = seite(dokument(1).seiteIndex).breite
        anzeige.Höhe = seite(dokument(1).seiteIndex).höhe
        anzeige.init()
        anzeige.paint()

        tab.optionenLinks()
        tab.selectButtonLinks(2)

        formmain.Check_Menue() 'setzt die Hacken im Menue
        ' PerformClick runs that menu item's Click handler as if the user had chosen it, after the
        ' zoom of 100% set above.
        formmain.ToolStripMenuItemZFullSide.PerformClick()

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            ' DVD-Box and DVD-Slim (RadioButton4) show the same VorschauDVD.jpg preview; the path
            ' is passed through sf.datei before loading.
            PictureBoxPreview.Image = System.Drawing.Image.FromFile(sf.datei(sf.PfadProgramm & "\Daten\VorschauDVD.jpg"))
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            PictureBoxPreview.Image = System.Drawing.Image.FromFile(sf.datei(sf.PfadProgramm & "\Daten\VorschauPapier.jpg"))
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            PictureBoxPreview.Image = System.Drawing.Image.FromFile(sf.datei(sf.PfadProgramm & "\Daten\VorschauCD.jpg"))
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            PictureBoxPreview.Image = System.Drawing.Image.FromFile(sf.datei(sf.PfadProgramm & "\Daten\VorschauDVD.jpg"))
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            PictureBoxPreview.Image = System.Drawing.Image.FromFile(sf.datei(sf.PfadProgramm & "\Daten\VorschauCDSlim.jpg"))
        End If
    End Sub
End Class
