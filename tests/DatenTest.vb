Imports System.IO
Imports System.Reflection

''' <summary>
''' The address data of business cards: entering and browsing records in the data panel, the list
''' of all records, the picture file, the field choice and the page showing the current record.
''' </summary>
<Collection("SF-Visitenkarte")>
Public Class DatenTest
    ''' <summary>
    ''' The fixture shared by every test in the SF-Visitenkarte collection; each test reads and
    ''' changes the program only through p.Auf, p.Dialog or p.DateiDialog, and rebuilds its card
    ''' first, because state left by an earlier test stays in the same program.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    ''' <summary>
    ''' xUnit hands in the collection's VisitenkarteFixture, which is stored as a ProgrammFixture so
    ''' the helpers can use its general calls.
    ''' </summary>
    Public Sub New(ByVal fixture As VisitenkarteFixture)
        p = fixture
    End Sub

    ''' <summary>
    ''' A card as the new-card wizard builds it, reduced to one text frame bound to Nachname
    ''' (column 5, dataBind 6), with one empty record and the data panel bound.
    ''' </summary>
    Private Sub KarteMitNachname()
        p.NeuesDokument()
        p.Auf(Sub()
                  Dim tabelle As DataTable = prg.dataset.Tables(0)
                  ' Records left by an earlier test are dropped, then one empty row is added so
                  ' the data panel has a record to show. A test that reloads relies on this single
                  ' record reading back as an empty name.
                  tabelle.Clear()
                  tabelle.Rows.Add(tabelle.NewRow())
                  ' Column 5 must be visible before SetDatababind, or TextBoxData5 and LabelData5
                  ' stay hidden, as DatenauswahlBlendetFelderAus shows by unchecking it.
                  prg.dataColumnVisible(5) = True
                  ' addRahmen returns an id, not a position. getIndex on element 0 turns that id
                  ' into the index in rahmen, and the same id finds the matching schrift entry.
                  Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  With rahmen(rahmen(0).getIndex(id))
                      .key = "Data5"
                      .sichtbar = True
                      .x = 7
                      .y = 20
                      ' The frame starts at x = 7, so taking 14 off the page width leaves the same
                      ' 7 mm margin on the right.
                      .breite = seite(1).breite - 14
                      .höhe = 7
                  End With
                  schrift(schrift(0).getIndex(id)).dataBind = 6
                  ' The frame starts right-aligned so that TextausrichtungOrdnetDieDatenfelder can
                  ' see layout 2 switch it to Near.
                  schrift(schrift(0).getIndex(id)).StringformatAlignment = StringAlignment.Far
                  ' Rebinding comes after the column is made visible and the frame is keyed, so
                  ' both are taken into the bindings.
                  prg.SetDatababind()
                  ' The wizard then shows the data panel.
                  tab.selectButtonLinks(3)
              End Sub)
    End Sub

    ''' <summary>Types the names in, the first into the empty record, each further one into a new record.</summary>
    Private Sub Eingeben(ByVal ParamArray namen() As String)
        p.Auf(Sub()
                  For i As Integer = 0 To namen.Length - 1
                      ' The first name fills the empty record from KarteMitNachname. ButtonNew
                      ' adds a record for each further name, so three names give three rows and
                      ' the panel ends on the third.
                      If i > 0 Then formmain.ButtonNew.PerformClick()
                      ' Writing the box's text reaches column 5 through the binding, which
                      ' Nachnamen then reads back.
                      formmain.TextBoxData5.Text = namen(i)
                  Next
              End Sub)
    End Sub

    Private Function Nachnamen() As String()
        ' Reads column 5 of every row in table order, so a deleted record no longer shows and the
        ' order of entry is kept.
        Return p.Auf(Function() prg.dataset.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(5))).ToArray())
    End Function

    ''' <summary>The data panel's name and position box after clicking knopf.</summary>
    Private Function Klick(ByVal knopf As Button) As String
        ' Gives "name position", e.g. "Huber 2". The position box counts from 1, while
        ' prg.dataIndex counts from 0.
        Return p.Auf(Function()
                         knopf.PerformClick()
                         Return formmain.TextBoxData5.Text & " " & formmain.TextBoxDataPos.Text
                     End Function)
    End Function

    ''' <summary>Answers the program's question (a message box) with the button of antwort.</summary>
    Private Sub Löschen(ByVal antwort As DialogResult)
        ' p.Dialog gets three parts: the click that opens the window, the test that recognises the
        ' message box by its type name, and the action taken on it.
        p.Dialog(Sub() formmain.ButtonDelete.PerformClick(), Function(f) f.GetType().Name = "MessageBoxForm",
                 Sub(f)
                     Dim name As String = If(antwort = DialogResult.Yes, "Yes", "No")
                     ' The button captions may contain "&" for a mnemonic, which is stripped
                     ' before comparing with "Yes" or "No". Any answer other than Yes picks No.
                     ProgrammFixture.Alle(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = name).PerformClick()
                 End Sub)
    End Sub

    ''' <summary>The page as ClassSeite paints it, as PNG bytes.</summary>
    Friend Shared Function Seitenbild() As Byte()
        ' The bitmap has four pixels per millimetre of page size, so a page 85 mm wide gives 340
        ' pixels. Both pictures in a comparison are made the same way, so only their content can
        ' differ.
        Using bild As New Bitmap(CInt(seite(1).breite * 4), CInt(seite(1).höhe * 4)), g As Graphics = Graphics.FromImage(bild), ms As New MemoryStream
            ' A white background makes two paintings of the same page give the same bytes, which
            ' Assert.Equal compares one by one.
            g.Clear(Color.White)
            g.PageUnit = GraphicsUnit.Millimeter
            seite(1).paint(g)
            bild.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Sub LinkKlicken(ByVal link As LinkLabel)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is called by reflection
        ' with the first link, raising LinkClicked as a user's click does. The label needs at
        ' least one link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub DreiDatensätzeBlätternLöschenSpeichernUndWiederÖffnen()
        KarteMitNachname()
        Eingeben("Maier", "Huber", "Schulz")
        Assert.Equal({"Maier", "Huber", "Schulz"}, Nachnamen())
        ' After entering three names the panel stays on the last record.
        Assert.Equal("Schulz 3", p.Auf(Function() formmain.TextBoxData5.Text & " " & formmain.TextBoxDataPos.Text))
        Assert.Equal("Maier 1", Klick(formmain.ButtonDataPos1))
        Assert.Equal("Huber 2", Klick(formmain.ButtonDataVor))
        Assert.Equal("Schulz 3", Klick(formmain.ButtonDataEnde))
        ' Vor on the last record does not wrap around: it stays at 3.
        Assert.Equal("Schulz 3", Klick(formmain.ButtonDataVor))
        Assert.Equal("Huber 2", Klick(formmain.ButtonDataZurück))
        ' Huber at position 2 is deleted; the next record, Schulz, moves up to position 2 and is
        ' shown.
        Löschen(DialogResult.Yes)
        Assert.Equal({"Maier", "Schulz"}, Nachnamen())
        Assert.Equal("Schulz 2", p.Auf(Function() formmain.TextBoxData5.Text & " " & formmain.TextBoxDataPos.Text))

        Dim datei As String = Path.Combine(Path.GetTempPath(), "DatenTest." & sf.ProgrammExtension)
        p.Auf(Sub() daten.speichern(datei))
        ' A new card clears the table to one empty record, so the names after laden can only come
        ' from the file.
        KarteMitNachname()
        Assert.Equal({""}, Nachnamen())
        p.Auf(Sub() daten.laden(datei))
        Assert.Equal({"Maier", "Schulz"}, Nachnamen())
        ' ButtonDataEnde landing on position 2 proves that exactly the two saved records were
        ' loaded.
        Assert.Equal("Schulz 2", Klick(formmain.ButtonDataEnde))
        ' The temp file is only deleted when every assertion before it passes.
        File.Delete(datei)
    End Sub

    <Fact>
    Public Sub LöschenFragtUndNeinBehältDenDatensatz()
        KarteMitNachname()
        Eingeben("Maier", "Huber")
        ' Answering No must leave both records in place.
        Löschen(DialogResult.No)
        Assert.Equal({"Maier", "Huber"}, Nachnamen())
    End Sub

    <Fact>
    Public Sub PositionsfeldSpringtZumGetipptenDatensatz()
        KarteMitNachname()
        Eingeben("Maier", "Huber", "Schulz")
        p.Auf(Sub()
                  ' Typing the number alone does not move the panel. Focusing the box and then
                  ' leaving it makes the jump happen, and "2" becomes dataIndex 1.
                  formmain.TextBoxDataPos.Text = "2"
                  formmain.TextBoxDataPos.Focus()
                  formmain.TextBoxData5.Focus()
              End Sub)
        Assert.Equal(1, p.Auf(Function() prg.dataIndex))
        Assert.Equal("Huber", p.Auf(Function() formmain.TextBoxData5.Text))
    End Sub

    <Fact>
    Public Sub KarteZeigtDenNachnamenDesAktuellenDatensatzes()
        KarteMitNachname()
        Eingeben("Maier", "Huber")
        ' Eingeben leaves the panel on the second record, so this first picture shows Huber.
        Dim huber As Byte() = p.Auf(Function() Seitenbild())
        p.Auf(Sub() formmain.ButtonDataPos1.PerformClick())
        Dim maier As Byte() = p.Auf(Function() Seitenbild())
        ' The same frame with the name as free text paints the same page.
        Dim frei As Byte() = p.Auf(Function()
                                       ' Finds the Nachname frame through the page rather than
                                       ' through the id, then unbinds it and gives it the same
                                       ' name as fixed text.
                                       Dim s As ClassSchrift = schrift(schrift(0).getIndex(seite(1)(1)))
                                       s.dataBind = 0
                                       s.text = "Maier"
                                       Return Seitenbild()
                                   End Function)
        ' Equal bytes show that the bound frame paints the record's value exactly like free text.
        ' The NotEqual check shows that the picture follows the current record.
        Assert.Equal(frei, maier)
        Assert.NotEqual(huber, maier)
    End Sub

    <Fact>
    Public Sub ListeZeigtAlleDatensätze()
        KarteMitNachname()
        Eingeben("Maier", "Huber", "Schulz")
        Dim namen As New List(Of String)
        p.Dialog(Of FrmDatenbank)(Sub() formmain.ToolStripButtonData.PerformClick(),
                                  Sub(f)
                                      For Each zeile As DataGridViewRow In f.DataGridViewDaten.Rows
                                          ' The grid's placeholder row for new entries is skipped.
                                          ' Cell 5 is compared with the table's column 5.
                                          If Not zeile.IsNewRow Then namen.Add(CStr(zeile.Cells(5).Value))
                                      Next
                                      f.ButtonOk.PerformClick()
                                  End Sub)
        Assert.Equal({"Maier", "Huber", "Schulz"}, namen)
    End Sub

    <Fact>
    Public Sub ListeÄndertDenNamenImFeld()
        KarteMitNachname()
        Eingeben("Maier")
        p.Dialog(Of FrmDatenbank)(Sub() formmain.ToolStripButtonData.PerformClick(),
                                  Sub(f)
                                      ' The cell is put into edit mode and its editing control
                                      ' changed, then OK is clicked without ending the edit first.
                                      f.DataGridViewDaten.CurrentCell = f.DataGridViewDaten.Rows(0).Cells(5)
                                      f.DataGridViewDaten.BeginEdit(True)
                                      f.DataGridViewDaten.EditingControl.Text = "Huber"
                                      f.ButtonOk.PerformClick()
                                  End Sub)
        ' The field is entered and left again.
        p.Auf(Sub()
                  ' Entering and leaving the data box makes it show the value the list wrote,
                  ' which is checked both in the box and in the table.
                  formmain.TextBoxData5.Focus()
                  formmain.TextBoxDataPos.Focus()
              End Sub)
        Assert.Equal("Huber", p.Auf(Function() formmain.TextBoxData5.Text))
        Assert.Equal({"Huber"}, Nachnamen())
    End Sub

    <Fact>
    Public Sub BilddateiKommtInDenAktuellenDatensatz()
        KarteMitNachname()
        ' The picture column is shown as the wizard shows it on a card with a picture.
        p.Auf(Sub()
                  ' Column 30 holds the picture; it is shown and rebound just as column 5 is in
                  ' KarteMitNachname.
                  prg.dataColumnVisible(30) = True
                  prg.SetDatababind()
              End Sub)
        Dim datei As String = Path.Combine(Path.GetTempPath(), "DatenTest.png")
        ' A real PNG is written, so the path chosen in the file dialog names an existing picture.
        Using bild As New Bitmap(4, 4)
            bild.Save(datei, Imaging.ImageFormat.Png)
        End Using
        p.DateiDialog(Sub() LinkKlicken(formmain.LinkLabelBilddatei), datei)
        ' The table's only record, row 0, must hold the full path that was chosen.
        Assert.Equal(datei, p.Auf(Function() CStr(prg.dataset.Tables(0).Rows(0)(30))))
        File.Delete(datei)
    End Sub

    <Fact>
    Public Sub OptionenBenennenDasDatenfeldUm()
        KarteMitNachname()
        ' The original column name is kept so it can be put back at the end. Otherwise the rename
        ' would carry over to later tests in this collection.
        Dim vorher As String = p.Auf(Function() prg.dataset.Tables(0).Columns(5).ColumnName)
        Dim liste As Boolean
        p.Dialog(Of FrmOptionen)(Sub() formmain.ToolStripMenuItemSettings.PerformClick(),
                                 Sub(f)
                                     ' Only the Datenbank tab is left, and it shows its column list.
                                     liste = f.ListBoxCaption.Visible
                                     f.ListBoxCaption.SelectedIndex = 5
                                     ' Focus moves into the caption box and then to OK, so the
                                     ' typed name is taken when the box is left.
                                     f.TextBoxCaption.Focus()
                                     f.TextBoxCaption.Text = "Familienname"
                                     f.ButtonOk.Focus()
                                     f.ButtonOk.PerformClick()
                                 End Sub)
        Dim feld As String = p.Auf(Function() formmain.LabelData5.Text)
        ' The renamed field goes on writing its column, record by record.
        Eingeben("Maier", "Huber")
        Dim namen As String() = Nachnamen()
        ' The name is restored before any assertion, so a failing check cannot leave the renamed
        ' column behind for later tests.
        p.Auf(Sub()
                  prg.dataset.Tables(0).Columns(5).ColumnName = vorher
                  prg.SetDatababind()
              End Sub)
        Assert.True(liste)
        Assert.Equal("Familienname", feld)
        Assert.Equal({"Maier", "Huber"}, namen)
    End Sub

    <Fact>
    Public Sub DatenauswahlBlendetFelderAus()
        KarteMitNachname()
        p.Dialog(Of FrmDatenauswahl)(Sub() formmain.ToolStripButtonDatenwahl.PerformClick(),
                                     Sub(f)
                                         ' Item 5 of the list stands for column 5. The assertion
                                         ' below uses Or, so the column and both of its controls
                                         ' must all end up hidden.
                                         f.CheckedListBoxData.SetItemChecked(5, False)
                                         f.ButtonOk.PerformClick()
                                     End Sub)
        Assert.False(p.Auf(Function() prg.dataColumnVisible(5) Or formmain.TextBoxData5.Visible Or formmain.LabelData5.Visible))
    End Sub

    <Fact>
    Public Sub TextausrichtungOrdnetDieDatenfelder()
        KarteMitNachname()
        ' The Nachname frame is moved down to 40 mm, so only the layout can bring it back to 20.
        p.Auf(Sub() rahmen(1).y = 40)
        p.Dialog(Of FrmTextausrichtung)(Sub() formmain.ToolStripButtonAusrichten.PerformClick(),
                                        Sub(f)
                                            f.ButtonAusrichtung2.PerformClick()
                                            f.ButtonOk.PerformClick()
                                        End Sub)
        ' Layout 2 puts Nachname left-aligned at 20 mm under the company line.
        Assert.Equal(StringAlignment.Near, p.Auf(Function() schrift(schrift(0).getIndex(rahmen(1).id)).StringformatAlignment))
        Assert.Equal(20.0!, p.Auf(Function() rahmen(1).y))
    End Sub

    <Fact>
    Public Sub TextausrichtungOrdnetEineKarteMitBild()
        ' The wizard's card: "mit Bild" is ticked, so it has a picture frame (Data30).
        p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.ToolStripMenuItemNew.PerformClick(), Sub(f) f.ButtonOk.PerformClick())
        p.Dialog(Of FrmTextausrichtung)(Sub() formmain.ToolStripButtonAusrichten.PerformClick(),
                                        Sub(f)
                                            f.ButtonAusrichtung2.PerformClick()
                                            f.ButtonOk.PerformClick()
                                        End Sub)
        ' Layout 2 starts the lines at 26 mm and stacks them: Data11 one 9-point line under Data7.
        Assert.Equal({26.0!, 30.0!}, p.Auf(Function() {rahmen.Skip(1).First(Function(r) r.key = "Data7").y, rahmen.Skip(1).First(Function(r) r.key = "Data11").y}))
    End Sub

    <Fact>
    Public Sub SelektiereAlleRahmen()
        KarteMitNachname()
        ' A second text frame means that "select all" has to cover more than one frame.
        p.Auf(Sub() seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift))
        p.Auf(Sub() LinkKlicken(formmain.LinkLabelDataAlign))
        ' And evaluates both sides, so both frames must be selected.
        Assert.True(p.Auf(Function() rahmen(1).selektiert And rahmen(2).selektiert))
        ' The selection can be acted on, as after a rubber band.
        Assert.True(p.Auf(Function() formmain.ToolStripButtonDelete.Enabled))
    End Sub
End Class
