Imports System.IO
Imports System.Reflection

''' <summary>
''' The Datei menu of SF-Kalender: new, save as, open, recent files, export as picture, options
''' and the settings kept for the next start.
''' </summary>
<Collection("SF-Kalender")>
Public Class DateiTest
    ''' <summary>
    ''' The fixture is the one running program shared by the collection; every test in this class
    ''' drives that program through it.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture
    ''' <summary>
    ''' A folder of its own for each instance. The GUID in "N" form is 32 hex digits without
    ''' hyphens, so names such as "zwei.kal" never meet a file from another test.
    ''' </summary>
    Private ReadOnly ordner As String = Path.Combine(Path.GetTempPath(), "DateiTest" & Guid.NewGuid().ToString("N"))

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
        Directory.CreateDirectory(ordner)
        ' Each test starts from a fresh document made by the fixture, so no frames are left over
        ' from an earlier test.
        p.NeuesDokument()
    End Sub

    ''' <summary>A text frame on page 1 at x, y (mm) holding text.</summary>
    Private Sub Textrahmen(ByVal x As Single, ByVal y As Single, ByVal text As String)
        p.Auf(Sub()
                  ' addRahmen returns the new frame's id. rahmen(0).getIndex turns that id into
                  ' the frame's slot in rahmen, and schrift(0).getIndex turns the same id into the
                  ' slot of the text that belongs to the frame.
                  Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  With rahmen(rahmen(0).getIndex(id))
                      .x = x : .y = y : .breite = 80 : .höhe = 30
                  End With
                  schrift(schrift(0).getIndex(id)).text = text
              End Sub)
    End Sub

    ''' <summary>The text frames of the document as "x y text".</summary>
    Private Function Textrahmen() As String()
        ' Scans slots 1 to ClassRahmen.count and keeps the text frames of page 1 in slot order.
        ' The numbers are formatted in the current culture, so 60.5 may come out as "60,5".
        Return p.Auf(Function() Enumerable.Range(1, ClassRahmen.count).Select(Function(i) rahmen(i)).
                         Where(Function(r) r.typ = ClassRahmen.MyRahmentyp.Schrift AndAlso r.idSeite = 1).
                         Select(Function(r) r.x & " " & r.y & " " & schrift(schrift(0).getIndex(r.id)).text).ToArray())
    End Function

    ''' <summary>Answers the message box that öffnen shows with OK and returns its text.</summary>
    Private Function Meldung(ByVal öffnen As Action) As String
        Dim text As String = Nothing
        ' p.Dialog runs öffnen and hands over the form whose type name is MessageBoxForm. Its text
        ' is read from the private field msgbox_text by reflection, and closing the form is the
        ' answer.
        p.Dialog(öffnen, Function(f) f.GetType().Name = "MessageBoxForm",
                 Sub(f)
                     text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                     f.Close()
                 End Sub)
        Return text
    End Function

    Private Function Gespeichert(ByVal name As String) As String
        Dim datei As String = Path.Combine(ordner, name)
        ' Two frames, one with a fractional x, so that saving and loading must keep a decimal
        ' position as well as the text.
        Textrahmen(20, 30, "Erster")
        Textrahmen(60.5, 150, "Zweiter")
        ' p.DateiDialog runs the menu item and gives the file name to the save dialog it opens.
        p.DateiDialog(Sub() formmain.ToolStripMenuItemSaveAs.PerformClick(), datei)
        Return datei
    End Function

    <Fact>
    Public Sub SpeichernNeuUndÖffnenGibtDasDokumentZurück()
        Dim datei As String = Gespeichert("zwei.kal")
        Assert.True(File.Exists(datei))
        ' After Save As, sf.FileSelect holds the full path, and later plain saves go to that path.
        Assert.Equal(datei, sf.FileSelect)

        p.Auf(Sub() formmain.ToolStripMenuItemNew.PerformClick())
        Assert.Empty(Textrahmen())

        p.DateiDialog(Sub() formmain.ToolStripMenuItemOpen.PerformClick(), datei)
        ' The comma is replaced first, so the expected values hold in any culture. "60,5 150
        ' Zweiter" becomes "60.5 150 Zweiter".
        Assert.Equal({"20 30 Erster", "60.5 150 Zweiter"}, Textrahmen().Select(Function(t) t.Replace(",", ".")).ToArray())
        Assert.Equal(datei, sf.FileSelect)
        Assert.Equal("Seite 1 von 1", p.Auf(Function() formmain.TextBoxSeitenzahl.Text))
    End Sub

    <Fact>
    Public Sub GeöffneterKalenderZeigtSeinenTitel()
        Dim datei As String = Path.Combine(ordner, "titel.kal")
        p.Auf(Sub()
                  formmain.ButtonNeu.PerformClick()
                  formmain.TextBoxTitle.Text = "Familie Test"
                  anzeige.paint()
              End Sub)
        p.DateiDialog(Sub() formmain.ToolStripMenuItemSaveAs.PerformClick(), datei)
        ' As at the next start, the box holds its preset title again.
        p.Auf(Sub() formmain.TextBoxTitle.Text = "Mein Kalender")
        p.DateiDialog(Sub() formmain.ToolStripMenuItemOpen.PerformClick(), datei)
        ' kalender(1).IdSchriftTitel is the id of the title text, and getIndex maps that id to its
        ' slot in schrift.
        Assert.Equal("Familie Test", p.Auf(Function() schrift(schrift(0).getIndex(kalender(1).IdSchriftTitel)).text))
    End Sub

    <Fact>
    Public Sub GespeicherteDateiStehtAlsDatei1ImMenüUndÖffnetSich()
        Dim datei As String = Gespeichert("zuletzt.kal")
        Assert.True(p.Auf(Function() formmain.ToolStripMenuItemDatei1.Available))
        ' The recent-file entry shows only the file name, not the folder.
        Assert.Equal("zuletzt.kal", p.Auf(Function() formmain.ToolStripMenuItemDatei1.Text))

        p.NeuesDokument()
        p.Auf(Sub() formmain.ToolStripMenuItemDatei1.PerformClick())
        Assert.Equal(2, Textrahmen().Length)
        Assert.Equal(datei, sf.FileSelect)
    End Sub

    <Fact>
    Public Sub SpeichernOhneDateiFragtNachDemNamenDanachNicht()
        Dim datei As String = Path.Combine(ordner, "erst.kal")
        Textrahmen(10, 10, "Eins")
        ' With no file selected, Save behaves like Save As and opens the file dialog.
        p.Auf(Sub() sf.FileSelect = "")
        p.DateiDialog(Sub() formmain.ToolStripButtonSave.PerformClick(), datei)
        Assert.True(File.Exists(datei))

        ' With a file selected, Speichern writes it without a dialog.
        Textrahmen(10, 50, "Zwei")
        ' No DateiDialog here: the save goes straight to sf.FileSelect. Reopening later finds both
        ' frames, which proves "Zwei" was written.
        p.Auf(Sub() formmain.ToolStripMenuItemSave.PerformClick())
        p.Auf(Sub() formmain.ToolStripMenuItemNew.PerformClick())
        p.DateiDialog(Sub() formmain.ToolStripButtonOpen.PerformClick(), datei)
        Assert.Equal(2, Textrahmen().Length)
    End Sub

    <Fact>
    Public Sub NeuGibtEineSeiteMitKalenderÜberDieGanzeSeite()
        Textrahmen(10, 10, "Alt")
        p.Auf(Sub() formmain.ButtonNeu.PerformClick())
        Assert.Equal(1, p.Auf(Function() dokument(1).seiteAnzahl))
        ' The page of a new calendar is A4 in millimetres.
        Assert.Equal(210.0!, p.Auf(Function() seite(1).breite))
        Assert.Equal(297.0!, p.Auf(Function() seite(1).höhe))
        Dim kalenderRahmen = p.Auf(Function() Enumerable.Range(1, ClassRahmen.count).Select(Function(i) rahmen(i)).
                                       Where(Function(r) r.typ = ClassRahmen.MyRahmentyp.Kalender).ToArray())
        Assert.Single(kalenderRahmen)
        ' The only calendar frame fills the whole page, from 0, 0 to 210 × 297 mm.
        Assert.Equal({0.0!, 0.0!, 210.0!, 297.0!}, {kalenderRahmen(0).x, kalenderRahmen(0).y, kalenderRahmen(0).breite, kalenderRahmen(0).höhe})
        Assert.Empty(Textrahmen())
        Assert.Equal("", sf.FileSelect)
        Assert.True(p.Auf(Function() formmain.ToolStripMenuItemSaveAs.Enabled))
    End Sub

    <Fact>
    Public Sub AlsBildSpeichernZeigtDieSeite()
        Dim datei As String = Path.Combine(ordner, "seite.png")
        p.Auf(Sub()
                  Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Form)
                  With rahmen(rahmen(0).getIndex(id))
                      .x = 100 : .y = 200 : .breite = 50 : .höhe = 40
                  End With
              End Sub)
        ' The export resolution is changed for this test and set back afterwards, so the next
        ' start keeps its own value.
        Dim dpi As Integer = p.Auf(Function() prg.DpiExport)
        p.Auf(Sub() prg.DpiExport = 100)
        p.DateiDialog(Sub() formmain.ToolStripMenuItemImageExport.PerformClick(), datei)
        p.Auf(Sub() prg.DpiExport = dpi)

        Using bild As New Bitmap(datei)
            ' 210 × 297 mm at 100 dpi.
            Assert.Equal(827, bild.Width)
            ' 210 / 25.4 × 100 = 826.8 rounds to 827, and 297 / 25.4 × 100 = 1169.3 rounds to
            ' 1169.
            Assert.Equal(1169, bild.Height)
            ' The shape covers 100..150 × 200..240 mm: its middle is painted, the top left corner
            ' of the page is blank.
            Dim mitte As Color = bild.GetPixel(CInt(125 / 25.4 * 100), CInt(220 / 25.4 * 100))
            ' The middle of the shape at 125 × 220 mm lies at pixel 492, 866. Pixel 20, 20 is
            ' about 5 mm from the corner, well outside the shape.
            Assert.NotEqual(Color.White.ToArgb(), mitte.ToArgb())
            Assert.Equal(Color.White.ToArgb(), bild.GetPixel(20, 20).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AlsBildSpeichernZeigtDenMonatSoHochWieDerBildschirmBei100Prozent()
        Dim datei As String = Path.Combine(ordner, "kalender.png")
        p.Auf(Sub() formmain.ButtonNeu.PerformClick())
        ' After Neu, slot 1 holds the calendar frame. Its id leads to the kalender entry, whose
        ' IdSchriftMonat is the id of the month text frame, and rect gives that frame's place in
        ' mm.
        Dim monat As RectangleF = p.Auf(Function() rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(1).id)).IdSchriftMonat)).rect)
        ' The height (mm) of the dark paint in the month frame, 1 mm of its edges left out.
        Dim höhe = Function(bild As Bitmap, proMM As Single, versatz As Integer) As Single
                       ' proMM is pixels per mm, and versatz is where the page starts in the
                       ' bitmap: seitenVersatz on screen, 0 in the export. A row counts when any
                       ' pixel in the inner width has brightness below 0.3.
                       Dim zeilen = Enumerable.Range(CInt((monat.Top + 1) * proMM) + versatz, CInt((monat.Height - 2) * proMM)).
                           Where(Function(y) Enumerable.Range(CInt((monat.Left + 1) * proMM) + versatz, CInt((monat.Width - 2) * proMM)).
                           Any(Function(x) bild.GetPixel(x, y).GetBrightness() < 0.3)).ToList()
                       ' The span from the first to the last dark row, divided by proMM, gives
                       ' millimetres. For example, rows 500 to 539 at 3.937 px/mm give 40 / 3.937
                       ' ≈ 10.2 mm. If no row is dark, First throws and the test fails.
                       Return (zeilen.Last - zeilen.First + 1) / proMM
                   End Function
        ' Saved at the zoom Neu chose (about 34 %), compared with the screen at 100 %.
        Dim dpi As Integer = p.Auf(Function() prg.DpiExport)
        p.Auf(Sub() prg.DpiExport = 100)
        p.DateiDialog(Sub() formmain.ToolStripMenuItemImageExport.PerformClick(), datei)
        p.Auf(Sub() prg.DpiExport = dpi)
        p.Auf(Sub() formmain.ToolStripMenuItemZ100.PerformClick())
        ' The screen image is copied on the program's thread after the zoom is 100 %, so it cannot
        ' change while it is scanned.
        Using bild As New Bitmap(datei), schirm As Bitmap = p.Auf(Function() New Bitmap(formmain.PictureBoxAnzeige.Image))
            ' The screen uses anzeige.y_mm pixels per mm, and the export at 100 dpi uses 100 /
            ' 25.4 ≈ 3.94. Both heights must agree within 0.5 mm.
            Assert.Equal(höhe(schirm, p.Auf(Function() anzeige.y_mm), ClassAnzeige.seitenVersatz), höhe(bild, 100 / 25.4!, 0), 0.5)
        End Using
    End Sub

    <Fact>
    Public Sub RasterabstandBleibtFürDenNächstenStart()
        Dim vorher As Single = p.Auf(Function() prg.rasterLinieX)
        Try
            p.Auf(Sub() prg.rasterLinieX = 7.5!)
            p.Auf(Sub() prg.MailPasswort = "Geheim42x")
            ' What closing the main window runs, then what the next start reads.
            p.Auf(Sub() GetType(Form).GetMethod("OnClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(formmain, {EventArgs.Empty}))
            p.Auf(Sub() prg.rasterLinieX = 2)
            p.Auf(Sub() prg.MailPasswort = "")
            ' Both values are spoiled first, so the asserts can only pass if parameterLaden read
            ' them back from the file.
            p.Auf(Sub() prg.parameterLaden())
            Assert.Equal(7.5!, p.Auf(Function() prg.rasterLinieX))
            ' The mail password comes back, but the file does not hold it as plain text.
            Assert.Equal("Geheim42x", p.Auf(Function() prg.MailPasswort))
            ' The file is config.xml in the user's Documents folder under
            ' Beispielsoft\SF-Kalender.
            Assert.DoesNotContain("Geheim42x", File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Beispielsoft", "SF-Kalender", "config.xml")))
        Finally
            p.Auf(Sub() prg.rasterLinieX = vorher)
        End Try
    End Sub

    <Fact>
    Public Sub OptionenBenenntEineDatenspalteUm()
        Dim vorher As String = p.Auf(Function() prg.dataset.Tables(0).Columns(1).ColumnName)
        Try
            p.Dialog(Of FrmOptionen)(Sub() formmain.ToolStripMenuItemSettings.PerformClick(),
                                     Sub(f)
                                         f.TabControl1.SelectedTab = f.TabPageDatabase
                                         ' Entry 1 of the list matches column 1 of the first
                                         ' table. Focus moves into the caption box and then to OK,
                                         ' as a user's clicks would, before OK is pressed.
                                         f.ListBoxCaption.SelectedIndex = 1
                                         f.TextBoxCaption.Focus()
                                         f.TextBoxCaption.Text = "Geburtstag"
                                         f.ButtonOk.Focus()
                                         f.ButtonOk.PerformClick()
                                     End Sub)
            Assert.Equal("Geburtstag", p.Auf(Function() prg.dataset.Tables(0).Columns(1).ColumnName))
            ' Opened again, the dialog lists every column once, with the new name.
            Dim liste As String() = Nothing
            p.Dialog(Of FrmOptionen)(Sub() formmain.ToolStripMenuItemSettings.PerformClick(),
                                     Sub(f)
                                         liste = f.ListBoxCaption.Items.Cast(Of String).ToArray()
                                         f.ButtonOk.PerformClick()
                                     End Sub)
            ' The same number of entries as columns shows the rename added no second entry.
            Assert.Equal(p.Auf(Function() prg.dataset.Tables(0).Columns.Count), liste.Length)
            Assert.Equal("Geburtstag", liste(1))
        Finally
            ' The column name is set back even if an assert fails, because the dataset lives on in
            ' the shared program.
            p.Auf(Sub() prg.dataset.Tables(0).Columns(1).ColumnName = vorher)
        End Try
    End Sub

    <Fact>
    Public Sub FremdeDateiIstNichtKompatibel()
        Dim datei As String = Gespeichert("fremd.kal")
        ' The first line names another program, so the file is refused as incompatible rather than
        ' failing while it loads.
        File.WriteAllText(datei, """SF-Karte""" & vbCrLf & """10""" & vbCrLf)
        p.NeuesDokument()
        ' A new text stays selected while the file is refused.
        p.Auf(Sub() formmain.ToolStripMenuItemInsertText.PerformClick())
        ' ClassRahmen.index is the slot of the current frame, here the text just inserted.
        Dim lage As Func(Of String) = Function() p.Auf(Function() rahmen(ClassRahmen.index).x & " " & rahmen(ClassRahmen.index).y & " " & rahmen(ClassRahmen.index).breite & " " & rahmen(ClassRahmen.index).höhe)
        Dim vorher As String = lage()
        Assert.Contains("nicht kompatibel", Meldung(Sub() formmain.ToolStripMenuItemDatei1.PerformClick()))
        ' The program goes on working normally with the document it had; the text keeps its place
        ' and size.
        Assert.False(prg.optionenSetzen)
        Assert.Equal(vorher, lage())
    End Sub

    <Fact>
    Public Sub BeschädigteDateiGibtFehlerUndEinNeuesDokument()
        Dim datei As String = Gespeichert("kaputt.kal")
        ' The header is right but the file ends after "Dokument". Loading fails, and the program
        ' falls back to an empty one-page document.
        File.WriteAllText(datei, """SF-Kalender""" & vbCrLf & """10""" & vbCrLf & """Dokument""" & vbCrLf)
        Assert.Contains("Fehler beim Laden der Datei!", Meldung(Sub() formmain.ToolStripMenuItemDatei1.PerformClick()))
        Assert.Empty(Textrahmen())
        Assert.Equal(1, p.Auf(Function() dokument(1).seiteAnzahl))
    End Sub

    <Fact>
    Public Sub FehlendeDateiGibtFehler()
        Dim datei As String = Gespeichert("weg.kal")
        File.Delete(datei)
        Assert.Contains("Fehler beim Laden der Datei!", Meldung(Sub() formmain.ToolStripMenuItemDatei1.PerformClick()))
        ' The document that was open stays.
        Assert.Equal(2, Textrahmen().Length)
    End Sub

    ''' <summary>
    ''' Datei › Ende: answers the first question with the button named erste, every later one with
    ''' Yes and the other closing windows with their cancel button. Returns the questions asked.
    ''' </summary>
    Private Function Beenden(ByVal erste As String) As List(Of String)
        Dim fragen As New List(Of String)
        Dim beantwortet As New HashSet(Of Form)
        ' BeginInvoke queues the Exit click on the program's thread and returns at once, so this
        ' thread can answer the windows that the click opens.
        Dim ende = formmain.BeginInvoke(Sub() formmain.ToolStripMenuItemExit.PerformClick())
        Dim bis As Date = Now.AddSeconds(60)
        ' Checks every 200 ms, for at most 60 s, until the Exit click has returned.
        Do Until ende.IsCompleted OrElse Now > bis
            Thread.Sleep(200)
            p.Auf(Sub()
                      ' HashSet.Add is False for a form already seen, so each window is answered
                      ' only once even if it is still open on the next pass.
                      For Each f In Application.OpenForms.Cast(Of Form).Where(Function(w) w IsNot formmain AndAlso w.Visible AndAlso w.Modal AndAlso beantwortet.Add(w)).ToList()
                          Dim knopf As IButtonControl = If(f.CancelButton, f.AcceptButton)
                          If f.GetType().Name = "MessageBoxForm" Then
                              fragen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                              ' Message boxes are matched by button text with "&" removed: erste
                              ' for the first question and "Yes" for every later one. If no button
                              ' has that text, First throws.
                              knopf = ProgrammFixture.Alle(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = If(fragen.Count = 1, erste, "Yes"))
                          End If
                          ' The click is queued, so it runs after this pass is done. Without a
                          ' cancel or accept button, the window is just closed.
                          f.BeginInvoke(Sub() If knopf IsNot Nothing Then knopf.PerformClick() Else f.Close())
                      Next
                  End Sub)
        Loop
        ' If the Exit click never returned, some window was left open and unanswered.
        Assert.True(ende.IsCompleted)
        Return fragen
    End Function

    <Fact>
    Public Sub BeendenFragtEinmalUndAbbrechenLässtDieDateiUnverändert()
        Dim datei As String = Gespeichert("ende.kal")
        Dim vorher As String = File.ReadAllText(datei)
        ' Inserting a text changes the document, so Ende asks whether to save.
        p.Auf(Sub() formmain.ToolStripMenuItemInsertText.PerformClick())
        Assert.Equal({"Sollen die Daten gespeichert werden?"}, Beenden("Cancel"))
        Assert.True(p.Auf(Function() formmain.Visible))
        Assert.Equal(vorher, File.ReadAllText(datei))
        ' Yes saves without a second question. The test keeps the window open after the program's
        ' closing handlers have run.
        Dim offenHalten As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        ' Handlers run in the order they were added, so this one runs after the program's own
        ' FormClosing handlers and cancels the close last.
        p.Auf(Sub() AddHandler formmain.FormClosing, offenHalten)
        Try
            Assert.Equal({"Sollen die Daten gespeichert werden?"}, Beenden("Yes"))
        Finally
            p.Auf(Sub() RemoveHandler formmain.FormClosing, offenHalten)
        End Try
        ' Yes wrote the file again, now with the inserted text, so its content differs from the
        ' first save.
        Assert.NotEqual(vorher, File.ReadAllText(datei))
    End Sub
End Class

<Collection("SF-Karte")>
Public Class KarteDateiTest
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As KarteFixture)
        ' The KarteFixture is kept through the ProgrammFixture type, so the same helpers serve
        ' this program.
        p = fixture
        p.NeuesDokument(2)
    End Sub

    <Fact>
    Public Sub NeuGibtEineLeereKarte()
        p.Auf(Sub() formmain.ToolStripButtonNew.PerformClick())
        ' The front and the back of the A4 card.
        Assert.Equal(2, p.Auf(Function() dokument(1).seiteAnzahl))
        Assert.Equal({210.0!, 297.0!}, p.Auf(Function() {seite(1).breite, seite(1).höhe}))
        ' A new card has front and back pages but no frames at all.
        Assert.Equal(0, p.Auf(Function() ClassRahmen.count))
    End Sub
End Class


<Collection("SF-CDHülle")>
Public Class NeueCDTest
    Private ReadOnly p As CDHülleFixture

    Public Sub New(ByVal fixture As CDHülleFixture)
        p = fixture
    End Sub

    <Fact>
    Public Sub NeuÖffnetDenCDAssistentenUndLegtCoverUndInlayAn()
        p.Dialog(Of FrmNeueCD)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                               Sub(f)
                                   ' RadioButton1 picks the layout that gives the key
                                   ' "CD-Standard", with cover and inlay as two pages.
                                   f.RadioButton1.Checked = True
                                   f.ButtonOk.PerformClick()
                               End Sub)
        Assert.Equal("CD-Standard", p.Auf(Function() dokument(1).Key))
        Assert.Equal(2, p.Auf(Function() dokument(1).seiteAnzahl))
        ' In inches the same sizes are made; only the display unit changes.
        Try
            p.Dialog(Of FrmNeueCD)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                                   Sub(f)
                                       f.RadioButton1.Checked = True
                                       f.RadioButtonInch.Checked = True
                                       f.ButtonOk.PerformClick()
                                   End Sub)
            Assert.Equal(2, p.Auf(Function() dokument(1).seiteAnzahl))
            ' Widths stay in millimetres when inches are chosen; only the display unit changes.
            Assert.Equal(121.5!, p.Auf(Function() seite(1).breite))
        Finally
            ' The unit is set back, so later tests in the shared program see millimetres again.
            p.Auf(Sub() prg.inch = False)
        End Try
    End Sub
End Class
