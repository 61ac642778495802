Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new document for the running product. Business cards, labels and CD covers are set
    ''' up by their wizards; the other products get one page in the format of seite_std, and the
    ''' calendar also gets a calendar that fills the page inside its margins. A greeting card gets
    ''' the A4 print layout of FrmDruck and its back page.
    ''' </summary>
    Private Sub ToolStripMenuItemNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemNew.Click, ToolStripButtonNew.Click, ButtonNeu.Click
        If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then
            FrmNeueVisitenkarte.Änderung = False
            FrmNeueVisitenkarte.ShowDialog()
        ElseIf sf.ProgrammName = "SF-CDHülle" Then
            FrmNeueCD.ShowDialog()
        Else
            PanelSetiensteuerung.Visible = True
            sf.FileSelect = ""
            StatusBarPanel1.Text = "Dokument: "
            ' Clearing and adding leaves the new document at index 1.
            dokument(0).clear()
            dokument(0).add()
            ClassDokument.index = 1
            dokument(1).addSeite("Vorderseite")
            If sf.ProgrammName = "SF-Kalender" Then
                ' The id is taken first: adding the frame replaces the rahmen array.
                Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Kalender)
                With rahmen(rahmen(0).getIndex(id))
                    .x = seite(1).randlinks
                    .y = seite(1).randoben
                    .breite = seite(1).breite - seite(1).randlinks - seite(1).randrechts
                    .höhe = seite(1).höhe - seite(1).randoben - seite(1).randunten
                End With
            End If
            If sf.ProgrammName = "SF-Karte" Then
                dokument(1).Key = "A4"
                dokument(1).addSeite("Rückseite")
            End If
            dokument(1).seiteIndex = 1
            anzeige.Breite = dokument(1).breite
            anzeige.Höhe = dokument(1).höhe
            anzeige.init()
            anzeige.paint()
            tab.optionenLinks()
            Check_Menue()
            ToolStripMenuItemZFullSide.PerformClick()
        End If
    End Sub

    Private Sub ToolStripMenuItemOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOpen.Click, ToolStripButtonOpen.Click, ButtonLaden.Click
        OpenFileDialog1.InitialDirectory = sf.PfadEigeneDateien
        OpenFileDialog1.Filter = sprache.GetString(sf.ProgrammName) & " (*." & sf.ProgrammExtension & ")|*." & sf.ProgrammExtension
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim vorher As ClassDokument = dokument(1)
            daten.laden(OpenFileDialog1.FileName)
            ' The left side shows the settings of the loaded document, as after loading at start. A
            ' refused or missing file leaves the document and its selected frames as they were.
            If dokument(1) IsNot vorher Then tab.optionenLinks()
        End If
    End Sub

    ''' <summary>
    ''' Opens one of the recent files that ClassDaten.speichern and FrmMain_Load list as Datei1..5.
    ''' </summary>
    Private Sub ToolStripMenuItemDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDatei1.Click, ToolStripMenuItemDatei2.Click, ToolStripMenuItemDatei3.Click, ToolStripMenuItemDatei4.Click, ToolStripMenuItemDatei5.Click
        Dim einträge() As Object = {ToolStripMenuItemDatei1, ToolStripMenuItemDatei2, ToolStripMenuItemDatei3, ToolStripMenuItemDatei4, ToolStripMenuItemDatei5}
        Dim dateien() As String = {prg.DateiLast1, prg.DateiLast2, prg.DateiLast3, prg.DateiLast4, prg.DateiLast5}
        Dim vorher As ClassDokument = dokument(1)
        daten.laden(dateien(Array.IndexOf(einträge, sender)))
        If dokument(1) IsNot vorher Then tab.optionenLinks()
    End Sub

    ''' <summary>
    ''' Saves to the selected file; a document without a file yet is saved as.
    ''' </summary>
    Private Sub ToolStripMenuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSave.Click, ToolStripButtonSave.Click
        If sf.FileSelect = "" Then
            speichernAls()
        Else
            daten.speichern(sf.FileSelect)
        End If
    End Sub

    Private Sub ToolStripMenuItemSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSaveAs.Click
        speichernAls()
    End Sub

    ''' <summary>
    ''' Asks for a file name of the product's type, starting with the selected file, and saves the
    ''' document there. Cancel saves nothing.
    ''' </summary>
    Private Sub speichernAls()
        SaveFileDialog1.InitialDirectory = sf.PfadEigeneDateien
        SaveFileDialog1.Filter = sprache.GetString(sf.ProgrammName) + " (*." + sf.ProgrammExtension + " )|*." + sf.ProgrammExtension
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.FileName = sf.FileSelect
        SaveFileDialog1.DefaultExt = "*." + sf.ProgrammExtension
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then daten.speichern(SaveFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Saves the current page as a picture at prg.DpiExport; a name ending in .png gives PNG, any
    ''' other JPEG.
    ''' </summary>
    Private Sub ToolStripMenuItemImageExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemImageExport.Click
        SaveFileDialog1.Filter = "PNG (*.png)|*.png|JPEG (*.jpg)|*.jpg"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.DefaultExt = "png"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim bild As Bitmap = seiteAlsBild(ClassSeite.index, prg.DpiExport)
            bild.Save(SaveFileDialog1.FileName, If(LCase(Path.GetExtension(SaveFileDialog1.FileName)) = ".png", Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
            bild.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Renders page i on white at dpi dots per inch, as printed (prg.drucken), without the screen
    ''' extras.
    ''' </summary>
    Friend Function seiteAlsBild(ByVal i As Integer, ByVal dpi As Integer) As Bitmap
        ' Pixel size is the page size in inches times the resolution, e.g. 210 mm at 300 dpi
        ' gives 2480 pixels.
        Dim bild As New Bitmap(CInt(sf.MMinZoll(seite(i).breite) * dpi), CInt(sf.MMinZoll(seite(i).höhe) * dpi), Imaging.PixelFormat.Format24bppRgb)
        Dim g As Graphics = Graphics.FromImage(bild)
        g.Clear(Color.White)
        g.PageUnit = GraphicsUnit.Millimeter
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' The page is drawn as at 96 dpi and scaled up to the wanted resolution.
        g.ScaleTransform(dpi / 96, dpi / 96)
        prg.drucken = True
        seite(i).paint(g)
        prg.drucken = False
        g.Dispose()
        Return bild
    End Function

    ''' <summary>
    ''' The default instance is used, because ButtonFeiertage selects its tab after this returns.
    ''' It is disposed after closing: Mono loads a form again on each ShowDialog, and the Load of
    ''' FrmOptionen only works once, so the next open gets a new default instance.
    ''' </summary>
    Private Sub ToolStripMenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSettings.Click
        FrmOptionen.ShowDialog()
        FrmOptionen.Dispose()
    End Sub

    ''' <summary>
    ''' Closing the window asks about saving in FrmMain_FormClosing and FrmMain_Closing.
    ''' </summary>
    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the settings for the next start, where ModInit.main reads them with parameterLaden.
    ''' </summary>
    Private Sub FrmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        prg.parameterSpeichern()
    End Sub
End Class
