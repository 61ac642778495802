Imports System.IO

''' <summary>
''' Einfügen: text, shape, picture and calendar frames, new pages, and the text editor with its
''' text codes, as a user reaches them through the menus.
''' </summary>
<Collection("SF-Kalender")>
Public Class EinfügenTest
    ''' <summary>
    ''' The shared program fixture; p.Auf evaluates a lambda against the running program and hands
    ''' back its result, and the tests read and change program state through it.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    ''' <summary>The current page as printed, at 10 pixels a millimetre on white.</summary>
    Private Function Seitenbild() As Bitmap
        ' The bitmap is the page size in millimetres times 10, and 254 dpi is 10 pixels per
        ' millimetre (25.4 mm to the inch), so with PageUnit in millimetres one page millimetre
        ' covers ten pixels: a page 100 mm wide gives a bitmap 1000 pixels wide. Clearing to white
        ' first lets Farbig count every non-white pixel as drawn by the page.
        Return p.Auf(Function()
                         Dim bild As New Bitmap(CInt(seite(ClassSeite.index).breite * 10), CInt(seite(ClassSeite.index).höhe * 10))
                         bild.SetResolution(254, 254)
                         Using g = Graphics.FromImage(bild)
                             g.Clear(Color.White)
                             g.PageUnit = GraphicsUnit.Millimeter
                             seite(ClassSeite.index).paint(g)
                         End Using
                         Return bild
                     End Function)
    End Function

    ''' <summary>The pixels of bild inside the frame with this id, row by row.</summary>
    Private Function Pixel(ByVal bild As Bitmap, ByVal id As Integer) As List(Of Color)
        ' The frame's rectangle is in millimetres and is scaled by 10 to pixel indices; the upper
        ' bounds are exclusive, so a frame from 20 to 60 mm down gives rows 200 to 599. Pixels
        ' come out row by row in a fixed order, which lets a test compare two lists with
        ' SequenceEqual.
        Dim r As RectangleF = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        Dim liste As New List(Of Color)
        For y As Integer = CInt(r.Top * 10) To CInt(r.Bottom * 10) - 1
            For x As Integer = CInt(r.Left * 10) To CInt(r.Right * 10) - 1
                liste.Add(bild.GetPixel(x, y))
            Next
        Next
        Return liste
    End Function

    Private Function Farbig(ByVal bild As Bitmap, ByVal id As Integer) As Integer
        ' Counts the frame's pixels that are not exactly white, that is, anything the page drew
        ' there; above zero means the frame is visible.
        Return Pixel(bild, id).Where(Function(c) c.ToArgb() <> Color.White.ToArgb()).Count()
    End Function

    ''' <summary>The id of the selected frame, after the menu item is clicked.</summary>
    Private Function Einfügen(ByVal menü As ToolStripMenuItem) As Integer
        ' Clicking the menu item inserts the new frame and selects it, so ClassRahmen.index points
        ' at it right after; the id is returned because the tests look the frame up again by id
        ' through getIndex.
        Return p.Auf(Function()
                         menü.PerformClick()
                         Return rahmen(ClassRahmen.index).id
                     End Function)
    End Function

    <Fact>
    Public Sub TextEinfügenZeigtDenStandardtextAufDerSeite()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        ' A new text frame is of type Schrift, is selected, holds the default text and is the
        ' page's only frame.
        Assert.True(p.Auf(Function() rahmen(ClassRahmen.index).typ = ClassRahmen.MyRahmentyp.Schrift AndAlso rahmen(ClassRahmen.index).selektiert))
        Assert.Equal("Text", p.Auf(Function() schrift(schrift(0).getIndex(id)).text))
        Assert.Equal(1, p.Auf(Function() seite(ClassSeite.index).rahmenAnzahl))
        Assert.True(Farbig(Seitenbild(), id) > 0)
    End Sub

    <Fact>
    Public Sub FormEinfügenZeigtEineForm()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertShape))
        Assert.True(p.Auf(Function() rahmen(ClassRahmen.index).typ = ClassRahmen.MyRahmentyp.Form))
        Assert.True(Farbig(Seitenbild(), id) > 0)
    End Sub

    <Fact>
    Public Sub BildEinfügenZeigtDieGewählteDatei()
        p.NeuesDokument()
        ' A red picture twice as wide as high; the frame takes its aspect ratio.
        Dim datei = Path.Combine(Path.GetTempPath(), "EinfügenTest.png")
        Using bild As New Bitmap(40, 20)
            Using g = Graphics.FromImage(bild)
                g.Clear(Color.Red)
            End Using
            bild.Save(datei, Imaging.ImageFormat.Png)
        End Using
        ' p.DateiDialog is given the menu click and the path to choose in the file dialog that the
        ' click opens.
        p.DateiDialog(Sub() formmain.ToolStripMenuItemInsertImage.PerformClick(), datei)
        Dim id = p.Auf(Function() rahmen(ClassRahmen.index).id)
        ' The picture frame is kept among formen, with the chosen file as its fill pattern file.
        Assert.Equal(datei, p.Auf(Function() formen(formen(0).getIndex(id)).füllungBildmusterFile))
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        ' For the 40 × 20 picture the frame's height must be half its width, to two decimal
        ' places.
        Assert.Equal(r.Width / 2, r.Height, 2)
        ' The page shows the picture in the frame.
        Dim rot = Pixel(Seitenbild(), id).Where(Function(c) c.ToArgb() = Color.Red.ToArgb()).Count()
        ' At least 90 % of the frame's pixels must be exactly red, which leaves room for pixels
        ' along the frame's edge.
        Assert.True(rot > Pixel(Seitenbild(), id).Count * 0.9)
        ' Made square and stretched, the picture is cut to the frame's shape.
        p.Auf(Sub()
                  ' Setting the height to the width makes the frame square before stretch is
                  ' turned on.
                  rahmen(rahmen(0).getIndex(id)).höhe = r.Width
                  formColor.CheckBoxStretch.Checked = True
              End Sub)
        ' The page is painted only for its effect: the assertion below reads the image that the
        ' paint left on the shape.
        Seitenbild()
        Dim größe = p.Auf(Function() formen(formen(0).getIndex(id)).image.Size)
        ' A square image shows the picture was fitted to the square frame and not kept at 2:1.
        Assert.Equal(größe.Width, größe.Height)
    End Sub

    <Fact>
    Public Sub BildEinfügenAbgebrochenFügtNichtsEin()
        p.NeuesDokument()
        ' The file dialog is recognised by its type name and cancelled, so no picture is chosen.
        p.Dialog(Sub() formmain.ToolStripMenuItemInsertImage.PerformClick(), Function(f) f.GetType().Name = "DialogForm",
                 Sub(f) f.CancelButton.PerformClick())
        Assert.Equal(0, p.Auf(Function() seite(ClassSeite.index).rahmenAnzahl))
    End Sub

    <Fact>
    Public Sub BildUndMusterAusKaputterDateiMeldenEsUndFügenNichtsEin()
        p.NeuesDokument()
        Dim datei = Path.Combine(Path.GetTempPath(), "kaputt.png")
        ' A file with a .png name but plain text contents, which cannot load as an image.
        File.WriteAllText(datei, "kein Bild")
        ' The pattern count before, to show that the failed load adds no pattern.
        Dim muster = p.Auf(Function() prg.countMuster)
        ' Einfügen › Bild and Hilfe › Mehr Hintergrundmuster laden.
        For Each menü In p.Auf(Function() {formmain.ToolStripMenuItemInsertImage, formmain.ToolStripMenuItemGraphicExtension})
            ' The program's message comes after the file dialog; it is answered with OK.
            Dim meldung = Task.Run(Function()
                                       ' Polls every 200 ms, up to 150 times (about 30 s), for a
                                       ' visible message box and closes it with
                                       ' p.DialogeSchließen; 0 comes back if none appears in that
                                       ' time.
                                       For i As Integer = 1 To 150
                                           Threading.Thread.Sleep(200)
                                           If p.Auf(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")) Then Return p.DialogeSchließen()
                                       Next
                                       Return 0
                                   End Function)
            ' The watcher task is already running when the file dialog is answered, so the message
            ' that follows the dialog is caught.
            p.DateiDialog(Sub() menü.PerformClick(), datei)
            ' Result waits for the task; 1 is what p.DialogeSchließen must return once the message
            ' box was found, while 0 means the 30 s ran out.
            Assert.Equal(1, meldung.Result)
        Next
        Assert.Equal(0, p.Auf(Function() seite(ClassSeite.index).rahmenAnzahl))
        Assert.Equal(muster, p.Auf(Function() prg.countMuster))
    End Sub

    <Fact>
    Public Sub KalenderEinfügenFülltDieSeiteMitDemKalenderDesJahres()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertKalender))
        Assert.True(p.Auf(Function() rahmen(ClassRahmen.index).typ = ClassRahmen.MyRahmentyp.Kalender))
        ' The calendar is made for the current year.
        Assert.Equal(Today.Year, ClassKalender.jahr)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        Dim s = p.Auf(Function() seite(ClassSeite.index))
        ' The calendar frame fills the page inside its four margins: its width is the page width
        ' less the left and right margins, its height the page height less the top and bottom
        ' margins.
        Assert.Equal(s.breite - s.randlinks - s.randrechts, r.Width)
        Assert.Equal(s.höhe - s.randoben - s.randunten, r.Height)
        Assert.True(Farbig(Seitenbild(), id) > 0)
    End Sub

    <Fact>
    Public Sub NeueSeiteAnhängenZeigtSeiteZweiVonZwei()
        p.NeuesDokument()
        p.Auf(Sub() formmain.ToolStripMenuItemInsertNewPage.PerformClick())
        ' After appending, the new page is the current one: the counter reads page 2 of 2 and
        ' ClassSeite.index is 2.
        Assert.Equal("Seite 2 von 2", p.Auf(Function() formmain.TextBoxSeitenzahl.Text))
        Assert.Equal(2, ClassSeite.index)
    End Sub

    <Fact>
    Public Sub TexteingabeÄndertDenText()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        ' p.Dialog(Of FrmTexteingabe) opens the editor through the menu and runs the lambda on the
        ' editor form; the box starts out with the frame's text.
        p.Dialog(Of FrmTexteingabe)(Sub() formmain.MenuItemTextBearbeiten.PerformClick(),
                                    Sub(f)
                                        Assert.Equal("Text", f.TextBox.Text)
                                        f.TextBox.Text = "Hallo Welt"
                                        f.ButtonOk.PerformClick()
                                    End Sub)
        Assert.Equal("Hallo Welt", p.Auf(Function() schrift(schrift(0).getIndex(id)).text))
    End Sub

    <Fact>
    Public Sub TexteingabeAbgebrochenLässtDenText()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        p.Dialog(Of FrmTexteingabe)(Sub() formmain.MenuItemTextBearbeiten.PerformClick(),
                                    Sub(f)
                                        f.TextBox.Text = "verworfen"
                                        ' Abbruch discards the edit, so the frame keeps its
                                        ' default text.
                                        f.ButtonAbbruch.PerformClick()
                                    End Sub)
        Assert.Equal("Text", p.Auf(Function() schrift(schrift(0).getIndex(id)).text))
    End Sub

    <Fact>
    Public Sub DatumscodeZeigtDasHeutigeDatum()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        p.Dialog(Of FrmTexteingabe)(Sub() formmain.MenuItemTextBearbeiten.PerformClick(),
                                    Sub(f)
                                        ' The code menu is the box's context menu.
                                        Assert.Same(formmain.ContextMenuTextCodes, f.TextBox.ContextMenu)
                                        ' The box is emptied so that the date code becomes the
                                        ' whole text.
                                        f.TextBox.Text = ""
                                        ' The context menu item puts the date code into the box.
                                        formmain.MenuItemInsDatum.PerformClick()
                                        f.ButtonOk.PerformClick()
                                    End Sub)
        Assert.Equal("#Datum#", p.Auf(Function() schrift(schrift(0).getIndex(id)).text))
        ' The frame is drawn with the code first; writing today's short date as plain text must
        ' give the same pixels, which shows the code is drawn as that date.
        Dim mitCode = Pixel(Seitenbild(), id)
        p.Auf(Sub() schrift(schrift(0).getIndex(id)).text = Today.ToShortDateString())
        Assert.True(mitCode.SequenceEqual(Pixel(Seitenbild(), id)))
    End Sub

    <Fact>
    Public Sub WochentagscodeZeigtDenTagInDerKultur()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        Dim deutsch As New Globalization.CultureInfo("de-DE")
        ' The calls on the main window's thread take the culture of this one.
        Dim kultur = Thread.CurrentThread.CurrentCulture
        ' German is set so that the code and the weekday below are built in it; Finally restores
        ' the old culture so the tests that follow keep theirs.
        Thread.CurrentThread.CurrentCulture = deutsch
        Try
            ' The code is the resource string for the weekday between # signs, set on the frame
            ' directly rather than through the editor.
            p.Auf(Sub() schrift(schrift(0).getIndex(id)).text = "#" & sprache.GetString("Wochentag") & "#")
            Dim mitCode = Pixel(Seitenbild(), id)
            ' "Dienstag" on a Tuesday, as the month name follows the culture.
            p.Auf(Sub() schrift(schrift(0).getIndex(id)).text = Today.ToString("dddd", deutsch))
            Assert.True(mitCode.SequenceEqual(Pixel(Seitenbild(), id)))
        Finally
            Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub

    <Fact>
    Public Sub DatenfeldcodeNenntDieSpalte()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertText))
        ' Name of the fourth column (index 3) of the first table in the program's data set.
        Dim spalte = p.Auf(Function() prg.dataset.Tables(0).Columns(3).ColumnName)
        p.Dialog(Of FrmTexteingabe)(Sub() formmain.MenuItemTextBearbeiten.PerformClick(),
                                    Sub(f)
                                        f.TextBox.Text = "An "
                                        ' The caret goes after "An ", so the field code is
                                        ' inserted at the end.
                                        f.TextBox.SelectionStart = 3
                                        ' The item for column 3 inserts #Data, the column name and
                                        ' # at the caret.
                                        formmain.MenuItemIns3.PerformClick()
                                        f.ButtonOk.PerformClick()
                                    End Sub)
        Assert.Equal("An #Data" & spalte & "#", p.Auf(Function() schrift(schrift(0).getIndex(id)).text))
    End Sub

    <Fact>
    Public Sub EinfügenLässtSichZurücknehmen()
        p.NeuesDokument()
        Dim id = Einfügen(p.Auf(Function() formmain.ToolStripMenuItemInsertShape))
        ' Non-white pixel count of the new shape, to be compared again after redo.
        Dim vorher As Integer = Farbig(Seitenbild(), id)
        Assert.True(vorher > 0)
        ' Undo takes the new frame away again, redo brings it back as it was.
        p.Auf(Sub() prg.undo())
        ' getIndex gives -1 for an id with no frame, so undo has removed the inserted frame.
        Assert.Equal(-1, p.Auf(Function() rahmen(0).getIndex(id)))
        p.Auf(Sub() prg.redo())
        ' The same pixel count after redo shows the frame came back drawn as before.
        Assert.Equal(vorher, Farbig(Seitenbild(), id))
    End Sub
End Class
