Imports System.Drawing.Imaging

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Vorlagen"
    ''' <summary>
    ''' Admin › Save as Background/Frame/Design/Font: the selected frame and a copy of its content
    ''' become a gallery template of that kind, and Vorlagen.dat is written again with all
    ''' templates. Font takes a text frame, the others a shape frame; any other selection saves
    ''' nothing.
    ''' </summary>
    Private Sub ToolStripMenuItemSaveAsBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSaveAsBackground.Click, ToolStripMenuItemSaveAsFrame.Click, ToolStripMenuItemSaveAsDesign.Click, ToolStripMenuItemSaveAsFont.Click
        Dim vorlage As ClassRahmen = rahmen(ClassRahmen.index).copy()
        If sender Is ToolStripMenuItemSaveAsFont Then
            If vorlage.typ <> ClassRahmen.MyRahmentyp.Schrift Then Exit Sub
            prg.addFonts(vorlage, schrift(0).copy(schrift(schrift(0).getIndex(vorlage.id))))
        Else
            If vorlage.typ <> ClassRahmen.MyRahmentyp.Form Then Exit Sub
            Dim form As ClassForm = formen(0).copy(formen(formen(0).getIndex(vorlage.id)))
            If sender Is ToolStripMenuItemSaveAsBackground Then prg.addBackgrounds(vorlage, form)
            If sender Is ToolStripMenuItemSaveAsFrame Then prg.addFrames(vorlage, form)
            If sender Is ToolStripMenuItemSaveAsDesign Then prg.addDesign(vorlage, form)
        End If
        prg.saveVorlagen()
    End Sub

    Private Sub ToolStripMenuItemTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTest.Click
        ' Nothing in the program says what this developer entry tried out, so it does nothing.
    End Sub

    ''' <summary>
    ''' Hilfe › Mehr Hintergrundmuster laden: each picked picture is copied into the pattern folder
    ''' under the next number as SF_Muster####.jpg, with a 60 × 60 SF_MusterKlein####.jpg beside it
    ''' that is added to prg.muster, so it is a pattern from now on and after a restart.
    ''' </summary>
    Private Sub ToolStripMenuItemGraphicExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGraphicExtension.Click
        OpenFileDialog1.Filter = sprache.GetString("Bilddatei") & "|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            IO.Directory.CreateDirectory(prg.pfadMuster)
            For Each datei As String In OpenFileDialog1.FileNames
                Dim nr As String = (prg.countMuster + 1).ToString("0000")
                ' A file that is no picture gets the program's message and is skipped.
                Using bild As Image = sf.bildLaden(datei, "Hintergrundmuster laden"), klein As Bitmap = If(bild Is Nothing, Nothing, New Bitmap(bild, 60, 60))
                    If bild Is Nothing Then Continue For
                    bild.Save(sf.datei(prg.pfadMuster & "\SF_Muster" & nr & ".jpg"), ImageFormat.Jpeg)
                    klein.Save(sf.datei(prg.pfadMuster & "\SF_MusterKlein" & nr & ".jpg"), ImageFormat.Jpeg)
                End Using
                prg.musterAdd(prg.pfadMuster & "\SF_MusterKlein" & nr & ".jpg")
            Next
            prg.createImages()
            formColor.musterAnzeigen()
            formRahmen.musterAnzeigen()
            formSchatten.musterAnzeigen()
        End If
        OpenFileDialog1.Multiselect = False
    End Sub
#End Region
End Class
