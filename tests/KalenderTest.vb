Imports System.IO

''' <summary>
''' The calendar: year, title, display switches, appointments with their export and import, month
''' pictures, the three calendar panels, Auf alle Kalender anwenden, the back side and holidays.
''' </summary>
<Collection("SF-Kalender")>
Public Class KalenderTest
    ''' <summary>
    ''' The fixture shared by every class in the "SF-Kalender" collection. One running program
    ''' serves all these tests, so a test that changes shared state (the year, holidays,
    ''' appointments, month pictures) sets it back before it ends.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    ''' <summary>A new document with a calendar filling the page, selected; returns its calendar.</summary>
    Private Function NeuerKalender() As ClassKalender
        p.NeuesDokument()
        ' The inserted calendar becomes the current frame, rahmen(ClassRahmen.index). Its id is
        ' looked up through getIndex on the first list entry. Returning the ClassKalender object
        ' lets tests read per-calendar fields such as spalten, monat and the Id… of its text
        ' frames.
        Return p.Auf(Function()
                         formmain.ToolStripMenuItemInsertKalender.PerformClick()
                         Return kalender(kalender(0).getIndex(rahmen(ClassRahmen.index).id))
                     End Function)
    End Function

    ''' <summary>Sets the year box as a user does, from this year on, so that the box reports a change.</summary>
    Private Sub Jahr(ByVal wert As Integer)
        p.Auf(Sub()
                  ' A NumericUpDown raises ValueChanged only when the value really differs. Going
                  ' through this year first makes a change likely. Example: the box stands at 2027
                  ' and Jahr(2027) is called; it runs 2027 → this year → 2027, which gives two
                  ' changes instead of none.
                  formmain.NumericUpDownJahr.Value = Today.Year
                  formmain.NumericUpDownJahr.Value = wert
              End Sub)
    End Sub

    ''' <summary>The current page as printed, at 5 pixels a millimetre on white.</summary>
    Private Function Seitenbild() As Bitmap
        Return p.Auf(Function()
                         ' The picture is five pixels per millimetre of the page. For a 210 × 297
                         ' mm page this is 1050 × 1485 pixels.
                         Dim bild As New Bitmap(CInt(seite(ClassSeite.index).breite * 5), CInt(seite(ClassSeite.index).höhe * 5))
                         ' 127 dpi ÷ 25.4 mm per inch = 5 pixels per mm. With PageUnit Millimeter
                         ' the page therefore fills the bitmap exactly.
                         bild.SetResolution(127, 127)
                         Using g = Graphics.FromImage(bild)
                             ' The white ground keeps unpainted areas opaque and alike in every
                             ' picture, so Gleich and Rot compare only what the page draws.
                             g.Clear(Color.White)
                             g.PageUnit = GraphicsUnit.Millimeter
                             ' Painting is also what fills the calendar's text frames. Several
                             ' tests call Seitenbild only for that and discard the picture.
                             seite(ClassSeite.index).paint(g)
                         End Using
                         Return bild
                     End Function)
    End Function

    Private Shared Function Gleich(ByVal a As Bitmap, ByVal b As Bitmap) As Boolean
        ' Only every third pixel in each direction is compared, about one in nine. Both pictures
        ' come from Seitenbild of the same page, so their sizes match.
        For y As Integer = 0 To a.Height - 1 Step 3
            For x As Integer = 0 To a.Width - 1 Step 3
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub Jahr2027BeginntAmFreitagMitNeujahr()
        NeuerKalender()
        ' Holidays are switched on before the year change, so the new year's holiday table is
        ' filled.
        p.Auf(Sub() formmain.CheckBoxHolidays.Checked = True)
        Jahr(2027)
        ' ClassKalender.jahr is shared, so it is read directly rather than through p.Auf.
        Assert.Equal(2027, ClassKalender.jahr)
        ' Weekday 6 counts from Sunday; the calendar keeps its first two letters.
        Assert.StartsWith(ClassKalender.wochentag(1, 1), p.Auf(Function() sprache.GetString("Wochentag6")))
        Assert.Equal(p.Auf(Function() sprache.GetString("FeiertagNeujahr")), ClassKalender.feiertag(1, 1))
        ' Back to this year for the tests that follow in the collection.
        Jahr(Today.Year)
    End Sub

    <Fact>
    Public Sub KopierterUndEingefügterKalenderBehaltenDasJahr()
        NeuerKalender()
        Jahr(2027)
        p.Auf(Sub()
                  formmain.ToolStripMenuItemCopy.PerformClick()
                  formmain.ToolStripMenuItemPaste.PerformClick()
                  ' Inserting yet another calendar after the paste must not reset the year either.
                  ' The next two asserts check the shared value and the box.
                  formmain.ToolStripMenuItemInsertKalender.PerformClick()
              End Sub)
        Assert.Equal(2027, ClassKalender.jahr)
        Assert.Equal(2027, p.Auf(Function() formmain.NumericUpDownJahr.Value))
        Jahr(Today.Year)
    End Sub

    <Fact>
    Public Sub Woche1Von2026BeginntAm29Dezember2025()
        Dim kal = NeuerKalender()
        Jahr(2026)
        p.Auf(Sub() formKalender.RadioButton2.Checked = True)
        ' 1 January 2026 is a Thursday. The week holding it runs from Monday 29 December 2025 to
        ' Sunday 4 January 2026, so the Sunday cell must read "4".
        Seitenbild()
        ' The week's last cell is its Sunday: 4 January 2026, not 28 December 2025.
        Assert.Equal("4", p.Auf(Function() schrift(schrift(0).getIndex(kal.IdSchriftDatumSonntag)).text))
        Jahr(Today.Year)
    End Sub

    <Fact>
    Public Sub TitelErscheintImKalender()
        Dim kal = NeuerKalender()
        ' Typing into the title box is enough; the next paint puts the text into the calendar's
        ' title frame.
        p.Auf(Sub()
                  formmain.TextBoxTitle.Text = "Familienkalender"
              End Sub)
        Seitenbild()
        Assert.Equal("Familienkalender", p.Auf(Function() schrift(schrift(0).getIndex(kal.IdSchriftTitel)).text))
    End Sub

    <Fact>
    Public Sub FeiertageAusschaltenLeertDieFeiertage()
        NeuerKalender()
        p.Auf(Sub()
                  formmain.CheckBoxHolidays.Checked = True
                  ' On and then off makes the box report a change even if holidays were already
                  ' off.
                  formmain.CheckBoxHolidays.Checked = False
                  formmain.CheckBoxKalenderMond.Checked = True
              End Sub)
        Assert.False(ClassKalender.feiertageAn)
        Assert.True(ClassKalender.mondanzeige)
        ' The page is painted so the holiday table is rebuilt under the new switch. With holidays
        ' off, 1 January has the empty string.
        Seitenbild()
        Assert.Equal("", ClassKalender.feiertag(1, 1))
        ' Restore holidays on and the moon off for the other tests.
        p.Auf(Sub()
                  formmain.CheckBoxHolidays.Checked = True
                  formmain.CheckBoxKalenderMond.Checked = False
              End Sub)
    End Sub

    <Fact>
    Public Sub VerborgenerTerminVerdecktDenFeiertagNicht()
        Dim kal = NeuerKalender()
        p.Auf(Sub()
                  formmain.CheckBoxHolidays.Checked = True
                  ' Appointments are not shown. So the holiday frame must still get 6 January's
                  ' holiday, although that day has an appointment.
                  formmain.CheckBoxKalenderTermine.Checked = False
                  formKalender.NumericUpDownKalMonatStart.Value = 1
                  ' termin is a shared array indexed (month, day). It is set directly, without the
                  ' dialog.
                  ClassKalender.termin(1, 6) = "Brunch"
              End Sub)
        Seitenbild()
        ' 6 January is the month's last holiday, so the holiday frame was last given its name.
        Assert.Equal(ClassKalender.feiertag(1, 6), p.Auf(Function() schrift(schrift(0).getIndex(kal.IdSchriftFeiertag)).text))
        ' Clear the appointment again, since termin outlives this test.
        p.Auf(Sub() ClassKalender.termin(1, 6) = "")
    End Sub

    <Fact>
    Public Sub TerminAm3MärzErscheintUndÜberstehtExportUndImport()
        Dim kal = NeuerKalender()
        p.Auf(Sub()
                  ' Appointments are shown, with March as the calendar's month.
                  formmain.CheckBoxKalenderTermine.Checked = True
                  formKalender.NumericUpDownKalMonatStart.Value = 3
              End Sub)
        ' The picture without the appointment, for comparison after it is added.
        Dim ohne = Seitenbild()
        ' The first delegate opens FrmTermine; the second fills it in while it is open.
        p.Dialog(Of FrmTermine)(Sub() formmain.ButtonTermine.PerformClick(),
                                Sub(f)
                                    f.NumericUpDownMonat.Value = 3
                                    f.NumericUpDownTag.Value = 3
                                    f.TextBoxTermin.Text = "Zahnarzt"
                                    ' Keine Farbe leaves the day without a background colour,
                                    ' which is stored as Color.Transparent.
                                    f.ButtonKeineFarbe.PerformClick()
                                    f.ButtonOk.PerformClick()
                                End Sub)
        Assert.Equal("Zahnarzt", ClassKalender.termin(3, 3))
        Assert.Equal(Color.Transparent, ClassKalender.terminFarbeHintergrund(3, 3))
        Dim mit = Seitenbild()
        Assert.Equal("Zahnarzt", p.Auf(Function() schrift(schrift(0).getIndex(kal.IdSchriftTermin)).text))
        Assert.False(Gleich(ohne, mit))

        ' A new file, so the save dialog asks nothing more.
        Dim datei = Path.Combine(Path.GetTempPath(), "KalenderTest-Termine.txt")
        ' Deleted first so the save dialog meets a new file.
        File.Delete(datei)
        ' DateiDialog answers the file dialog that the menu item opens with the given path.
        p.DateiDialog(Sub() formmain.ToolStripMenuItemExportTerms.PerformClick(), datei)
        ' Cleared between export and import, so only the import can bring "Zahnarzt" back.
        p.Auf(Sub() ClassKalender.termin(3, 3) = "")
        p.DateiDialog(Sub() formmain.ToolStripMenuItemImportTerms.PerformClick(), datei)
        Assert.Equal("Zahnarzt", ClassKalender.termin(3, 3))
        ' Clear it again for the other tests.
        p.Auf(Sub() ClassKalender.termin(3, 3) = "")
    End Sub

    <Fact>
    Public Sub ImportGibtJedemTagDieFarbeDerDatei()
        NeuerKalender()
        Dim datei = Path.Combine(Path.GetTempPath(), "KalenderTest-Farben.txt")
        File.Delete(datei)
        ' 5 March has no colour when exported, so the file carries none for it.
        p.Auf(Sub() ClassKalender.terminFarbeHintergrund(3, 5) = Color.Transparent)
        p.DateiDialog(Sub() formmain.ToolStripMenuItemExportTerms.PerformClick(), datei)
        ' Red is set after the export, so only the import can take it away again.
        p.Auf(Sub() ClassKalender.terminFarbeHintergrund(3, 5) = Color.Red)
        p.DateiDialog(Sub() formmain.ToolStripMenuItemImportTerms.PerformClick(), datei)
        ' The file gives 5 March no colour, so the red is gone.
        Assert.Equal(0, ClassKalender.terminFarbeHintergrund(3, 5).A)
    End Sub

    Private Shared Function Rot(ByVal bild As Bitmap) As Integer
        ' Counts pure red pixels at every second row and column, a quarter of the picture. A 1050
        ' × 1485 picture gives 525 × 743 samples. Counts are compared only between pictures
        ' sampled this way.
        Dim n As Integer
        For y As Integer = 0 To bild.Height - 1 Step 2
            For x As Integer = 0 To bild.Width - 1 Step 2
                If bild.GetPixel(x, y).ToArgb() = Color.Red.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub MonatsbildErscheintInSeinemMonat()
        Dim kal = NeuerKalender()
        Dim datei = Path.Combine(Path.GetTempPath(), "KalenderTest-März.png")
        Using bild As New Bitmap(40, 20)
            Using g = Graphics.FromImage(bild)
                ' An all-red picture, so wherever the month picture is drawn, Rot finds red
                ' pixels.
                g.Clear(Color.Red)
            End Using
            bild.Save(datei, Imaging.ImageFormat.Png)
        End Using
        ' The picture area is switched on in the Kalenderrahmen panel.
        p.Auf(Sub()
                  ' The Bilder button is shown only when the picture area is on, which the next
                  ' assert checks. March is chosen as the calendar's month.
                  formKalenderRahmen.CheckBoxBild.Checked = True
                  formKalender.NumericUpDownKalMonatStart.Value = 3
              End Sub)
        Assert.True(p.Auf(Function() formmain.ButtonBilder.Visible))
        ' The picture dialog opens a file dialog, so it is answered step by step.
        p.Auf(Sub() formmain.BeginInvoke(Sub() formmain.ButtonBilder.PerformClick()))
        Dim f As FrmBilder = Nothing
        ' Waits up to 100 × 100 ms, about ten seconds, for a visible FrmBilder. If none appears, f
        ' stays Nothing and the next step fails.
        For i As Integer = 1 To 100
            Threading.Thread.Sleep(100)
            f = p.Auf(Function() Application.OpenForms.OfType(Of FrmBilder)().FirstOrDefault(Function(x) x.Visible))
            If f IsNot Nothing Then Exit For
        Next
        ' Index 2 is the third month, March, the month that pictureMonat(3) is checked for below.
        p.Auf(Sub() f.ListBoxMonate.SelectedIndex = 2)
        ' ButtonBild opens a file dialog; it is answered with the red PNG, and the preview must
        ' then show it.
        p.DateiDialog(Sub() f.ButtonBild.PerformClick(), datei)
        Assert.NotNull(p.Auf(Function() f.PictureBoxVorschau.Image))
        p.Auf(Sub() f.ButtonOk.PerformClick())
        ' pictureMonat keeps the file path per month number 1 to 12.
        Assert.Equal(datei, ClassKalender.pictureMonat(3))
        ' Painting the page puts March's picture into the calendar's picture part.
        Dim rotImMärz As Integer = Rot(Seitenbild())
        ' More than 1000 red samples means the picture really was drawn in the picture part.
        Assert.True(rotImMärz > 1000)
        Dim teil = p.Auf(Function() formen(formen(0).getIndex(kal.IdRahmenBild)))
        Assert.Equal(datei, teil.füllungBildmusterFile)
        ' In April the area stays empty; only the red holiday and Sunday texts are left.
        p.Auf(Sub() formKalender.NumericUpDownKalMonatStart.Value = 4)
        Assert.True(Rot(Seitenbild()) < rotImMärz / 10)
        ' The picture part's fill file is cleared when the month has no picture.
        Assert.True(String.IsNullOrEmpty(teil.füllungBildmusterFile))
        ' Set back so later tests see no March picture.
        p.Auf(Sub() ClassKalender.pictureMonat(3) = Nothing)
    End Sub

    <Fact>
    Public Sub MonatsbildWirdMitDemDokumentGespeichert()
        NeuerKalender()
        Dim datei = Path.Combine(Path.GetTempPath(), "KalenderTest." & sf.ProgrammExtension)
        p.Auf(Sub()
                  ClassKalender.pictureMonat(5) = "mai.jpg"
                  daten.speichern(datei)
                  ' Cleared between saving and loading, so only the loaded document can restore
                  ' "mai.jpg".
                  ClassKalender.pictureMonat(5) = ""
                  daten.laden(datei)
              End Sub)
        Assert.Equal("mai.jpg", ClassKalender.pictureMonat(5))
        ' Back to Nothing for the other tests.
        p.Auf(Sub() ClassKalender.pictureMonat(5) = Nothing)
    End Sub

    <Fact>
    Public Sub SpaltenImKalenderpanelÄndernDasLayout()
        Dim kal = NeuerKalender()
        ' A new calendar starts with one date column.
        Assert.Equal(1, p.Auf(Function() formKalender.NumericUpDownKalDateSpalten.Value))
        Dim vorher = Seitenbild()
        p.Auf(Sub() formKalender.NumericUpDownKalDateSpalten.Value = 7)
        ' The panel's value goes straight to the selected calendar's spalten, and the page paints
        ' differently.
        Assert.Equal(7, kal.spalten)
        Assert.False(Gleich(vorher, Seitenbild()))
        ' Week 30, then back to a month calendar: month 12, and the week start stays as it was set.
        p.Auf(Sub()
                  ' Week view, week 30, then month view again. The month box's 30 is brought back
                  ' into 1 to 12 on the switch, and ends at 12.
                  formKalender.RadioButton2.Checked = True
                  formKalender.NumericUpDownKalMonatStart.Value = 30
                  formKalender.RadioButton1.Checked = True
              End Sub)
        Assert.Equal(12, kal.monat)
        Assert.False(kal.montagStart)
    End Sub

    <Fact>
    Public Sub SchriftUndRahmenpanelZeigenUndSetzenDenKalender()
        Dim kal = NeuerKalender()
        p.Auf(Sub()
                  ' With index 1 in the part list and index 3 in the value list, both panels refer
                  ' to the month part. The next asserts read its size 100 and frame value 9 back
                  ' from the boxes.
                  formKalenderSchrift.ComboBoxTeil.SelectedIndex = 1
                  formKalenderRahmen.ComboBoxWert.SelectedIndex = 3
              End Sub)
        Assert.Equal(100, p.Auf(Function() formKalenderSchrift.NumericUpDownGröße.Value))
        Assert.Equal(9, p.Auf(Function() formKalenderRahmen.NumericUpDownProzent.Value))
        p.Auf(Sub()
                  ' Each box writes back to the same part: prozentSchriftMonat,
                  ' prozentRahmenMonat, and the visibility of the frame with IdSchriftMonat.
                  formKalenderSchrift.NumericUpDownGröße.Value = 80
                  formKalenderSchrift.CheckBoxSichtbar.Checked = False
                  formKalenderRahmen.NumericUpDownProzent.Value = 15
              End Sub)
        Assert.Equal(80, kal.prozentSchriftMonat)
        Assert.False(p.Auf(Function() rahmen(rahmen(0).getIndex(kal.IdSchriftMonat)).sichtbar))
        Assert.Equal(15, kal.prozentRahmenMonat)
    End Sub

    <Fact>
    Public Sub AufAlleKalenderAnwendenErreichtZweiKalender()
        Dim erster = NeuerKalender()
        ' A second calendar in the same document; it becomes the selected frame.
        Dim zweiter = p.Auf(Function()
                                formmain.ToolStripMenuItemInsertKalender.PerformClick()
                                Return kalender(kalender(0).getIndex(rahmen(ClassRahmen.index).id))
                            End Function)
        p.Auf(Sub()
                  ' prg.alleKalender is shared and may be on from an earlier test, so it is
                  ' switched off first.
                  If prg.alleKalender Then formmain.ToolStripMenuItemChangeAllCalendar.PerformClick()
              End Sub)
        Assert.False(p.Auf(Function() formmain.ToolStripMenuItemChangeAllCalendar.Checked))
        ' With the switch off, only the selected, second calendar takes the value; the first keeps
        ' 1.
        p.Auf(Sub() formKalender.NumericUpDownKalMonatX.Value = 2)
        Assert.Equal(1, erster.AnzahlMonatX)
        Assert.Equal(2, zweiter.AnzahlMonatX)
        p.Auf(Sub()
                  ' Switched on, the next value reaches both calendars.
                  formmain.ToolStripMenuItemChangeAllCalendar.PerformClick()
                  formKalender.NumericUpDownKalMonatX.Value = 3
              End Sub)
        Assert.True(prg.alleKalender)
        Assert.Equal(3, erster.AnzahlMonatX)
        Assert.Equal(3, zweiter.AnzahlMonatX)
    End Sub

    <Fact>
    Public Sub RückseiteVerwendenSetztDasDokument()
        p.NeuesDokument()
        ' dokument(1) is the open document. Using the back side must leave it in portrait.
        p.Auf(Sub() formmain.CheckBoxUseBackside.Checked = True)
        Assert.True(p.Auf(Function() dokument(1).benutzeRückseite))
        Assert.False(p.Auf(Function() dokument(1).querformat))
    End Sub

    <Fact>
    Public Sub FeiertageÖffnetDieFeiertageUndSetztBayern()
        NeuerKalender()
        p.Dialog(Of FrmOptionen)(Sub() formmain.ButtonFeiertage.PerformClick(),
                                 Sub(f)
                                     ' The Feiertage button opens the options on their holiday
                                     ' tab.
                                     Assert.Same(f.TabPageHolidays, f.TabControl1.SelectedTab)
                                     ' Index 2 (Bayern, as the test name has it) ticks Corpus
                                     ' Christi on its own, before Ok is pressed.
                                     f.ComboBoxLand.SelectedIndex = 2
                                     Assert.True(f.CheckBoxFronleichnam.Checked)
                                     f.ButtonOk.PerformClick()
                                 End Sub)
        ' The choice is stored in shared ClassKalender flags once Ok is pressed.
        Assert.True(ClassKalender.feiertagFronleichnam)
        p.Auf(Sub() formmain.CheckBoxHolidays.Checked = True)
        ' Holidays on and year 2027, so the table is filled for the checks below.
        Jahr(2027)
        ' Easter 2027 is 28 March: Good Friday 26 March, Ascension 6 May, Corpus Christi 27 May.
        Assert.Equal(New Date(2027, 3, 28), ClassKalender.GetEasterDate(2027))
        ' The movable holidays sit at fixed distances from Easter: Easter − 2, + 39 and + 60 days.
        Assert.Equal(p.Auf(Function() sprache.GetString("FeiertagKarfreitag")), ClassKalender.feiertag(3, 26))
        Assert.Equal(p.Auf(Function() sprache.GetString("FeiertagChristiHimmelfahrt")), ClassKalender.feiertag(5, 6))
        Assert.Equal(p.Auf(Function() sprache.GetString("FeiertagFronleichnam")), ClassKalender.feiertag(5, 27))
        ' Berlin has no Corpus Christi.
        p.Dialog(Of FrmOptionen)(Sub() formmain.ButtonFeiertage.PerformClick(),
                                 Sub(f)
                                     f.ComboBoxLand.SelectedIndex = 3
                                     f.ButtonOk.PerformClick()
                                 End Sub)
        Assert.False(ClassKalender.feiertagFronleichnam)
        ' Back to this year. The Land stays as chosen here.
        Jahr(Today.Year)
    End Sub

    <Fact>
    Public Sub EigenerFeiertagGiltGleichNachOk()
        NeuerKalender()
        p.Auf(Sub() formmain.CheckBoxHolidays.Checked = True)
        ' Own holidays 6 to 10 come only from the settings file, as the next start reads it.
        p.Auf(Sub()
                  ' Own holiday 6 is set directly in the shared fields, as the settings file would
                  ' set it.
                  ClassKalender.feiertagOwn6 = True
                  ClassKalender.feiertagOwn6Text = "Opas Tag"
                  ClassKalender.feiertagOwn6Date = New Date(Today.Year, 1, 16)
              End Sub)
        p.Dialog(Of FrmOptionen)(Sub() formmain.ButtonFeiertage.PerformClick(),
                                 Sub(f)
                                     f.ComboBoxLand.SelectedIndex = 2
                                     ' Own holiday 1 is entered through the dialog.
                                     f.CheckBoxOwn1.Checked = True
                                     f.TextBoxOwn1.Text = "Omas Tag"
                                     f.DateTimePicker1.Value = New Date(Today.Year, 1, 15)
                                     f.ButtonOk.PerformClick()
                                 End Sub)
        ' The page is drawn again with the new holidays, without a change of year.
        Assert.Equal("Omas Tag", ClassKalender.feiertag(1, 15))
        Assert.Equal("Opas Tag", ClassKalender.feiertag(1, 16))
        p.Auf(Sub()
                  ' Both own holidays are switched off again. Their texts and dates stay, but they
                  ' no longer count.
                  ClassKalender.feiertagOwn1 = False
                  ClassKalender.feiertagOwn6 = False
              End Sub)
    End Sub
End Class
