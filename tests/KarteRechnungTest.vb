Imports System.IO
Imports System.Reflection

''' <summary>
''' The sheet layout of business cards, entered in the main window's Karte fields.
''' </summary>
<Collection("SF-Visitenkarte")>
Public Class KarteTest
    ''' <summary>
    ''' The fixture of the "SF-Visitenkarte" collection, shared by these tests and the program they
    ''' drive.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As VisitenkarteFixture)
        p = fixture
    End Sub

    <Fact>
    Public Sub KartenbreiteGiltFürJedeKarteDesBogens()
        ' A new document with two pages, so the width can be checked on both.
        p.NeuesDokument(2)
        Dim hintergrund, text As Integer
        p.Auf(Sub()
                  hintergrund = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Form)
                  rahmen(rahmen(0).getIndex(hintergrund)).key = "Hintergrund"
                  text = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  rahmen(rahmen(0).getIndex(text)).breite = 30
                  tab.selectButtonLinks(3)
                  ' Typed in, then the field is left.
                  formmain.NumericUpDownKarteBreite.Value = 90
                  ' OnLostFocus is protected, so it is reached by reflection. It raises LostFocus
                  ' as leaving the field would, without the window needing real focus.
                  GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(formmain.NumericUpDownKarteBreite, {EventArgs.Empty})
              End Sub)
        p.Auf(Sub()
                  Assert.Equal(90.0!, dokument(1).breite)
                  ' Both pages take the width, not only the page being shown.
                  Assert.Equal(New Single() {90, 90}, {seite(1).breite, seite(2).breite})
                  Assert.Equal(90.0!, anzeige.Breite)
                  ' The sheet lays its cards out at this width; the background follows the card,
                  ' other frames keep their size.
                  Assert.Equal(90.0!, rahmen(rahmen(0).getIndex(hintergrund)).breite)
                  Assert.Equal(30.0!, rahmen(rahmen(0).getIndex(text)).breite)
              End Sub)
    End Sub

    <Fact>
    Public Sub ZollWerdenZuMillimetern()
        ' The dialog's last values are kept in prg, so they are saved here and restored at the
        ' end.
        Dim vorher As Single() = p.Auf(Function() {prg.KarteBreite, prg.KarteRandLinks})
        p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                                         Sub(f)
                                             f.RadioButtonInch.Checked = True
                                             ' Typed in: 3 inches wide, 1 inch left margin; then back to mm.
                                             f.NumericUpDownWidht.Focus()
                                             f.NumericUpDownWidht.Value = 3
                                             f.NumericUpDownLeftBound.Focus()
                                             f.NumericUpDownLeftBound.Value = 1
                                             ' Back to mm, the inch values are converted: 3 in ×
                                             ' 25.4 = 76.2 mm and 1 in = 25.4 mm, as the next
                                             ' assert expects.
                                             f.RadioButtonMM.Checked = True
                                             f.ButtonOk.PerformClick()
                                         End Sub)
        Assert.Equal({76.2!, 25.4!}, p.Auf(Function() {dokument(1).breite, dokument(1).KarteRandlins}))
        ' The dialog keeps its values for the next sheets; the other tests expect the usual ones.
        p.Auf(Sub()
                  prg.KarteBreite = vorher(0)
                  prg.KarteRandLinks = vorher(1)
              End Sub)
    End Sub

    <Fact>
    Public Sub GrößeneinstellungÜbernimmtDasGeöffneteBlatt()
        Dim datei = Path.Combine(Path.GetTempPath(), "KarteTest.vis")
        p.NeuesDokument()
        Dim vorher As Single = p.Auf(Function() prg.KarteBreite)
        ' Saved, another layout made in the program, then the saved sheet opened again.
        p.Auf(Sub()
                  daten.speichern(datei)
                  ' The program's layout is changed between save and load. So the width after
                  ' loading can only come from the file.
                  prg.KarteBreite = vorher + 10
                  daten.laden(datei)
              End Sub)
        File.Delete(datei)
        ' The size dialog is opened and confirmed unchanged. The document must keep the width of
        ' the opened sheet; for a saved width w, it keeps w, not the program's w + 10.
        p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.GrößeneinstellungToolStripMenuItem.PerformClick(), Sub(f) f.ButtonOk.PerformClick())
        Assert.Equal(vorher, p.Auf(Function() dokument(1).breite))
    End Sub
End Class

''' <summary>
''' The invoice: the side panel and the invoice details of FrmRechnung, saved with the document.
''' </summary>
<Collection("SF-Rechnung")>
Public Class RechnungTest
    ''' <summary>
    ''' The fixture of the "SF-Rechnung" collection.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As RechnungFixture)
        p = fixture
    End Sub

    ''' <summary>An invoice without lines, as in a new document of the side panel.</summary>
    Friend Shared Sub ZeilenLeeren(ByVal p As ProgrammFixture)
        ' Friend Shared, so other test classes can empty the invoice with their own fixture.
        p.Auf(Sub()
                  For i As Integer = 1 To 20
                      For j As Integer = 0 To 3
                          prg.ReZeile(i, j) = ""
                      Next
                  Next
                  formmain.rechnungZeigen()
                  tab.selectButtonLinks(5)
              End Sub)
    End Sub

    Private Function Summen() As Decimal()
        Dim ergebnis As Decimal() = Nothing
        ' Opens FrmRechnung and reads its totals, net, tax and gross. It then closes the form with
        ' Close rather than Ok.
        p.Dialog(Of FrmRechnung)(Sub() formmain.ButtonRechnung.PerformClick(),
                                 Sub(f)
                                     ergebnis = f.summen()
                                     f.Close()
                                 End Sub)
        Return ergebnis
    End Function

    <Fact>
    Public Sub RechnungBleibtMitDemDokumentGespeichert()
        ' A name of its own from a Guid in "N" form, so the file cannot meet one left by another
        ' run.
        Dim datei As String = Path.Combine(Path.GetTempPath(), "rechnung" & Guid.NewGuid().ToString("N") & ".rec")
        p.NeuesDokument()
        ZeilenLeeren(p)
        p.Auf(Sub()
                  formmain.NumericUpDownReMwst.Value = 19
                  ' 19 % and net prices, so line totals get tax added.
                  formmain.CheckBoxNettopreise.Checked = True
              End Sub)
        p.Dialog(Of FrmRechnung)(Sub() formmain.ButtonRechnung.PerformClick(),
                                 Sub(f)
                                     f.TextBoxReNr.Text = "7"
                                     f.TextBoxFirma.Text = "Muster GmbH"
                                     f.DateTimePickerLieferdatum.Value = #3/2/2026#
                                     f.TextBoxA1.Text = "Beratung"
                                     f.NumericUpDownM1.Value = 2
                                     f.NumericUpDownP1.Value = 10
                                     f.TextBoxA12.Text = "Material"
                                     f.NumericUpDownP12.Value = 30
                                     f.ButtonOk.PerformClick()
                                 End Sub)
        ' The file is deleted even if saving or loading fails.
        Try
            p.Auf(Sub() daten.speichern(datei))
            ' Another invoice, then the saved one again.
            p.Auf(Sub()
                      ' Four values are changed after saving, so loading must restore each of
                      ' them.
                      formmain.TextBoxReNr.Text = "8"
                      prg.ReZeile(12, 0) = ""
                      prg.ReZeile(1, 1) = "5"
                      prg.ReLieferdatum = Today
                      daten.laden(datei)
                  End Sub)
        Finally
            File.Delete(datei)
        End Try
        p.Dialog(Of FrmRechnung)(Sub() formmain.ButtonRechnung.PerformClick(),
                                 Sub(f)
                                     Assert.Equal("7", f.TextBoxReNr.Text)
                                     Assert.Equal("Muster GmbH", f.TextBoxFirma.Text)
                                     ' Only the date is compared, since the picker may carry a
                                     ' time of day.
                                     Assert.Equal(#3/2/2026#, f.DateTimePickerLieferdatum.Value.Date)
                                     Assert.Equal({"Beratung", "Material"}, {f.TextBoxA1.Text, f.TextBoxA12.Text})
                                     Assert.Equal({2D, 10D, 19D, 1D, 30D, 19D}, {f.NumericUpDownM1.Value, f.NumericUpDownP1.Value, f.NumericUpDownS1.Value,
                                                                                   f.NumericUpDownM12.Value, f.NumericUpDownP12.Value, f.NumericUpDownS12.Value})
                                     ' Net prices: 2 × 10 + 30 = 50, 19 % of it 9.50.
                                     Assert.Equal({50D, 9.5D, 59.5D}, f.summen())
                                     ' Format with "0.00" follows the current culture's decimal
                                     ' sign, as the label text does.
                                     Assert.Contains(Format(59.5D, "0.00"), f.LabelSumme.Text)
                                     f.Close()
                                 End Sub)
        ' The totals the page shows.
        Assert.Equal({50D, 9.5D, 59.5D}, p.Auf(Function() prg.ReSummen()))
        ' Lines 1 to 8 are those of the side panel.
        Assert.Equal({"7", "Beratung", "10"}, p.Auf(Function() {formmain.TextBoxReNr.Text, formmain.TextBoxReArtikel1.Text, formmain.TextBoxRePreis1.Text}))
        ' A line the details left empty follows the side panel's rate.
        p.Auf(Sub() formmain.NumericUpDownReMwst.Value = 7)
        Assert.Equal(7D, p.Auf(Function() prg.ReZahl(5, 3)))
    End Sub

    <Fact>
    Public Sub SeitenleisteSchreibtDieRechnungsdaten()
        p.NeuesDokument()
        ZeilenLeeren(p)
        p.Auf(Sub()
                  ' The side panel writes straight into prg: ReExtra to RePostfach, RePries5 to
                  ' RePreis5.
                  formmain.TextBoxReExtra.Text = "Postfach 12"
                  formmain.TextBoxRePries5.Text = "4"
                  formmain.NumericUpDownReMwst.Value = 7
                  formmain.CheckBoxNettopreise.Checked = False
              End Sub)
        Assert.Equal({"Postfach 12", "4"}, p.Auf(Function() {prg.RePostfach, prg.RePreis5}))
        Assert.Equal(7, p.Auf(Function() prg.MwSt))
        ' With gross prices the tax is taken out of the price. 4 / 1.07 = 3.738… rounds to 3.74.
        ' The tax is 0.26 whether taken as 4 − 3.74 or 3.74 × 0.07 = 0.2618.
        Assert.False(p.Auf(Function() prg.nettopreise))
        ' Gross prices at the side panel's 7 %: 4 includes 4 / 1.07 net.
        Assert.Equal({3.74D, 0.26D, 4D}, Summen())
    End Sub

    <Fact>
    Public Sub NeuGibtDieNächsteRechnungsnummer()
        p.NeuesDokument()
        p.Auf(Sub()
                  tab.selectButtonLinks(5)
                  formmain.TextBoxReNr.Text = "41"
                  ' A mouse click on the word, at the left of the label where it is drawn.
                  For Each ereignis As String In {"OnMouseDown", "OnMouseUp"}
                      ' OnMouseDown and OnMouseUp are protected, so they are called by reflection.
                      ' The point 5, 8 lies on the link text at the label's left. Down and up
                      ' there make the LinkLabel report a link click.
                      GetType(LinkLabel).GetMethod(ereignis, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(formmain.LinkLabelReNeu, {New MouseEventArgs(MouseButtons.Left, 1, 5, 8, 0)})
                  Next
              End Sub)
        ' The next number is the typed one plus one, in the box and in prg.
        Assert.Equal({"42", "42"}, p.Auf(Function() {formmain.TextBoxReNr.Text, prg.ReRechnungsnummer}))
    End Sub

    <Fact>
    Public Sub AbsenderStehtAufDerSeiteUndInDerDatei()
        ' A frame bound to Firma (column 2), the sender on the letter.
        p.NeuesDokument()
        p.Auf(Sub()
                  ' addRahmen returns the new frame's id, which finds the frame in rahmen and
                  ' schrift.
                  Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  With rahmen(rahmen(0).getIndex(id))
                      .x = 20 : .y = 10 : .breite = 100 : .höhe = 10
                  End With
                  schrift(schrift(0).getIndex(id)).dataBind = 3
                  tab.selectButtonLinks(3)
              End Sub)
        p.Dialog(Of FrmDatenauswahl)(Sub() formmain.ToolStripButtonDatenwahl.PerformClick(),
                                     Sub(f)
                                         ' Item 2 is ticked in the data choice, so its field shows
                                         ' on the side panel.
                                         f.CheckedListBoxData.SetItemChecked(2, True)
                                         f.ButtonOk.PerformClick()
                                     End Sub)
        p.Auf(Sub() formmain.TextBoxData2.Text = "Muster GmbH")
        ' The page picture as bytes, taken with the text bound to the data field.
        Dim absender As Byte() = p.Auf(Function() DatenTest.Seitenbild())
        Dim datei As String = Path.Combine(Path.GetTempPath(), "absender" & Guid.NewGuid().ToString("N") & ".rec")
        ' Save, change the name, load: the loaded document must bring "Muster GmbH" back.
        p.Auf(Sub()
                  daten.speichern(datei)
                  formmain.TextBoxData2.Text = "Andere AG"
                  daten.laden(datei)
              End Sub)
        File.Delete(datei)
        Assert.Equal("Muster GmbH", p.Auf(Function() formmain.TextBoxData2.Text))
        ' The same frame with the name as free text paints the same page.
        Dim frei As Byte() = p.Auf(Function()
                                       ' The frame is reached through page 1's first entry, and
                                       ' gets the same name as free text.
                                       Dim s As ClassSchrift = schrift(schrift(0).getIndex(seite(1)(1)))
                                       s.dataBind = 0
                                       s.text = "Muster GmbH"
                                       Return DatenTest.Seitenbild()
                                   End Function)
        ' Equal bytes mean the bound text paints exactly as the free text does.
        Assert.Equal(frei, absender)
    End Sub
End Class

''' <summary>
''' Labels right after the start, before any document is open.
''' </summary>
<Collection("SF-Etikett")>
Public Class EtikettTest
    ''' <summary>
    ''' The fixture of the "SF-Etikett" collection.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As EtikettFixture)
        p = fixture
    End Sub

    <Fact>
    Public Sub RundeEtikettenGleichNachDemStart()
        ' The first new sheet after the start, with round labels ticked.
        p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                                         Sub(f)
                                             f.CheckBoxRound.Checked = True
                                             f.ButtonOk.PerformClick()
                                         End Sub)
        Assert.True(p.Auf(Function() dokument(1).karteRund))
    End Sub

    <Fact>
    Public Sub StandardlisteHatBeimZweitenÖffnenEinenPlatzhalter()
        Dim platzhalter As Integer
        ' Each pass overwrites platzhalter, so the assert sees only the count from the second
        ' opening. One means the first list entry appears once after reopening, not twice.
        For Each mal In {1, 2}
            p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                                             Sub(f)
                                                 Dim liste = f.ComboBoxEtiketten.Items
                                                 platzhalter = liste.Cast(Of Object)().Count(Function(x) x.Equals(liste(0)))
                                                 ' Cancelled, so no sheet is made on either pass.
                                                 f.ButtonAbbruch.PerformClick()
                                             End Sub)
        Next
        Assert.Equal(1, platzhalter)
    End Sub
End Class
