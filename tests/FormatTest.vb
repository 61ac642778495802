Imports System.Reflection

''' <summary>
''' Format: the font toolbar and the settings panels Schrift, Form, Rahmen, Farbe, Schatten and
''' Effekte on the selected frames, as a user sets them, and what the page then shows.
''' </summary>
<Collection("SF-Kalender")>
Public Class FormatTest
    Implements IDisposable
    ''' <summary>
    ''' The shared program fixture; p.Auf runs a lambda in the program and returns its result.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    ''' <summary>
    ''' The edits are thrown away, as a user who answers the save question with No: the fixture
    ''' answers it with Cancel, which keeps the program open, and the next product could not start.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        p.Auf(Sub() prg.speichernFragen = False)
    End Sub

    ''' <summary>The current page as printed, at 10 pixels a millimetre on white.</summary>
    Private Function Seitenbild() As Bitmap
        Return p.Auf(Function()
                         ' Same scale as in the Einfügen tests: page millimetres times 10 in
                         ' pixels, 254 dpi, millimetre page units and a white ground, so a point x
                         ' mm across lies at pixel column 10x.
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

    ''' <summary>How many pixels of bild near the colour lie in the rectangle (mm).</summary>
    Private Shared Function Anzahl(ByVal bild As Bitmap, ByVal r As RectangleF, ByVal farbe As Color) As Integer
        Dim n As Integer = 0
        ' The millimetre rectangle becomes pixel bounds, clamped to the bitmap, so a window that
        ' hangs over the page edge reads only the part on the page.
        For y As Integer = Math.Max(0, CInt(r.Top * 10)) To Math.Min(bild.Height, CInt(r.Bottom * 10)) - 1
            For x As Integer = Math.Max(0, CInt(r.Left * 10)) To Math.Min(bild.Width, CInt(r.Right * 10)) - 1
                Dim c = bild.GetPixel(x, y)
                ' A pixel counts as near when its summed R, G and B differences are under 60:
                ' against red (255, 0, 0) the pixel (230, 10, 10) scores 25 + 10 + 10 = 45 and
                ' counts, while (200, 10, 10) scores 75 and does not. Alpha is ignored.
                If Math.Abs(CInt(c.R) - farbe.R) + Math.Abs(CInt(c.G) - farbe.G) + Math.Abs(CInt(c.B) - farbe.B) < 60 Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>The screen page, PictureBoxAnzeige, as a copy.</summary>
    Private Function Bildschirm() As Bitmap
        ' New Bitmap copies the screen image, so later repaints of PictureBoxAnzeige do not change
        ' a copy taken earlier.
        Return p.Auf(Function() New Bitmap(formmain.PictureBoxAnzeige.Image))
    End Function

    Private Shared Function Gleich(ByVal a As Bitmap, ByVal b As Bitmap) As Boolean
        ' Checks every second pixel of every second row, a quarter of the pixels, over the size of
        ' a; one difference is enough for False.
        For y As Integer = 0 To a.Height - 1 Step 2
            For x As Integer = 0 To a.Width - 1 Step 2
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    ''' <summary>A mouse click of the user at (x, y) in the control.</summary>
    Private Shared Sub Klick(ByVal c As Control, ByVal x As Integer, ByVal y As Integer)
        ' OnMouseDown is protected, so it is called through reflection; it raises MouseDown with
        ' the left button and one click at (x, y), as the control's own handlers would get it.
        c.GetType().GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>The user drags the slider to wert.</summary>
    Private Shared Sub Schieben(ByVal t As TrackBar, ByVal wert As Integer)
        t.Value = wert
        ' Setting Value alone does not raise Scroll, as a drag does; calling the protected
        ' OnScroll raises it, so the program's Scroll handler takes up the value.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(t, {EventArgs.Empty})
    End Sub

    ''' <summary>Inserts a frame through the Einfügen menu (it is then selected) and returns its id.</summary>
    Private Function Einfügen(ByVal menü As Func(Of ToolStripMenuItem)) As Integer
        ' The menu item is read inside p.Auf through the Func. The new frame is the selected one,
        ' so ClassRahmen.index points at it; it gets a fixed 80 × 40 mm size that the sample
        ' windows in the tests are placed in, and anzeige.paint redraws the screen page that
        ' Bildschirm copies.
        Return p.Auf(Function()
                         menü().PerformClick()
                         With rahmen(ClassRahmen.index)
                             .breite = 80
                             .höhe = 40
                         End With
                         anzeige.paint()
                         Return rahmen(ClassRahmen.index).id
                     End Function)
    End Function

    ' Palette cells of prg.farbauswahlbox_click: red is cell 18, blue cell 23 (8 a row, 14 × 15 px).
    Private ReadOnly rot As New Point(1 * 14 + 7, 2 * 15 + 7)
    ''' <summary>
    ''' The points are cell centres: column c and row r give (c × 14 + 7, r × 15 + 7), so red is
    ''' column 1 of row 2 at (21, 37) and blue is column 6 of row 2 at (91, 37).
    ''' </summary>
    Private ReadOnly blau As New Point(6 * 14 + 7, 2 * 15 + 7)

    <Fact>
    Public Sub TextWirdMitDerSymbolleisteFett24PunktRotUndZentriert()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        ' A screen copy from before the changes, for the Gleich check at the end.
        Dim vorher = Bildschirm()
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        ' No red in the frame beforehand, so any red found later comes from the font colour.
        Assert.Equal(0, Anzahl(Seitenbild(), r, Color.Red))
        p.Auf(Sub()
                  formmain.ToolStripButtonFontBold.PerformClick()
                  formmain.ToolStripComboBoxFontSize.Text = "24"
                  formmain.ToolStripButtonFontCenterH.PerformClick()
              End Sub)
        ' The font colour button opens a dialog; the lambda sets the ColorDialog's colour and
        ' presses the OK button found among the dialog's controls.
        p.Dialog(Sub() formmain.ToolStripButtonFontColor.PerformClick(),
                 Function(f) f.GetType().Name = "DialogForm",
                 Sub(f)
                     formmain.ColorDialog1.Color = Color.Red
                     ProgrammFixture.Alle(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                 End Sub)
        With p.Auf(Function() schrift(schrift(0).getIndex(id)))
            Assert.True(.Bold)
            Assert.Equal(24, .Size)
            Assert.Equal(Color.Red.ToArgb(), .füllungColor1.ToArgb())
            Assert.Equal(StringAlignment.Center, .StringformatAlignment)
        End With
        ' More than 100 red pixels in the frame and a changed screen show that both the printed
        ' page and the display took the changes.
        Assert.True(Anzahl(Seitenbild(), r, Color.Red) > 100)
        Assert.False(Gleich(vorher, Bildschirm()))
        ' Undo takes the colour back.
        p.Auf(Sub() prg.undo())
        Assert.NotEqual(Color.Red.ToArgb(), p.Auf(Function() schrift(schrift(0).getIndex(id)).füllungColor1.ToArgb()))
    End Sub

    <Fact>
    Public Sub SchriftleisteIstNurFürTextBedienbar()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        ' Every toolbar item except the percentage box, taken once while the text frame is
        ' selected; the same items are checked again once a shape is selected.
        Dim leiste = p.Auf(Function() formmain.ToolStrip2.Items.Cast(Of ToolStripItem)().Where(Function(i) i IsNot formmain.ToolStripComboBoxFontGrößeProzent).ToArray())
        Assert.True(p.Auf(Function() formmain.ToolStrip2.Visible AndAlso leiste.All(Function(i) i.Enabled)))
        p.Auf(Sub() formmain.ToolStripComboboxFontFamily.Text = "DejaVu Sans")
        ' A family typed into the toolbar box is set on the selected text frame.
        Assert.Equal("DejaVu Sans", p.Auf(Function() schrift(schrift(0).getIndex(id)).fontName))
        ' Inserting a shape selects it; the font toolbar is then hidden and all of its items, the
        ' percentage box aside, are disabled.
        Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        Assert.False(p.Auf(Function() formmain.ToolStrip2.Visible OrElse leiste.Any(Function(i) i.Enabled)))
    End Sub

    <Fact>
    Public Sub EinKlickInDerFormtafelWähltDieForm()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        p.Auf(Sub() formmain.ToolStripMenuItemEditShape.PerformClick())
        ' The shape panel is shown in PanelTabPage3, with formFormen placed inside it.
        Assert.True(p.Auf(Function() formmain.PanelTabPage3.Visible AndAlso formFormen.Parent Is formmain.PanelTabPage3))
        ' Row 6, second cell: shape 6 * 4 + 2 = 26.
        p.Auf(Sub() Klick(formFormen, 50, 6 * 40 + 20))
        Assert.Equal(26, p.Auf(Function() formen(formen(0).getIndex(id)).formtyp))
    End Sub

    <Fact>
    Public Sub FormBekommtVerlaufZweiMillimeterBlaueRandlinieUndSchatten()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        p.Auf(Sub()
                  formmain.ToolStripMenuItemEditColor.PerformClick()
                  formColor.CheckBoxSichtbar.Checked = True
                  ' Colour 1 is picked from the palette first; switching the radio button to
                  ' colour 2 makes the next palette click set the second colour.
                  Klick(formColor.PictureBoxFarbwahl, rot.X, rot.Y)
                  formColor.RadioButtonFarbe2.Checked = True
                  Klick(formColor.PictureBoxFarbwahl, blau.X, blau.Y)
                  formColor.ComboBoxFarbart.SelectedIndex = 1
              End Sub)
        With p.Auf(Function() formen(formen(0).getIndex(id)))
            ' Gradient index 1 in ComboBoxFarbart is stored as füllungFarbart 2.
            Assert.Equal(2, .füllungFarbart)
            Assert.Equal(Color.Red.ToArgb(), .füllungColor1.ToArgb())
            Assert.Equal(Color.Blue.ToArgb(), .füllungColor2.ToArgb())
        End With
        ' Horizontal gradient: red on the left, blue on the right.
        Dim bild = Seitenbild()
        ' Two 8 × 20 mm windows, 2 mm inside the left and the right edge of the 80 × 40 mm frame;
        ' each holds 80 × 200 = 16000 pixels, and more than 100 of them must be near the expected
        ' colour.
        Assert.True(Anzahl(bild, New RectangleF(r.X + 2, r.Y + 5, 8, 20), Color.Red) > 100)
        Assert.True(Anzahl(bild, New RectangleF(r.Right - 10, r.Y + 5, 8, 20), Color.Blue) > 100)
    End Sub

    <Fact>
    Public Sub TextverlaufLäuftEinmalÜberDenText()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        p.Auf(Sub()
                  With schrift(schrift(0).getIndex(id))
                      ' Wide letters set directly on the text frame, with a red-to-blue gradient
                      ' (füllungFarbart 2).
                      .text = "WWWWWW"
                      .füllungColor1 = Color.Red
                      .füllungColor2 = Color.Blue
                      .füllungFarbart = 2
                  End With
              End Sub)
        ' Red at the left end of the text, blue at the right end, not repeated in every letter.
        Dim bild = Seitenbild()
        ' Columns of the frame that hold ink: white has green 255, while red and blue both have
        ' green 0, so a pixel with green under 128 is drawn text. The first and last such columns
        ' bound the text.
        Dim spalten = Enumerable.Range(CInt(r.Left * 10), CInt(r.Width * 10)).Where(Function(x) Enumerable.Range(CInt(r.Top * 10), CInt(r.Height * 10)).Any(Function(y) bild.GetPixel(x, y).G < 128)).ToList()
        Dim links As New RectangleF(spalten.First / 10.0!, r.Y, 3, r.Height)
        Dim rechts As New RectangleF(spalten.Last / 10.0! - 3, r.Y, 3, r.Height)
        ' Each end window is 3 mm wide: the left one must hold more than 10 red and no blue
        ' pixels, the right one more than 10 blue and no red. A gradient restarting in each letter
        ' would put both colours at both ends.
        Assert.Equal({True, 0}, {Anzahl(bild, links, Color.Red) > 10, Anzahl(bild, links, Color.Blue)})
        Assert.Equal({True, 0}, {Anzahl(bild, rechts, Color.Blue) > 10, Anzahl(bild, rechts, Color.Red)})
    End Sub

    <Fact>
    Public Sub KleineSchriftStehtSoWeitWieGroße()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        p.Auf(Sub()
                  ' The frame starts at 10 mm and is 190 mm wide, which gives the 80 pt line room.
                  rahmen(rahmen(0).getIndex(id)).x = 10
                  rahmen(rahmen(0).getIndex(id)).breite = 190
                  schrift(schrift(0).getIndex(id)).text = "mmmmmmmm"
              End Sub)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        ' Sets the size through the toolbar, paints the page and measures in pixels from the first
        ' to the last inked column; r is taken once beforehand, at the frame's size at that time.
        Dim breite = Function(größe As String) As Single
                         p.Auf(Sub() formmain.ToolStripComboBoxFontSize.Text = größe)
                         Dim bild = Seitenbild()
                         Dim spalten = Enumerable.Range(CInt(r.Left * 10), CInt(r.Width * 10)).Where(Function(x) Enumerable.Range(CInt(r.Top * 10), CInt(r.Height * 10)).Any(Function(y) bild.GetPixel(x, y).G < 128)).ToList()
                         Return spalten.Last - spalten.First
                     End Function
        ' At 8 pt the line is a tenth as wide as at 80 pt: its letters do not run into each other.
        Assert.Equal(1, breite("8") * 10 / breite("80"), 0.03)
    End Sub

    <Fact>
    Public Sub RandlinieZweiMillimeterBlau()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        p.Auf(Sub()
                  formmain.ToolStripMenuItemEditOutline.PerformClick()
                  formRahmen.CheckBoxSichtbar.Checked = True
                  ' Stärke 2 is the outline width in millimetres, read back below as rahmenStärke
                  ' 2.
                  formRahmen.NumericUpDownStärke.Value = 2
                  formRahmen.ComboBoxFarbart.SelectedIndex = 0
                  Klick(formRahmen.PictureBoxFarbwahl, blau.X, blau.Y)
              End Sub)
        With p.Auf(Function() formen(formen(0).getIndex(id)))
            Assert.True(.rahmenSichtbar)
            Assert.Equal(2.0!, .rahmenStärke)
            Assert.Equal(Color.Blue.ToArgb(), .rahmenColor1.ToArgb())
        End With
        ' The left edge of the frame is a blue band about 2 mm wide.
        Assert.True(Anzahl(Seitenbild(), New RectangleF(r.X - 1.5!, r.Y + 10, 3, 20), Color.Blue) > 2000)
    End Sub

    <Fact>
    Public Sub TextRandlinieZweiMillimeterBreit()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        p.Auf(Sub()
                  schrift(schrift(0).getIndex(id)).text = "I"
                  formmain.ToolStripMenuItemEditOutline.PerformClick()
                  formRahmen.CheckBoxSichtbar.Checked = True
                  formRahmen.NumericUpDownStärke.Value = 2
                  formRahmen.ComboBoxFarbart.SelectedIndex = 0
                  Klick(formRahmen.PictureBoxFarbwahl, blau.X, blau.Y)
              End Sub)
        ' Across the middle of the letter its two outline edges are each about 2 mm (20 pixels) wide.
        Dim bild = Seitenbild()
        ' Pixel rows of the frame that hold any blue, each tested as a window one pixel (0.1 mm)
        ' high.
        Dim zeilen = Enumerable.Range(CInt(r.Top * 10), CInt(r.Height * 10)).Where(Function(y) Anzahl(bild, New RectangleF(r.X, y / 10.0!, r.Width, 0.1!), Color.Blue) > 0).ToList()
        ' The middle one of those rows runs across the letter and must hold more than 20 blue
        ' pixels.
        Assert.True(Anzahl(bild, New RectangleF(r.X, zeilen(zeilen.Count \ 2) / 10.0!, r.Width, 0.1!), Color.Blue) > 20)
        ' A red pattern file, drawn once, then a green one: the outline shows the new pattern.
        Dim muster = Function(farbe As Color)
                         ' The colour name and a new Guid make each pattern file's path unique, so
                         ' the second file never has the first one's path.
                         Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), farbe.Name & Guid.NewGuid().ToString("N") & ".png")
                         Using b As New Bitmap(20, 20), g = Graphics.FromImage(b)
                             g.Clear(farbe)
                             b.Save(datei, Imaging.ImageFormat.Png)
                         End Using
                         Return datei
                     End Function
        p.Auf(Sub()
                  With schrift(schrift(0).getIndex(id))
                      ' Farbart 7 with Bildmuster 0 draws the outline from rahmenBildmusterFile,
                      ' as the red check below shows.
                      .rahmenFarbart = 7
                      .rahmenBildmuster = 0
                      .rahmenBildmusterFile = muster(Color.Red)
                  End With
              End Sub)
        Assert.True(Anzahl(Seitenbild(), r, Color.Red) > 20)
        ' Changing only the file path must swap the pattern: green appears and no red is left.
        p.Auf(Sub() schrift(schrift(0).getIndex(id)).rahmenBildmusterFile = muster(Color.Lime))
        bild = Seitenbild()
        Assert.True(Anzahl(bild, r, Color.Lime) > 20)
        Assert.Equal(0, Anzahl(bild, r, Color.Red))
    End Sub

    <Fact>
    Public Sub SchattenRechtsUntenNachDemSchattenpanel()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        ' A 3 × 20 mm window starting 0.5 mm to the right of the frame, where a shadow to the
        ' lower right falls; 6000 pixels.
        Dim schattenfeld As New RectangleF(r.Right + 0.5!, r.Y + 10, 3, 20)
        p.Auf(Sub()
                  formmain.ToolStripMenuItemEditShadow.PerformClick()
                  formSchatten.ComboBoxFarbart.SelectedIndex = 0
                  Klick(formSchatten.PictureBoxFarbwahl, blau.X, blau.Y)
                  formSchatten.ComboBoxRichtung.SelectedIndex = 0
                  formSchatten.NumericUpDownAbstand.Value = 4
                  ' Everything is set up with visibility off first, so the empty window shows that
                  ' turning the shadow on is what makes it blue.
                  formSchatten.CheckBoxSichtbar.Checked = False
              End Sub)
        Assert.Equal(0, Anzahl(Seitenbild(), schattenfeld, Color.Blue))
        p.Auf(Sub() formSchatten.CheckBoxSichtbar.Checked = True)
        With p.Auf(Function() formen(formen(0).getIndex(id)))
            Assert.True(.schattenSichtbar)
            ' Direction index 0 in the combo is stored as schattenRichtung 1, and Abstand 4 as
            ' schattenStärke 4.
            Assert.Equal(1, .schattenRichtung)
            Assert.Equal(4.0!, .schattenStärke)
        End With
        ' More than 300 of the window's 6000 pixels must be blue.
        Assert.True(Anzahl(Seitenbild(), schattenfeld, Color.Blue) > 300)
    End Sub

    <Fact>
    Public Sub TransparenzUndEllipsenClipZeigenSichAufDerSeite()
        p.NeuesDokument()
        Dim id = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        Dim r = p.Auf(Function() rahmen(rahmen(0).getIndex(id)).rect)
        p.Auf(Sub()
                  formColor.CheckBoxSichtbar.Checked = True
                  formColor.ComboBoxFarbart.SelectedIndex = 0
                  Klick(formColor.PictureBoxFarbwahl, blau.X, blau.Y)
              End Sub)
        ' ecke is 4 × 4 mm at the frame's top-left corner (1600 pixels), mitte 10 × 10 mm at the
        ' centre of the 80 × 40 mm frame (10000 pixels).
        Dim ecke As New RectangleF(r.X + 0.5!, r.Y + 0.5!, 4, 4)
        Dim mitte As New RectangleF(r.X + 35, r.Y + 15, 10, 10)
        Assert.True(Anzahl(Seitenbild(), ecke, Color.Blue) > 1000)
        ' Effects on, transparency at half: blue turns light blue.
        p.Auf(Sub()
                  formmain.CheckBoxEffekte.Checked = True
                  Schieben(formmain.TrackBarTransparenz, 128)
              End Sub)
        Assert.Equal(128, p.Auf(Function() rahmen(rahmen(0).getIndex(id)).transparenz))
        ' Blue at alpha 128 over white mixes to about (127, 127, 255); more than half of mitte
        ' must be near it.
        Assert.True(Anzahl(Seitenbild(), mitte, Color.FromArgb(127, 127, 255)) > 5000)
        ' The ellipse (clip shape 7, path 27) at full size cuts an elliptic hole: the corners stay.
        p.Auf(Sub()
                  ' The clip tiles are 43 px high, so y = 6 × 43 + 20 falls in row 6; a percentage
                  ' of 100 is full size.
                  Klick(formmain.PictureBoxClipping, 20, 6 * 43 + 20)
                  Schieben(formmain.TrackBarClipping, 100)
              End Sub)
        Assert.Equal(100, p.Auf(Function() rahmen(rahmen(0).getIndex(id)).clipProzente))
        Assert.Equal(7, p.Auf(Function() rahmen(rahmen(0).getIndex(id)).clipPath))
        Dim bild = Seitenbild()
        Assert.True(Anzahl(bild, ecke, Color.FromArgb(127, 127, 255)) > 1000)
        Assert.Equal(0, Anzahl(bild, mitte, Color.FromArgb(127, 127, 255)))
        ' Undo takes the clip back.
        p.Auf(Sub() prg.undo())
        Assert.Equal(0, p.Auf(Function() rahmen(rahmen(0).getIndex(id)).clipProzente))
        ' Shadow and outline patterns from a file that does not load: the page is still drawn,
        ' and the colours get their full alpha back after the paint.
        Dim kaputt = IO.Path.GetTempFileName()
        p.Auf(Sub()
                  With formen(formen(0).getIndex(id))
                      .schattenSichtbar = True
                      .schattenFarbart = 7
                      .schattenBildmuster = 0
                      .schattenBildmusterFile = kaputt
                      .rahmenSichtbar = True
                      .rahmenFarbart = 7
                      .rahmenBildmuster = 0
                      .rahmenBildmusterFile = kaputt
                  End With
              End Sub)
        Seitenbild()
        ' Transparency 128 is still set on the frame, so an alpha of 255 shows the paint did not
        ' leave it on the fill colour.
        Assert.Equal(255, p.Auf(Function() formen(formen(0).getIndex(id)).füllungColor1.A))
    End Sub

    <Fact>
    Public Sub DiePanelsZeigenDieWerteDesMarkiertenRahmens()
        p.NeuesDokument()
        Dim text = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        p.Auf(Sub()
                  ' Set through the panels while the text frame is selected: size 30 and a 1.5 mm
                  ' outline.
                  formSchrift.NumericUpDownGröße.Value = 30
                  formRahmen.NumericUpDownStärke.Value = 1.5D
              End Sub)
        Dim form = Einfügen(Function() formmain.ToolStripMenuItemInsertShape)
        ' The 3 mm outline goes to the shape, which is now selected; the text keeps its size 30.
        p.Auf(Sub() formRahmen.NumericUpDownStärke.Value = 3)
        Assert.Equal(30, p.Auf(Function() schrift(schrift(0).getIndex(text)).Size))
        ' Selecting the text frame again shows its values, not those of the shape.
        p.Auf(Sub()
                  rahmen(0).selektierenAlleAus()
                  rahmen(rahmen(0).getIndex(text)).selektiert = True
                  ' After optionen, the panels and the toolbar show the values of the text frame.
                  rahmen(rahmen(0).getIndex(text)).optionen()
              End Sub)
        Assert.Equal(30D, p.Auf(Function() formSchrift.NumericUpDownGröße.Value))
        Assert.Equal("30", p.Auf(Function() formmain.ToolStripComboBoxFontSize.Text))
        Assert.Equal(1.5D, p.Auf(Function() formRahmen.NumericUpDownStärke.Value))
        ' Each frame keeps its own outline width: 3 on the shape, 1.5 on the text.
        Assert.Equal(3.0!, p.Auf(Function() formen(formen(0).getIndex(form)).rahmenStärke))
        Assert.Equal(1.5!, p.Auf(Function() schrift(schrift(0).getIndex(text)).rahmenStärke))
    End Sub

    ''' <summary>
    ''' A change on the Schrift page shows in the font toolbar, so that clicking into a toolbar box
    ''' and out again changes no text, also for a family that the toolbar's list does not hold.
    ''' </summary>
    <Fact>
    Public Sub VerlassenDerSchriftleisteÄndertKeinenText()
        p.NeuesDokument()
        Dim erster = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        ' Raises the protected OnLostFocus of the box's inner ComboBox through reflection, as a
        ' click elsewhere would.
        Dim verlassen = Sub(box As ToolStripComboBox) GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box.ComboBox, {EventArgs.Empty})
        p.Auf(Sub()
                  formSchrift.NumericUpDownGröße.Value = 15
                  formSchrift.CheckBoxKursiv.Checked = True
                  ' Leaving the size box must not write an old value back over the 15 set on the
                  ' panel.
                  verlassen(formmain.ToolStripComboBoxFontSize)
                  formmain.ToolStripComboboxFontFamily.Text = "DejaVu Sans"
              End Sub)
        ' The italic set on the panel shows on the toolbar button.
        Assert.True(p.Auf(Function() formmain.ToolStripButtonFontItalic.Checked))
        With p.Auf(Function() schrift(schrift(0).getIndex(erster)))
            Assert.Equal(15, .Size)
            Assert.True(.Italic)
        End With
        Dim zweiter = Einfügen(Function() formmain.ToolStripMenuItemInsertText)
        Dim familie = p.Auf(Function() schrift(schrift(0).getIndex(zweiter)).fontName)
        ' Leaving the family box while the new frame is selected must keep the family that frame
        ' was created with.
        p.Auf(Sub() verlassen(formmain.ToolStripComboboxFontFamily))
        Assert.Equal(familie, p.Auf(Function() schrift(schrift(0).getIndex(zweiter)).fontName))
    End Sub
End Class
