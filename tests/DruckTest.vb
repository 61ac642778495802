Imports System.IO

''' <summary>
''' Printing as a user does, through Datei › Drucken and the print window, on the CUPS printer
''' that stands for the user's one: cups-pdf writes each job as a PDF, whose pages are turned into
''' pictures (pdftoppm, 100 dpi) to see where the frames landed.
''' </summary>
Public MustInherit Class DruckTestBasis
    Implements IDisposable

    Protected ReadOnly p As ProgrammFixture

    Protected Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    ''' <summary>
    ''' Closes the document after each test, so that the next product started in this test process
    ''' does not find it in the shared document arrays (a card window would show its card values).
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        p.Auf(Sub()
                  dokument(0).clear()
                  tab.optionenLinks()
                  formmain.Check_Menue()
              End Sub)
    End Sub

    ''' <summary>A shape frame on page nr at x, y (mm), b × h mm; returns its id.</summary>
    Protected Function RahmenSetzen(ByVal nr As Integer, ByVal x As Single, ByVal y As Single, Optional ByVal b As Single = 10, Optional ByVal h As Single = 10) As Integer
        Return p.Auf(Function()
                         Dim id As Integer = seite(nr).addRahmen(ClassRahmen.MyRahmentyp.Form)
                         With rahmen(rahmen(0).getIndex(id))
                             .x = x : .y = y : .breite = b : .höhe = h
                         End With
                         Return id
                     End Function)
    End Function

    ''' <summary>The control of the print window with this name.</summary>
    Protected Shared Function Feld(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return ProgrammFixture.Alle(f).OfType(Of T)().First(Function(c) c.Name = name)
    End Function

    ''' <summary>
    ''' Opens Datei › Drucken, sets the print window's fields with einstellen, clicks Drucken (or the
    ''' button knopf) and returns the PDF the printer wrote: the newest one after the click in the
    ''' folders cups-pdf writes to (the home of the user the job runs as, or its spool folder for
    ''' anonymous jobs).
    ''' </summary>
    Protected Function Drucken(Optional ByVal einstellen As Action(Of Form) = Nothing, Optional ByVal knopf As String = "ButtonDrucken") As String
        Dim start As Date = Now.AddSeconds(-1)
        p.Dialog(Sub() formmain.ToolStripMenuItemPrint.PerformClick(), Function(f) f.GetType().Name = "FrmDruck",
                 Sub(f)
                     If einstellen IsNot Nothing Then einstellen(f)
                     Feld(Of Button)(f, knopf).PerformClick()
                 End Sub)
        Dim ordner = {Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"), "/root/PDF", "/var/spool/cups-pdf/ANONYMOUS"}
        Dim bis As Date = Now.AddSeconds(90)
        Do
            Thread.Sleep(500)
            Dim neu = ordner.Where(Function(o) Directory.Exists(o)).
                SelectMany(Function(o) New DirectoryInfo(o).GetFiles("*.pdf")).
                Where(Function(d) d.LastWriteTime >= start AndAlso d.Length > 0).
                OrderByDescending(Function(d) d.LastWriteTime).FirstOrDefault()
            If neu IsNot Nothing Then
                ' cups-pdf is done once the file stops growing.
                Dim länge As Long = neu.Length
                Thread.Sleep(1000)
                neu.Refresh()
                If neu.Length = länge Then Return neu.FullName
            End If
        Loop Until Now > bis
        Throw New TimeoutException("Der Drucker hat kein PDF geschrieben.")
    End Function

    Private Shared Function Ausführen(ByVal programm As String, ByVal argumente As String) As String
        Dim info As New ProcessStartInfo(programm, argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using prozess = Process.Start(info)
            Dim ausgabe As String = prozess.StandardOutput.ReadToEnd()
            prozess.WaitForExit()
            Return ausgabe
        End Using
    End Function

    Protected Shared Function Seitenzahl(ByVal pdf As String) As Integer
        Return CInt(Ausführen("pdfinfo", """" & pdf & """").Split({vbLf}, StringSplitOptions.None).
                    First(Function(z) z.StartsWith("Pages:")).Substring(6).Trim())
    End Function

    Protected Shared Function PdfText(ByVal pdf As String) As String
        Return Ausführen("pdftotext", """" & pdf & """ -")
    End Function

    ''' <summary>Page nr of the PDF at 100 dpi.</summary>
    Protected Shared Function Blatt(ByVal pdf As String, Optional ByVal nr As Integer = 1) As Bitmap
        Dim ziel As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Ausführen("pdftoppm", String.Format("-r 100 -f {0} -l {0} -singlefile -png ""{1}"" ""{2}""", nr, pdf, ziel))
        Return New Bitmap(ziel & ".png")
    End Function

    ''' <summary>Whether the sheet is painted (not white) at x, y mm.</summary>
    Protected Shared Function Bemalt(ByVal bild As Bitmap, ByVal x As Single, ByVal y As Single) As Boolean
        Dim c As Color = bild.GetPixel(CInt(x / 25.4 * bild.HorizontalResolution), CInt(y / 25.4 * bild.VerticalResolution))
        Return CInt(c.R) + c.G + c.B < 600
    End Function

    ''' <summary>The left edge (mm) of the paint in the row at y mm, searched from x mm on.</summary>
    Protected Shared Function LinkerRand(ByVal bild As Bitmap, ByVal x As Single, ByVal y As Single) As Single
        Dim mm As Single = x
        Do Until Bemalt(bild, mm, y) OrElse mm > 200
            mm += 0.1!
        Loop
        Return mm
    End Function
End Class

<Collection("SF-Karte")>
Public Class DruckKarteTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As KarteFixture)
        MyBase.New(fixture)
        p.NeuesDokument(2)
        p.Auf(Sub() dokument(1).Key = "A4")
    End Sub

    <Fact>
    Public Sub KarteDruckZeigtDieRahmenAnIhrerStelle()
        RahmenSetzen(1, 30, 40, 20, 20)
        RahmenSetzen(1, 120, 200, 30, 20)
        Using bild = Blatt(Drucken())
            Assert.True(Bemalt(bild, 40, 50))
            Assert.True(Bemalt(bild, 135, 210))
            Assert.False(Bemalt(bild, 80, 120))
            Assert.Equal(30, LinkerRand(bild, 20, 50), 0)
        End Using
    End Sub

    <Fact>
    Public Sub VerlaufLäuftAufDemPapierEinmalÜberDieForm()
        Dim id = RahmenSetzen(1, 20, 20, 100, 30)
        p.Auf(Sub()
                  With formen(formen(0).getIndex(id))
                      .füllungFarbart = ClassForm.MyFüllartTyp.VerlaufHorizontal
                      .füllungColor1 = Color.Red
                      .füllungColor2 = Color.Blue
                  End With
              End Sub)
        Using bild = Blatt(Drucken())
            Dim links = bild.GetPixel(CInt(22 / 25.4 * 100), CInt(35 / 25.4 * 100))
            Dim rechts = bild.GetPixel(CInt(118 / 25.4 * 100), CInt(35 / 25.4 * 100))
            Assert.True(links.R > 200 And links.B < 60 And rechts.B > 200 And rechts.R < 60, links.ToString() & " " & rechts.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub KalibrierungVerschiebtDenAusdruck()
        RahmenSetzen(1, 50, 100, 20, 20)
        Try
            Using bild = Blatt(Drucken(Sub(f) Feld(Of NumericUpDown)(f, "NumericUpDownPosx").Value = 2))
                ' The frame's left edge at 50 mm lands 2 mm further right.
                Assert.Equal(52, LinkerRand(bild, 40, 110), 0)
            End Using
            ' So does the note of the test sheet, 20 mm from the left and 140 mm down.
            Using bild = Blatt(Drucken(Sub(f) Feld(Of Button)(f, "ButtonJustierdruck").PerformClick(), "FrmDrucken"))
                Assert.Equal(22, LinkerRand(bild, 15, 141.5), 0)
            End Using
        Finally
            p.Auf(Sub() prg.DruckKalibrierungX = 0)
        End Try
    End Sub

    <Fact>
    Public Sub NeueKarteDrucktIhreTexteAufDerVorderseite()
        p.Auf(Sub()
                  formmain.ToolStripMenuItemNew.PerformClick()
                  For Each y As Single In {40, 200}
                      formmain.ToolStripMenuItemInsertText.PerformClick()
                      rahmen(ClassRahmen.index).x = 30
                      rahmen(ClassRahmen.index).y = y
                  Next
              End Sub)
        ' Without a back, no prompt for the back sheets holds the print up.
        Dim druck = Tasks.Task.Run(Function() Drucken())
        Assert.True(druck.Wait(120000))
        Using bild = Blatt(druck.Result)
            Assert.InRange(LinkerRand(bild, 20, 41.5), 30, 40)
            Assert.InRange(LinkerRand(bild, 20, 201.5), 30, 40)
        End Using
    End Sub

    <Fact>
    Public Sub DruckenNachDerVorschauDruckt()
        RahmenSetzen(1, 30, 40, 20, 20)
        ' Vorschau, shown and closed, then Drucken in the same print window.
        Dim pdf = Drucken(Sub(f)
                              f.BeginInvoke(Sub()
                                                Dim vorschau = Application.OpenForms.OfType(Of PrintPreviewDialog)().First()
                                                ProgrammFixture.Alle(vorschau).OfType(Of PrintPreviewControl)().First().Refresh()
                                                vorschau.Close()
                                            End Sub)
                              Feld(Of Button)(f, "ButtonDruckvorschau").PerformClick()
                          End Sub)
        Using bild = Blatt(pdf)
            Assert.True(Bemalt(bild, 40, 50))
        End Using
    End Sub

    <Fact>
    Public Sub VorschauZeigtDieSeiteDesAusdrucks()
        RahmenSetzen(1, 30, 40, 20, 20)
        Dim seiten As Printing.PreviewPageInfo() = Nothing
        Dim seite As Bitmap = Nothing
        p.Dialog(Sub() formmain.ToolStripMenuItemPreview.PerformClick(), Function(f) TypeOf f Is PrintPreviewDialog,
                 Sub(f)
                     Dim vorschau = ProgrammFixture.Alle(f).OfType(Of PrintPreviewControl)().First()
                     Dim seitenFeld = GetType(PrintPreviewControl).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                First(Function(i) i.FieldType Is GetType(Printing.PreviewPageInfo()))
                     Try
                         ' The pages the preview control rendered once it is painted.
                         For i As Integer = 1 To 50
                             seiten = CType(seitenFeld.GetValue(vorschau), Printing.PreviewPageInfo())
                             If seiten IsNot Nothing Then Exit For
                             vorschau.Refresh()
                             Application.DoEvents()
                         Next
                         seite = New Bitmap(seiten(0).Image)
                     Finally
                         f.Close()
                         Dim druck = Application.OpenForms.Cast(Of Form).First(Function(d) d.GetType().Name = "FrmDruck")
                         druck.BeginInvoke(Sub() Feld(Of Button)(druck, "FrmDrucken").PerformClick())
                     End Try
                 End Sub)
        Assert.Single(seiten)
        seite.SetResolution(seite.Width / 210 * 25.4!, seite.Height / 297 * 25.4!)
        Assert.True(Bemalt(seite, 40, 50))
        Assert.False(Bemalt(seite, 80, 120))
        Assert.False(p.Auf(Function() prg.vorschau))
    End Sub
End Class

<Collection("SF-Visitenkarte")>
Public Class DruckVisitenkarteTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As VisitenkarteFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub BogenZeigtJedeKarteMitIhremDatensatz()
        p.NeuesDokument()
        p.Auf(Sub()
                  Dim tabelle As DataTable = prg.dataset.Tables(0)
                  tabelle.Clear()
                  For i As Integer = 1 To 10
                      Dim zeile = tabelle.NewRow()
                      zeile(5) = "Name" & i.ToString("00")
                      tabelle.Rows.Add(zeile)
                  Next
                  prg.dataColumnVisible(5) = True
                  Dim id As Integer = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  With rahmen(rahmen(0).getIndex(id))
                      .key = "Data5" : .sichtbar = True : .x = 30 : .y = 20 : .breite = 50 : .höhe = 10
                  End With
                  schrift(schrift(0).getIndex(id)).dataBind = 6
                  prg.SetDatababind()
                  ' The data panel shows the last record.
                  tab.selectButtonLinks(3)
                  formmain.ButtonDataEnde.PerformClick()
              End Sub)
        RahmenSetzen(1, 5, 5)
        ' Seitendruck: one sheet, 2 × 5 cards from 15/13.5 mm, 85 × 54 mm, 10 mm apart sideways.
        Dim pdf = Drucken(Sub(f)
                                 Feld(Of RadioButton)(f, "RadioButtonSide").Checked = True
                                 Feld(Of RadioButton)(f, "RadioButtonDataAll").Checked = True
                             End Sub)
        Assert.Equal(1, Seitenzahl(pdf))
        ' Afterwards the record and the serial number are again those of the data panel.
        Assert.Equal({9, 0}, p.Auf(Function() {prg.dataIndex, prg.seriennummer}))
        Using bild = Blatt(pdf)
            For karte As Integer = 0 To 9
                Assert.True(Bemalt(bild, 15 + (karte Mod 2) * 95 + 10, 13.5! + (karte \ 2) * 54 + 10))
            Next
            Assert.False(Bemalt(bild, 105, 30))
        End Using
        ' The name field of each card (30..80 × 20..30 mm of the card) shows its own record.
        Dim namen As New HashSet(Of String)
        Using bild = Blatt(pdf)
            For karte As Integer = 0 To 9
                Dim muster As New Text.StringBuilder
                For y As Single = 20 To 30 Step 0.5!
                    For x As Single = 30 To 80 Step 0.5!
                        muster.Append(If(Bemalt(bild, 15 + (karte Mod 2) * 95 + x, 13.5! + (karte \ 2) * 54 + y), "#", "."))
                    Next
                Next
                Assert.Contains("#", muster.ToString())
                namen.Add(muster.ToString())
            Next
        End Using
        Assert.Equal(10, namen.Count)
    End Sub
End Class

<Collection("SF-Etikett")>
Public Class DruckEtikettTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As EtikettFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub EtikettenbogenDrucktDieBuchstabenGetrennt()
        ' A new sheet of 70 × 37 mm labels (3 × 8) with its address lines, three records.
        p.Dialog(Of FrmNeueVisitenkarte)(Sub() formmain.ToolStripMenuItemNew.PerformClick(),
                                         Sub(f)
                                             f.ComboBoxEtiketten.SelectedIndex = 3
                                             f.ButtonOk.PerformClick()
                                         End Sub)
        p.Auf(Sub()
                  Dim tabelle As DataTable = prg.dataset.Tables(0)
                  tabelle.Clear()
                  For Each name As String In {"Anna Muster", "Bernd Beispiel", "Clara Probe"}
                      Dim zeile = tabelle.NewRow()
                      zeile(2) = name : zeile(3) = "Lindenweg 12" : zeile(4) = "35037 Marburg"
                      tabelle.Rows.Add(zeile)
                  Next
              End Sub)
        Using bild = Blatt(Drucken(Sub(f) Feld(Of RadioButton)(f, "RadioButtonSide").Checked = True))
            ' Across "Lindenweg 12" on the first label (9.5 to 13.5 mm down) the letters' stems
            ' are painted apart; a stroke around each letter runs them into a few black bands.
            Dim striche As Integer = 0
            For y As Single = 9.5! To 13.5! Step 0.25!
                Dim anzahl As Integer = 0
                For x As Single = 0.1! To 70 Step 0.1!
                    If Bemalt(bild, x, y) And Not Bemalt(bild, x - 0.1!, y) Then anzahl += 1
                Next
                striche = Math.Max(striche, anzahl)
            Next
            Assert.True(striche >= 13, striche & " Striche")
        End Using
    End Sub
End Class

<Collection("SF-Kalender")>
Public Class DruckKalenderTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As ProgrammFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub KalenderDrucktDieGewähltenSeiten()
        p.NeuesDokument(3)
        For nr As Integer = 1 To 3
            RahmenSetzen(nr, 20, 50 * nr)
            RahmenSetzen(nr, 150, 250)
        Next
        Dim pdf = Drucken(Sub(f)
                                 Feld(Of NumericUpDown)(f, "NumericUpDownKalenderVon").Value = 2
                                 Feld(Of NumericUpDown)(f, "NumericUpDownKalenderBis").Value = 3
                             End Sub)
        Assert.Equal(2, Seitenzahl(pdf))
        For nr As Integer = 1 To 2
            Using bild = Blatt(pdf, nr)
                Assert.True(Bemalt(bild, 25, 50 * (nr + 1) + 5))
                Assert.False(Bemalt(bild, 25, 50 + 5))
                Assert.True(Bemalt(bild, 155, 255))
            End Using
        Next
    End Sub
End Class

<Collection("SF-CDHülle")>
Public Class DruckCDHülleTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As CDHülleFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub HülleDrucktBeideSeitenAufEinBlatt()
        p.NeuesDokument(2)
        p.Auf(Sub()
                  seite(1).breite = 120 : seite(1).höhe = 120
                  seite(2).breite = 150 : seite(2).höhe = 118
              End Sub)
        RahmenSetzen(1, 10, 10)
        RahmenSetzen(2, 100, 90)
        Dim pdf = Drucken()
        Assert.Equal(1, Seitenzahl(pdf))
        Using bild = Blatt(pdf)
            Assert.True(Bemalt(bild, 15, 15))
            ' The inlay follows below the 120 mm cover.
            Assert.True(Bemalt(bild, 105, 120 + 95))
            Assert.False(Bemalt(bild, 105, 95))
        End Using
    End Sub
End Class

<Collection("SF-Rechnung")>
Public Class DruckRechnungTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As RechnungFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub RechnungDrucktSeiteEinsMitRechnungUndSharewarehinweis()
        p.NeuesDokument()
        RechnungTest.ZeilenLeeren(p)
        p.Auf(Sub()
                  formmain.TextBoxReArtikel1.Text = "Beratung"
                  formmain.TextBoxRePreis1.Text = "20"
                  formmain.TextBoxReArtikel2.Text = "Material"
                  formmain.TextBoxRePreis2.Text = "30"
                  formmain.NumericUpDownReMwst.Value = 19
                  formmain.CheckBoxNettopreise.Checked = True
              End Sub)
        RahmenSetzen(1, 20, 30)
        RahmenSetzen(1, 170, 260)
        Dim pdf = Drucken()
        Assert.Equal(1, Seitenzahl(pdf))
        Using bild = Blatt(pdf)
            Assert.True(Bemalt(bild, 25, 35))
            Assert.True(Bemalt(bild, 175, 265))
            Assert.False(Bemalt(bild, 100, 150))
        End Using
        Dim text As String = PdfText(pdf)
        Assert.Contains("Sharewareversion", text)
        ' The invoice lines and, for net prices at 19 %, the net, VAT and gross totals.
        Dim währung As String = " " & p.Auf(Function() prg.ReWährung)
        For Each betrag As String In {"Beratung", "Material", Format(20D, "0.00") & währung, Format(50D, "0.00") & währung, Format(9.5D, "0.00") & währung, Format(59.5D, "0.00") & währung}
            Assert.Contains(betrag, text)
        Next
    End Sub
End Class

<Collection("SF-Ordnerbeschriftung")>
Public Class DruckOrdnerTest
    Inherits DruckTestBasis

    Public Sub New(ByVal fixture As OrdnerFixture)
        MyBase.New(fixture)
    End Sub

    <Fact>
    Public Sub OrdnerDrucktDenTabulatorAnSeinerStelle()
        p.NeuesDokument()
        p.Auf(Sub()
                  seite(1).breite = 60
                  seite(1).höhe = 280
              End Sub)
        RahmenSetzen(1, 10, 20)
        ' The tab position chosen in one print window is kept for the next.
        p.Dialog(Sub() formmain.ToolStripMenuItemPrint.PerformClick(), Function(f) f.GetType().Name = "FrmDruck",
                 Sub(f)
                     Feld(Of NumericUpDown)(f, "NumericUpDownTab").Value = 3
                     Feld(Of Button)(f, "FrmDrucken").PerformClick()
                 End Sub)
        Dim pdf = Drucken(Sub(f)
                                 Feld(Of CheckBox)(f, "CheckBoxTab").Checked = True
                                 Feld(Of TextBox)(f, "TextBoxTab").Text = "A-K"
                                 ' Typed over: 15 is shown as 10, the largest, then 3 is typed.
                                 Feld(Of NumericUpDown)(f, "NumericUpDownTab").Text = "15"
                                 Feld(Of NumericUpDown)(f, "NumericUpDownTab").Text = "3"
                             End Sub)
        Assert.Contains("A-K", PdfText(pdf))
        Using bild = Blatt(pdf)
            Assert.True(Bemalt(bild, 15, 25))
            ' Tab 3 of 10 on the 280 mm label: 56..84 mm down its right 10 mm.
            Dim tab As Color = bild.GetPixel(CInt(55 / 25.4 * 100), CInt(80 / 25.4 * 100))
            Assert.True(tab.R > 200 AndAlso tab.B < 100)
            Assert.False(Bemalt(bild, 55, 40))
        End Using
        p.Auf(Sub() prg.tabDrucken = False)
    End Sub
End Class
