Imports System.Reflection

''' <summary>
''' The template gallery (FrmAuswahl from the Hintergrund, Design, Bild and Rahmen buttons) with the
''' shipped cliparts and Vorlagen.dat, and the hidden Admin › Save as Background.
''' </summary>
<Collection("SF-Karte")>
Public Class GalerieTest
    Private ReadOnly p As ProgrammFixture
    ''' <summary>The build folder, which holds the shipped data.</summary>
    Private ReadOnly ordner As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    Public Sub New(ByVal fixture As KarteFixture)
        p = fixture
        ' The test host starts the program in its own folder (sf.PfadProgramm), where the shipped
        ' cliparts and Vorlagen.dat are not. The cliparts are added from the build folder as the
        ' start adds them, and templates like the shipped ones are made as those were made, with
        ' Admin › Save as …; the Vorlagen.dat this writes in the host's folder is removed again.
        p.Auf(Sub()
                  If prg.countCliparts > 0 Then Exit Sub
                  prg.pfadClipart = ordner & "/Cliparts"
                  For Each datei In IO.Directory.GetFiles(prg.pfadClipart, "SFKClipart*.jpg").OrderBy(Function(d) d)
                      prg.addClipart(datei)
                  Next
              End Sub)
        If p.Auf(Function() prg.countHintergründe) > 0 Then Exit Sub
        p.NeuesDokument()
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsBackground, 0, 0, 210, 297, Color.Linen, False)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsBackground, 0, 0, 210, 297, Color.AliceBlue, False)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsBackground, 0, 0, 210, 297, Color.Honeydew, False)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsFrame, 5, 5, 200, 287, Color.Navy, True)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsFrame, 5, 5, 200, 287, Color.DarkRed, True)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsDesign, 0, 237, 210, 60, Color.SteelBlue, False)
        Vorlage(Function() formmain.ToolStripMenuItemSaveAsDesign, 0, 0, 210, 40, Color.Goldenrod, False)
        IO.File.Delete(sf.PfadProgramm & "/Vorlagen.dat")
    End Sub

    ''' <summary>A rectangle filled (or only outlined) in farbe, saved with the Admin menu item.</summary>
    Private Sub Vorlage(ByVal menü As Func(Of ToolStripMenuItem), ByVal x As Single, ByVal y As Single, ByVal b As Single, ByVal h As Single, ByVal farbe As Color, ByVal umriss As Boolean)
        p.Auf(Sub()
                  formmain.ToolStripMenuItemInsertShape.PerformClick()
                  Dim r = rahmen(ClassRahmen.index)
                  r.x = x : r.y = y : r.breite = b : r.höhe = h
                  With formen(formen(0).getIndex(r.id))
                      .füllungColor1 = farbe
                      .rahmenColor1 = farbe
                      .füllungSichtbar = Not umriss
                      .rahmenSichtbar = umriss
                  End With
                  menü().PerformClick()
              End Sub)
    End Sub

    ''' <summary>The record tags of a Vorlagen.dat in their order (one field a line, after the two header lines).</summary>
    Private Shared Function Tags(ByVal datei As String) As List(Of String)
        Return IO.File.ReadAllLines(datei).Skip(2).Where(Function(z) {"""Hintergrund""", """Frame""", """Font""", """Design"""}.Contains(z)).ToList()
    End Function

    ''' <summary>
    ''' Clicks the toolbar button, clicks entry nr of the gallery and Ok. Checks that the gallery
    ''' showed one 60-px cell for each of anzahl entries. Returns the new frame, the selected one.
    ''' </summary>
    Private Function Wählen(ByVal knopf As Func(Of ToolStripButton), ByVal anzahl As Func(Of Integer), ByVal nr As Integer) As ClassRahmen
        Dim höhe As Integer
        p.Dialog(Of FrmAuswahl)(Sub() knopf().PerformClick(),
                                Sub(f)
                                    höhe = f.PictureBoxAuswahl.Image.Height
                                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.PictureBoxAuswahl, {New MouseEventArgs(MouseButtons.Left, 1, 30, nr * 60 - 30, 0)})
                                    f.ButtonOk.PerformClick()
                                End Sub)
        Assert.True(p.Auf(anzahl) >= 2)
        Assert.Equal(p.Auf(anzahl) * 60, höhe)
        Return p.Auf(Function() rahmen(ClassRahmen.index))
    End Function

    ''' <summary>The place of the frame in the current page's drawing order, 1 = behind all.</summary>
    Private Function Platz(ByVal r As ClassRahmen) As Integer
        Return p.Auf(Function() seite(ClassSeite.index).platz(r.id))
    End Function

    ''' <summary>A new page with a text frame, so there is something to lie behind or on top of.</summary>
    Private Sub TextEinfügen()
        p.NeuesDokument()
        p.Auf(Sub() formmain.ToolStripMenuItemInsertText.PerformClick())
    End Sub

    <Fact>
    Public Sub MitgelieferteVorlagenÜberstehenDieRegelnDesLesers()
        ' The start keeps a background only at record positions 4–11 and from 17 on.
        Dim liste = Tags(ordner & "/Vorlagen.dat")
        Dim behalten = liste.Where(Function(t, i) t = """Hintergrund""" And i >= 3 And (i < 11 Or i > 15)).Count()
        Assert.True(behalten >= 2)
        Assert.True(liste.Where(Function(t) t = """Frame""").Count() >= 2)
        Assert.True(liste.Where(Function(t) t = """Design""").Count() >= 2)
        Assert.Contains("""Font""", liste)
    End Sub

    <Fact>
    Public Sub HintergrundAusDerGalerieFülltDieSeiteHinterDenRahmen()
        TextEinfügen()
        Dim r = Wählen(Function() formmain.ToolStripButtonHintergrund, Function() prg.countHintergründe, 1)
        Assert.Equal("Hintergrund", r.key)
        Assert.Equal(1, Platz(r))
        Assert.Equal(2, p.Auf(Function() seite(ClassSeite.index).rahmenAnzahl))
        Assert.Equal(p.Auf(Function() New RectangleF(0, 0, seite(ClassSeite.index).breite, seite(ClassSeite.index).höhe)), r.rect)
        Assert.Equal(p.Auf(Function() prg.FormHintergrund(1).füllungColor1.ToArgb()), p.Auf(Function() formen(formen(0).getIndex(r.id)).füllungColor1.ToArgb()))
    End Sub

    <Fact>
    Public Sub DesignAusDerGalerieLiegtObenUndReichtAnDenSeitenrand()
        TextEinfügen()
        Dim r = Wählen(Function() formmain.ToolStripButtonDesign, Function() prg.countDesign, 1)
        Assert.Equal("Design", r.key)
        Assert.Equal(2, Platz(r))
        Assert.Equal(p.Auf(Function() seite(ClassSeite.index).höhe), r.y + r.höhe, 2)
        Assert.Equal(p.Auf(Function() prg.FormDesign(1).füllungColor1.ToArgb()), p.Auf(Function() formen(formen(0).getIndex(r.id)).füllungColor1.ToArgb()))
    End Sub

    <Fact>
    Public Sub BildAusDerGalerieWirdBildrahmenMitDerClipartDatei()
        TextEinfügen()
        Dim r = Wählen(Function() formmain.ToolStripButtonBild, Function() prg.countCliparts, 2)
        Dim f = p.Auf(Function() formen(formen(0).getIndex(r.id)))
        Assert.Equal(ClassForm.MyFüllartTyp.Bild, CType(f.füllungFarbart, ClassForm.MyFüllartTyp))
        Assert.Equal(0, f.füllungBildmuster)
        Assert.True(f.imageCenter)
        Assert.EndsWith("SFKClipart0002.jpg", f.füllungBildmusterFile)
        ' Painting the page loads the clipart through its "\" path into the frame's fill.
        p.Auf(Sub()
                  Using bild As New Bitmap(210, 297), g = Graphics.FromImage(bild)
                      g.PageUnit = GraphicsUnit.Millimeter
                      seite(ClassSeite.index).paint(g)
                  End Using
              End Sub)
        Assert.NotNull(p.Auf(Function() formen(formen(0).getIndex(r.id)).image))
    End Sub

    <Fact>
    Public Sub RahmenAusDerGalerieLiegtObenInDerGrößeDerVorlage()
        TextEinfügen()
        Dim r = Wählen(Function() formmain.ToolStripButtonRahmen2, Function() prg.countFrames, 2)
        Assert.Equal("Frame", r.key)
        Assert.Equal(2, Platz(r))
        Dim vorlage = p.Auf(Function() prg.RahmenFrame(2))
        Assert.Equal(p.Auf(Function() seite(ClassSeite.index).breite) * vorlage.breite / (vorlage.x + vorlage.breite), r.breite, 2)
        Assert.Equal(p.Auf(Function() prg.FormFrame(2).rahmenColor1.ToArgb()), p.Auf(Function() formen(formen(0).getIndex(r.id)).rahmenColor1.ToArgb()))
    End Sub

    ''' <summary>
    ''' Admin › Save as Background shows the selected shape in the gallery at once, and writes
    ''' Vorlagen.dat with it where the start's reader keeps it.
    ''' </summary>
    <Fact>
    Public Sub AlsHintergrundGespeichertErscheintInDerGalerieUndInVorlagenDat()
        Dim datei = sf.PfadProgramm & "/Vorlagen.dat"
        ' Save writes into the program folder; what was there before is put back.
        Dim vorher = If(IO.File.Exists(datei), IO.File.ReadAllBytes(datei), Nothing)
        Try
            p.NeuesDokument()
            Vorlage(Function() formmain.ToolStripMenuItemSaveAsBackground, 0, 0, 210, 297, Color.Teal, False)
            Dim r = Wählen(Function() formmain.ToolStripButtonHintergrund2, Function() prg.countHintergründe, p.Auf(Function() prg.countHintergründe))
            Assert.Equal(Color.Teal.ToArgb(), p.Auf(Function() formen(formen(0).getIndex(r.id)).füllungColor1.ToArgb()))
            Dim liste = Tags(datei)
            Dim letzte = liste.LastIndexOf("""Hintergrund""") + 1
            Assert.Equal(p.Auf(Function() prg.countHintergründe), liste.Where(Function(t) t = """Hintergrund""").Count())
            Assert.True(letzte > 3 And (letzte < 12 Or letzte > 16))
        Finally
            If vorher Is Nothing Then IO.File.Delete(datei) Else IO.File.WriteAllBytes(datei, vorher)
        End Try
    End Sub
End Class
