' Starts the program and holds its process-wide state in Public module fields, which any code in
' the project can reach. Sub main exits at once if another copy is running. Otherwise it builds
' the shared helper objects and fills them with defaults, then lets setting.load and
' prg.parameterLaden override those defaults before switching the UI culture. After that it
' registers the built-in drawing paths, scans the pattern and clipart folders, reads the template
' file, creates the option forms and FrmMain, fills the tab captions from resource strings and
' runs the message loop. datenbankInit builds or relabels the address table in prg.dataset and
' needs sprache, which main sets only near its end.
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Threading

Module ModInit
#Region "Formulare"
    ''' <summary>
    ''' Stays Nothing until main reaches the resource step, after the UI culture switch.
    ''' datenbankInit calls sprache.GetString, so it must not run before main has assigned this
    ''' field.
    ''' </summary>
    Public sprache As System.Resources.ResourceManager
    ''' <summary>
    ''' Each option form field stays Nothing until main creates the forms, just before it creates
    ''' FrmMain.
    ''' </summary>
    Public formColor As FrmEinstColor
    Public formKalender As FrmEinstKalender
    Public formKalenderRahmen As FrmEinstKalenderRahmen
    Public formKalenderSchrift As FrmEinstKalenderSchrift
    Public formRahmen As FrmEinstRahmen
    Public formSchrift As FrmEinstSchrift
    Public formFormen As FrmEinstForm
    Public formSchatten As FrmEinstSchatten
    Public formmain As FrmMain
#End Region
#Region "Klassen"
    ''' <summary>
    ''' Created first in main, before the splash screen and the single-instance test. Startup then
    ''' reads its program name and language flags many times, so changes to those flags affect every
    ''' later branch.
    ''' </summary>
    Public sf As ClassSFTool
    Public prg As ClassProgramm
    Public anzeige As ClassAnzeige
    Public daten As ClassDaten
    Public design As ClassDesign
    ''' <summary>
    ''' main gives formSelect and schriftSelect fresh instances, separate from formen(0) and
    ''' schrift(0). rahmen_select gets no value in this module.
    ''' </summary>
    Public formSelect As ClassForm
    Public rahmen_select As ClassRahmen
    Public schriftSelect As ClassSchrift
    ''' <summary>
    ''' main adds six link captions and eleven page captions to this object before FrmMain runs.
    ''' </summary>
    Public tab As ClassTabPage
    ''' <summary>
    ''' Default page set up in main: 210 by 297, not landscape, all four margins 0.
    ''' </summary>
    Public seite_std As ClassSeite
    ''' <summary>
    ''' Loaded in main before the licence check, whose invoice number, key and code arguments come
    ''' from this object.
    ''' </summary>
    Public setting As ClassSettings
#End Region
#Region "Objekte"
    ''' <summary>
    ''' These are two-slot arrays. main fills slot 0, and slot 1 stays Nothing here, but for dokument(1).
    ''' </summary>
    Public dokument() As ClassDokument = {Nothing, Nothing}
    Public seite() As ClassSeite = {Nothing, Nothing}
    Public gruppe() As ClassGruppe = {Nothing, Nothing}
    Public rahmen() As ClassRahmen = {Nothing, Nothing}
    Public formen() As ClassForm = {Nothing, Nothing}
    Public schrift() As ClassSchrift = {Nothing, Nothing}
    Public kalender() As ClassKalender = {Nothing, Nothing}
    Public rtf() As ClassRTF = {Nothing, Nothing}
    ''' <summary>
    ''' Unlike the other pairs, main fills neither slot of bildmuster.
    ''' </summary>
    Public bildmuster() As Image = {Nothing, Nothing}
#End Region
#Region "Variablen"
    ''' <summary>
    ''' Set to 1 in main. It is a separate value from anzeige.Zoom, which two of the name branches
    ''' raise to 3.
    ''' </summary>
    Public zoom As Double
    Public druck_verschiebeX As Integer
    Public druck_verschiebey As Integer
    Public druck_groesseX As Integer
    Public druck_groessey As Integer
    ''' <summary>
    ''' main sets index_seite and index_Gruppe to 1 before any object exists.
    ''' </summary>
    Public index_seite As Integer
    Public index_Gruppe As Integer
    Public x_screen As Double
    Public y_screen As Double
    Public steuerung_rahmen As Integer
    Public steuerung_x As Single
    Public steuerung_y As Single
    Public file_backup As Boolean
    Public optionen_rahmenfärbung As Integer
    Public optionen_füllungfärbung As Integer
#End Region
#Region "Boolean"
    ''' <summary>
    ''' Starts True, and this module never changes it.
    ''' </summary>
    Public startfenster As Boolean = True
#End Region
#Region "Main"
    ''' <summary>
    ''' The entry point runs in a single-threaded apartment, which Windows Forms needs for its
    ''' windows, clipboard and common dialogs.
    ''' </summary>
    <STAThread()>
    Sub main()
        ' Any exception thrown during setup, up to and including Application.Run, lands in the
        ' single Catch at the end. That Catch shows a message box, and main then returns, which
        ' ends the process.
        Try
            sf = New ClassSFTool
            Try
                ' If the splash screen fails to show, the error is swallowed, so the splash can
                ' never stop startup.
                FrmSplash.Show()
            Catch ex As Exception

            End Try
            ' Every copy of the program uses this same fixed name, so they all open one and the
            ' same named mutex.
            Dim strMutexName As String = "{23C0770C-4B0A-4541-A129-BD5BCFE606AA}"
            Dim blnIsProgramAlreadyInMemory As Boolean
            ' The third argument receives createdNew, which is True only when this call created
            ' the mutex. False means another process already holds that name, and End then stops
            ' this copy at once, before any later step. The initial-owner argument is False, so
            ' the mutex only marks that a copy is running; nobody takes ownership of it.
            Dim newMutex As System.Threading.Mutex = New System.Threading.Mutex(False, strMutexName, blnIsProgramAlreadyInMemory)
            If blnIsProgramAlreadyInMemory = False Then
                End
            End If
            Application.EnableVisualStyles()
            ' DoEvents processes pending window messages, which lets the splash screen paint
            ' before the long setup below.
            Application.DoEvents()
            Dim counter As Integer
            ' zoom, index_seite and index_Gruppe are set before the helper objects exist. Nothing
            ' later in main changes them.
            zoom = 1
            index_seite = 1
            index_Gruppe = 1
            'Declarations

            prg = New ClassProgramm
            ' setting is created now but loaded only after the configuration values are copied, so
            ' load runs with My.Settings already filled.
            setting = New ClassSettings

            anzeige = New ClassAnzeige

            design = New ClassDesign
            'Declarations
            ' Initialisierung werte für Anzeige    
            anzeige.Color = Color.Tomato
            ' Display defaults: the rulers are 20 wide, zoom is 1 and the grid step is 1 by 1. Two
            ' of the name branches later raise Zoom to 3.
            anzeige.Lineal_breite = 20
            anzeige.Lineal_Color = Color.LightGoldenrodYellow
            anzeige.Zoom = 1
            'Raster standardeinstellung
            anzeige.rasterX = 1
            anzeige.rasterY = 1
            ' These three values come from appSettings in the application configuration file. A
            ' missing key gives Nothing, and every ProgrammName test below then fails.
            sf.ProgrammExtension = Configuration.ConfigurationManager.AppSettings("Programmextension")
            sf.ProgrammName = Configuration.ConfigurationManager.AppSettings("Programmname")
            sf.ProgrammVersion = Configuration.ConfigurationManager.AppSettings("Programmversion")

            ' My.Settings.Programmname is used again in datenbankInit as the name of the
            ' per-program documents folder.
            My.Settings.Programmname = Configuration.ConfigurationManager.AppSettings("Programmname")
            My.Settings.Programmversion = Configuration.ConfigurationManager.AppSettings("Programmversion")
            My.Settings.Preis = Configuration.ConfigurationManager.AppSettings("Preis")
            ' Loading happens before sf.Init and before the licence check, so both see the stored
            ' values.
            setting.load()

            sf.FileSelect = ""
            sf.Init()

            sf.test = False

            ' Only when sf.Lizenz accepts the stored invoice number, key and code is vollversion
            ' set and the number and code copied into prg. Otherwise those prg fields keep
            ' whatever ClassProgramm starts with.
            If sf.Lizenz(setting.Rechnungsnummer, setting.Key, setting.Code) = True Then
                sf.vollversion = True
                prg.rechnungsnummer = setting.Rechnungsnummer
                prg.userRegistrierung = setting.Code
            End If
            daten = New ClassDaten


            ' The language flag as it stands now decides the unit and paper defaults. With
            ' englisch True, inch becomes True and papierart 2; otherwise inch is False and
            ' papierart 0. The culture applied later does not revisit this choice.
            prg.InchWert = 1
            If sf.englisch = True Then
                prg.inch = True
                prg.papierart = 2
            Else
                prg.inch = False
                prg.papierart = 0
            End If
            ' Offsets of 0 and factors of 1.0 are the neutral values, so by default output is
            ' neither shifted nor scaled. All of these prg values are defaults that
            ' prg.parameterLaden runs after and can overwrite.
            prg.DruckKalibrierungX = 0.0!
            prg.DruckKalibrierungY = 0.0!
            prg.DruckProzentX = 1.0!
            prg.DruckProzentY = 1.0!
            ' Default window: 800 by 600 at 0,0, with fensterMaximize True. Further down,
            ' fensterMaximize decides whether FrmMain opens maximised.
            prg.FensterX = 0
            prg.FensterY = 0
            prg.FensterBreite = 800
            prg.FensterHöhe = 600
            prg.fensterMaximize = True
            prg.AusrichtenRasterlinien = False
            ' Empty strings mean no default file, no recent files and no chosen printer.
            prg.DateiDefault = ""
            prg.DateiLast1 = ""
            prg.DateiLast2 = ""
            prg.DateiLast3 = ""
            prg.DateiLast4 = ""
            prg.DateiLast5 = ""
            prg.DruckerName = ""
            prg.RahmenAlleAnzeigen = False
            prg.RasterlinienAnzeigen = False
            prg.optionenSetzen = True
            ' Export and mail images both default to 300 dpi.
            prg.DpiExport = 300
            prg.DpiMail = 300
            prg.AusrichtenMMRaster = False

            prg.RasterlinienAnzeigen = False
            ' Grid line spacing defaults to 5 in each direction; the first name test below sets
            ' the same values again.
            prg.rasterLinieX = 5
            prg.rasterLinieY = 5
            prg.tabText = ""
            prg.tabPosition = 1
            prg.tabDrucken = False
            prg.tabColor = Color.Orange
            prg.alleKalender = True
            prg.drucken = False
            ' erststart starts True on every launch; stored parameters may reset it later.
            prg.erststart = True
            prg.recBildStandardgröße.Width = 400
            prg.recBildStandardgröße.Height = 300
            sf.MeinungSendenNichtAnzeigen = True
            prg.RasterlinienAnzeigen = False


            If sf.ProgrammName = "SF-Karte" Then
                prg.rasterLinieX = 5
                prg.rasterLinieY = 5
            End If
            ' The four name tests from here on are chained through Else, so at most one of them
            ' applies. The test just above stands on its own.
            If sf.ProgrammName = "SF-Visitenkarte" Then
                ' Card grid for this name: 2 across and 5 down, each 85 by 54, with gaps of 10 and
                ' 0 and margins of 15 and 13.5. etikettenLaden runs only after all these values
                ' are in prg.
                prg.KarteAbstandX = 10
                prg.KarteAbstandY = 0
                prg.karteAnzahlX = 2
                prg.karteAnzahlY = 5
                prg.KarteRandLinks = 15
                prg.KarteRandOben = 13.5
                prg.KarteBreite = 85
                prg.KarteHöhe = 54
                prg.etikettenLaden()
                prg.druckSeitenweise = True
                anzeige.Zoom = 3
            Else
                ' Grid for this name: 3 across and 5 down, each 70 by 58, with no gaps or margins,
                ' and printing not page by page.
                If sf.ProgrammName = "SF-Etikett" Then
                    prg.KarteAbstandX = 0
                    prg.KarteAbstandY = 0
                    prg.karteAnzahlX = 3
                    prg.karteAnzahlY = 5
                    prg.KarteRandLinks = 0
                    prg.KarteRandOben = 0
                    prg.KarteBreite = 70
                    prg.KarteHöhe = 58
                    prg.etikettenLaden()
                    prg.druckSeitenweise = False
                    anzeige.Zoom = 3

                    'Etiketten anzeigen
                Else
                    ' For this name: a currency sign, a starting invoice number of 1, a default
                    ' note text, MwSt 16, gross prices, and FileImmerSpeichern on.
                    If sf.ProgrammName = "SF-Rechnung" Then
                        prg.ReWährung = "€"
                        prg.ReRechnungsnummer = 1
                        prg.ReBemerkung = "Zahlbar innerhalb 10 Tagen"
                        prg.MwSt = 16
                        prg.nettopreise = False
                        sf.FileImmerSpeichern = True
                        ' Kalender spezifische vorgabe
                    Else
                        If sf.ProgrammName = "SF-Kalender" Then
                            ' prg.sprachKultur is read here, before prg.parameterLaden below.
                            ' This test therefore sees the value held at this point, not one
                            ' loaded later.
                            If prg.sprachKultur = "fr" Then
                                'Französische feiertage festlegen
                                ClassKalender.feiertagOwn1 = True
                                ' Date.Parse reads these strings with the thread's CurrentCulture,
                                ' which the culture switch below does not touch.
                                ClassKalender.feiertagOwn1Date = Date.Parse("08.05.2000")
                                ClassKalender.feiertagOwn1Text = "Victoire 1945"
                                ClassKalender.feiertagOwn2 = True
                                ClassKalender.feiertagOwn2Date = Date.Parse("14.07.2000")
                                ClassKalender.feiertagOwn2Text = "Fete Nationale"
                                ClassKalender.feiertagOwn3 = True
                                ClassKalender.feiertagOwn3Date = Date.Parse("11.11.2000")
                                ClassKalender.feiertagOwn3Text = "Armistice"

                                ' Clears every month and day pair from (1,1) to (12,31), including
                                ' days no month has, such as (2,31). Both arrays therefore must
                                ' accept indexes up to 12 and 31, or this loop throws.
                                Dim monat As Integer
                                Dim tagFr As Integer

                                For monat = 1 To 12
                                    For tagFr = 1 To 31
                                        ClassKalender.termin(monat, tagFr) = ""
                                        ClassKalender.terminFarbeHintergrund(monat, tagFr) = Color.Transparent
                                    Next
                                Next


                            End If
                        End If
                    End If
                End If
            End If

            'Bildmuster laden
            If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\SF\Muster2\SF_Muster0001.jpg") = True Then
                ' The shared CommonApplicationData folder is chosen only when its first pattern
                ' file exists. Otherwise the Muster folder under the program path is used. The
                ' pattern scan below adds its own leading backslash to each file name.
                prg.pfadMuster = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\SF\Muster2\"
            Else
                prg.pfadMuster = sf.PfadProgramm & "\Muster"
            End If

            ' Here the test is whether the directory exists, not a file inside it. An empty shared
            ' Cliparts folder still wins over the program's own one.
            If IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\SF\Cliparts") = True Then
                prg.pfadClipart = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\SF\Cliparts"
            Else
                prg.pfadClipart = sf.PfadProgramm & "\Cliparts"
            End If

            'Objekte inizialisieren

            ' Slot 1 is an empty document that counts for none: the new-card dialog writes into it
            ' before a document is made.
            dokument = {New ClassDokument, New ClassDokument}
            ' The reset comes after both ClassDokument constructors have run, so whatever they did
            ' to the shared count is undone.
            ClassDokument.count = 0
            ' Only slot 0 of each pair gets a fresh object here; slot 1 stays Nothing.
            gruppe(0) = New ClassGruppe
            seite(0) = New ClassSeite
            rahmen(0) = New ClassRahmen
            formen(0) = New ClassForm
            schrift(0) = New ClassSchrift
            kalender(0) = New ClassKalender
            rtf(0) = New ClassRTF


            formSelect = New ClassForm
            schriftSelect = New ClassSchrift

            tab = New ClassTabPage


            seite_std = New ClassSeite
            ' Portrait page, 210 wide and 297 high, with no margins.
            seite_std.breite = 210
            seite_std.höhe = 297
            seite_std.querformat = False
            seite_std.randlinks = 0
            seite_std.randoben = 0
            seite_std.randrechts = 0
            seite_std.randunten = 0


            ' sf.deutsch is read here, before the stored culture is applied below. This switch
            ' reflects the language flags at this point.
            ClassKalender.feiertageAn = True
            If sf.deutsch = False Then
                ClassKalender.feiertageAn = False
            End If
            ' Every holiday flag below is switched on except feiertagBußUndBettag and
            ' feiertagReformationstag. Whether holidays show at all depends on feiertageAn, which
            ' was set just above.
            ClassKalender.feiertagAdvent1 = True
            ClassKalender.feiertagAdvent2 = True
            ClassKalender.feiertagAdvent3 = True
            ClassKalender.feiertagAdvent4 = True
            ClassKalender.feiertagAllerheiligen = True
            ClassKalender.feiertagAschermittwoch = True
            ClassKalender.feiertagBußUndBettag = False
            ClassKalender.feiertagChristiHimmelfahrt = True
            ClassKalender.feiertagFronleichnam = True
            ClassKalender.feiertagHeiligabend = True
            ClassKalender.feiertagHeiligeDreiKönige = True
            ClassKalender.feiertagKarfreitag = True
            ClassKalender.feiertagMariaHimmelfahrt = True
            ClassKalender.feiertagMuttertag = True
            ClassKalender.feiertagNeujahr = True
            ClassKalender.feiertagOstermontag = True
            ClassKalender.feiertagOstersonntag = True
            ClassKalender.feiertagPfingstmontag = True
            ClassKalender.feiertagPfingstsonntag = True
            ClassKalender.feiertagReformationstag = False
            ClassKalender.feiertagSilvester = True
            ClassKalender.feiertagMaifeiertag = True
            ClassKalender.feiertagValentinstag = True
            ClassKalender.feiertagWeihnachtsfeiertag1 = True
            ClassKalender.feiertagWeihnachtsfeiertag2 = True
            ClassKalender.feiertagWeißerSonntag = True
            ClassKalender.feiertagRosenmontag = True
            ClassKalender.feiertagTagDerDeutschenEinheit = True
            'Individuell Feiertage
            ClassKalender.jahr = Today.Year
            ' These lines run for every product, after the product branches above. They set
            ' the feiertagOwn1 to Own3 dates and the Own1 and Own2 texts, except when the French
            ' calendar branch above has set them. The Own3 to Own5 texts are left as they are.
            ' All dates fall in the current year.
            If Not (sf.ProgrammName = "SF-Kalender" AndAlso prg.sprachKultur = "fr") Then
                ClassKalender.feiertagOwn1Date = New Date(Today.Year, 10, 26)
                ClassKalender.feiertagOwn2Date = New Date(Today.Year, 12, 8)
                ClassKalender.feiertagOwn3Date = New Date(Today.Year, 12, 31)
                ClassKalender.feiertagOwn1Text = "Nationalfeiertag"
                ClassKalender.feiertagOwn2Text = "Mariä Empfängnis"
            End If
            ' Own4 and Own5 dates are set for every program name, the French branch included, and
            ' both fall on 31 December of the current year.
            ClassKalender.feiertagOwn4Date = New Date(Today.Year, 12, 31)
            ClassKalender.feiertagOwn5Date = New Date(Today.Year, 12, 31)


            'Farbe leeren
            Dim tag As Integer
            ' The loops run with day outer and month inner and cover the same 12 by 31 grid as the
            ' French branch. Every program name therefore starts with transparent day backgrounds.
            For tag = 1 To 31
                For counter = 1 To 12
                    ClassKalender.terminFarbeHintergrund(counter, tag) = Color.Transparent
                Next
            Next

            If sf.test = True Then
                ClassKalender.termin(1, 3) = "Termin 3.Jan"
                ' Chr(13) + Chr(10) puts a line break inside the entry text, so this entry holds
                ' two lines.
                ClassKalender.termin(2, 20) = "Termin 2 Zeilen" & Chr(13) + Chr(10) & "2. Zeile"
            End If

            ' Defaults for the drag handles and drag frame: gray, handle size 2, frame width 0.1.
            design.Ziehpunkt_farbe = Color.Gray
            design.Ziehpunkt_größe = 2
            design.Ziehrahmen_breite = 0.1!
            design.Ziehrahmen_farbe = Color.Gray

            ' SystemColors.Control follows the Windows colour scheme, so the option colours match
            ' the system dialog colour.
            design.OptionenColor1 = SystemColors.Control
            design.OptionenColor2 = SystemColors.Control
            design.ColorTitelText = Color.Black

            'Define Colors
            design.ColorTitelSchatten = Color.LightGray
            design.ColorTextbox = Color.LightGray
            design.ColorTabButtonSchriftSelect1 = Color.WhiteSmoke
            design.ColorTabButtonSchriftSelect2 = Color.White
            design.ColorTabButtonNotSchriftSelect1 = Color.Black
            design.ColorTabButtonNotSchriftSelect2 = Color.Gray
            design.ColorTabButtonSelect2 = Color.Silver
            design.ColorTabButtonSelect = Color.Black
            design.ColorTabButtonNotSelect2 = Color.White
            design.ColorTabButtonNotSelect1 = Color.Gray

            design.ColorTitel1 = Color.Orange
            design.ColorTitel2 = Color.White


            ' Runs after every default above, so whatever it assigns wins over them. Tests made
            ' earlier, such as the French holiday branch and feiertageAn, saw only the values from
            ' before this call.
            prg.parameterLaden()


            ' Only the UI culture changes here. It steers the ResourceManager lookups further down
            ' and in datenbankInit. CurrentCulture stays the system one, and Date.Parse and number
            ' formatting use it. An unknown culture name throws here, and the outer Catch then
            ' ends startup.
            If prg.sprachKultur <> "" Then
                Thread.CurrentThread.CurrentUICulture = New CultureInfo(prg.sprachKultur)

                ' "de" and "de-at" both set deutsch. Any other non-empty culture clears deutsch,
                ' and englisch is set only for exactly "en" and is never cleared here. For
                ' example, "en-GB" clears deutsch but leaves englisch as it was, and "fr" leaves
                ' englisch unchanged too.
                If prg.sprachKultur = "de" Or prg.sprachKultur = "de-at" Then
                    sf.deutsch = True
                    sf.englisch = False
                Else
                    sf.deutsch = False
                    If prg.sprachKultur = "en" Then
                        sf.englisch = True
                    End If
                End If
            End If

            'Pfade Grafik hinzufügen Index21 beginnend
            Dim gp As New GraphicsPath
            ' The first four shapes are single lines: the horizontal midline, the vertical
            ' midline, and the two diagonals.
            gp.AddLine(0, 50, 100, 50)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(50, 0, 50, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 0, 100, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()

            ' StartFigure begins a new figure, so no segment joins the end of the first line to
            ' the start of the second. This gives a plus sign, and the next shape gives an X.
            gp.AddLine(0, 50, 100, 50)
            gp.StartFigure()
            gp.AddLine(50, 0, 50, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 0, 100, 100)
            gp.StartFigure()
            gp.AddLine(100, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            ' Four single edges follow, in order: top, right, bottom and left.
            gp.AddLine(0, 0, 100, 0)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 0, 100, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 100, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Without StartFigure, a second AddLine joins the current figure with a segment from
            ' the previous end point to its own start. Here the figure runs from 100,0 to 0,0,
            ' back to 100,0 and down to 100,100, which shows the top and right edges. The next
            ' three shapes give right plus bottom, bottom plus left, and top plus left.
            gp.AddLine(100, 0, 0, 0)
            gp.AddLine(100, 0, 100, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 100, 100, 0)
            gp.AddLine(100, 100, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 100, 0, 100)
            gp.AddLine(0, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 0, 100, 0)
            gp.AddLine(0, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            ' These two use StartFigure to keep opposite edges apart: first top plus bottom, then
            ' right plus left.
            gp.AddLine(0, 0, 100, 0)
            gp.StartFigure()
            gp.AddLine(100, 100, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 0, 100, 100)
            gp.StartFigure()
            gp.AddLine(0, 0, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Both lines start at the same point, so the joining segment runs back along the first
            ' line. The four shapes are V outlines whose point is at the bottom, top, left and
            ' right in turn.
            gp.AddLine(50, 100, 0, 0)
            gp.AddLine(50, 100, 100, 0)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(50, 0, 0, 100)
            gp.AddLine(50, 0, 100, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 50, 100, 0)
            gp.AddLine(0, 50, 100, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(100, 50, 0, 0)
            gp.AddLine(100, 50, 0, 100)
            prg.addPath(gp.Clone)
            gp.Reset()
            ' A full square, the outline of the whole box.
            gp.AddRectangle(New Rectangle(0, 0, 100, 100))
            prg.addPath(gp.Clone)
            gp.Reset()

            ' The straight edges stop 10 short of each corner. Each corner is a Bézier curve whose
            ' control points lie toward the corner, so the corners bulge outward into rounded
            ' corners.
            gp.AddLine(10, 0, 90, 0)
            gp.AddBezier(90, 0, 95, 0, 100, 5, 100, 10)
            gp.AddLine(100, 10, 100, 90)
            gp.AddBezier(100, 90, 100, 95, 95, 100, 90, 100)
            gp.AddLine(90, 100, 10, 100)
            gp.AddBezier(10, 100, 5, 100, 0, 95, 0, 90)
            gp.AddLine(0, 90, 0, 10)
            gp.AddBezier(0, 10, 0, 5, 5, 0, 10, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Same outline as the rounded square, but the control points sit toward the inside, so
            ' each corner curves inward.
            gp.AddLine(10, 0, 90, 0)
            gp.AddBezier(90, 0, 90, 5, 95, 10, 100, 10)
            gp.AddLine(100, 10, 100, 90)
            gp.AddBezier(100, 90, 95, 90, 90, 95, 90, 100)
            gp.AddLine(90, 100, 10, 100)
            gp.AddBezier(10, 100, 10, 95, 5, 90, 0, 90)
            gp.AddLine(0, 90, 0, 10)
            gp.AddBezier(0, 10, 5, 10, 10, 5, 10, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Top and bottom are straight. The right side curves between control points at x 90
            ' and the left side between control points at x 10, so both sides bow toward the
            ' centre.
            gp.AddLine(0, 0, 100, 0)
            gp.AddBezier(100, 0, 90, 40, 90, 60, 100, 100)
            gp.AddLine(100, 100, 0, 100)
            gp.AddBezier(0, 100, 10, 60, 10, 40, 0, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Both sides zigzag in steps of 10. The right side dips to x 90 at y 10, 30, 50, 70
            ' and 90, giving five teeth, and the left side mirrors this at x 10.
            gp.AddLine(0, 0, 100, 0)
            gp.AddLine(100, 0, 90, 10)
            gp.AddLine(90, 10, 100, 20)
            gp.AddLine(100, 20, 90, 30)
            gp.AddLine(90, 30, 100, 40)
            gp.AddLine(100, 40, 90, 50)
            gp.AddLine(90, 50, 100, 60)
            gp.AddLine(100, 60, 90, 70)
            gp.AddLine(90, 70, 100, 80)
            gp.AddLine(100, 80, 90, 90)
            gp.AddLine(90, 90, 100, 100)
            gp.AddLine(100, 100, 0, 100)
            gp.AddLine(0, 100, 10, 90)
            gp.AddLine(10, 90, 0, 80)
            gp.AddLine(0, 80, 10, 70)
            gp.AddLine(10, 70, 0, 60)
            gp.AddLine(0, 60, 10, 50)
            gp.AddLine(10, 50, 0, 40)
            gp.AddLine(0, 40, 10, 30)
            gp.AddLine(10, 30, 0, 20)
            gp.AddLine(0, 20, 10, 10)
            gp.AddLine(10, 10, 0, 0)

            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' An octagon made by cutting 20 off each corner of the box. After the circle comes a
            ' second octagon with cuts of 30.
            gp.AddLine(20, 0, 80, 0)
            gp.AddLine(80, 0, 100, 20)
            gp.AddLine(100, 20, 100, 80)
            gp.AddLine(100, 80, 80, 100)
            gp.AddLine(80, 100, 20, 100)
            gp.AddLine(20, 100, 0, 80)
            gp.AddLine(0, 80, 0, 20)

            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddEllipse(New Rectangle(0, 0, 100, 100))
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(30, 0, 70, 0)
            gp.AddLine(70, 0, 100, 30)
            gp.AddLine(100, 30, 100, 70)
            gp.AddLine(100, 70, 70, 100)
            gp.AddLine(70, 100, 30, 100)
            gp.AddLine(30, 100, 0, 70)
            gp.AddLine(0, 70, 0, 30)

            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Angles are in degrees and run clockwise from the right because the y axis points
            ' down. A start of 90 with a sweep of 180 goes from the bottom through the left to the
            ' top, giving the left half. The next three give the top, right and bottom halves. The
            ' four quarter pies that follow, started at 180, 270, 360 and 90, are top-left,
            ' top-right, bottom-right and bottom-left.
            gp.AddPie(0, 0, 100, 100, 90, 180)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 180, 180)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 270, 180)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 360, 180)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 180, 90)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 270, 90)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 360, 90)
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 0, 100, 100, 90, 90)
            prg.addPath(gp.Clone)
            gp.Reset()


            ' Four triangles whose tips point up, right, down and left in turn.
            gp.AddLine(0, 100, 50, 0)
            gp.AddLine(50, 0, 100, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(0, 0, 100, 50)
            gp.AddLine(100, 50, 0, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(0, 0, 50, 100)
            gp.AddLine(50, 100, 100, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(100, 0, 0, 50)
            gp.AddLine(0, 50, 100, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Block arrows with a shaft 40 thick and a head starting 30 from the tip. They point
            ' right, down, left and up in turn.
            gp.AddLine(0, 30, 70, 30)
            gp.AddLine(70, 30, 70, 0)
            gp.AddLine(70, 0, 100, 50)
            gp.AddLine(100, 50, 70, 100)
            gp.AddLine(70, 100, 70, 70)
            gp.AddLine(70, 70, 0, 70)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(30, 0, 30, 70)
            gp.AddLine(30, 70, 0, 70)
            gp.AddLine(0, 70, 50, 100)
            gp.AddLine(50, 100, 100, 70)
            gp.AddLine(100, 70, 70, 70)
            gp.AddLine(70, 70, 70, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(100, 30, 30, 30)
            gp.AddLine(30, 30, 30, 0)
            gp.AddLine(30, 0, 0, 50)
            gp.AddLine(0, 50, 30, 100)
            gp.AddLine(30, 100, 30, 70)
            gp.AddLine(30, 70, 100, 70)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(30, 100, 30, 30)
            gp.AddLine(30, 30, 0, 30)
            gp.AddLine(0, 30, 50, 0)
            gp.AddLine(50, 0, 100, 30)
            gp.AddLine(100, 30, 70, 30)
            gp.AddLine(70, 30, 70, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' A four-point star with tips at the middle of each edge and inner corners 10 from the
            ' centre lines.
            gp.AddLine(40, 40, 50, 0)
            gp.AddLine(50, 0, 60, 40)
            gp.AddLine(60, 40, 100, 50)
            gp.AddLine(100, 50, 60, 60)
            gp.AddLine(60, 60, 50, 100)
            gp.AddLine(50, 100, 40, 60)
            gp.AddLine(40, 60, 0, 50)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' An eight-point star. The tips on the four edge midpoints are longer than the four
            ' diagonal tips at 20 and 80.
            gp.AddLine(46, 40, 50, 0)
            gp.AddLine(50, 0, 54, 40)
            gp.AddLine(54, 40, 80, 20)
            gp.AddLine(80, 20, 60, 46)
            gp.AddLine(60, 46, 100, 50)
            gp.AddLine(100, 50, 60, 54)
            gp.AddLine(60, 54, 80, 80)
            gp.AddLine(80, 80, 54, 60)
            gp.AddLine(54, 60, 50, 100)
            gp.AddLine(50, 100, 46, 60)
            gp.AddLine(46, 60, 20, 80)
            gp.AddLine(20, 80, 40, 54)
            gp.AddLine(40, 54, 0, 50)
            gp.AddLine(0, 50, 40, 46)
            gp.AddLine(40, 46, 20, 20)
            gp.AddLine(20, 20, 46, 40)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Two Bézier curves join (50,0) and (50,100). The outer one bulges toward x 0 and the
            ' inner one only toward x 30, which leaves a curved sliver on the left side.
            gp.AddBezier(50, 0, 0, 33, 0, 66, 50, 100)
            gp.AddBezier(50, 100, 30, 66, 30, 33, 50, 0)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Two mirror-image Bézier curves join (50,20) and (50,100). Their control points lie
            ' outside the 0 to 100 box and pull the two sides out into rounded lobes.
            gp.AddBezier(50, 20, 75, -30, 148, 25, 50, 100)
            gp.AddBezier(50, 100, -48, 25, 25, -30, 50, 20)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' Right triangles that fill the lower-left half and then the lower-right half of the
            ' box.
            gp.AddLine(0, 0, 100, 100)
            gp.AddLine(100, 100, 0, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(100, 0, 100, 100)
            gp.AddLine(100, 100, 0, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' The ellipse box runs from y -100 to 100, so its centre lies on the top edge. The 0
            ' to 180 sweep keeps the lower half, which hangs down from the top. The next shape
            ' does the same from the left edge, with a sweep from 270 through 0 to 90 that keeps
            ' the right half.
            gp.AddPie(0, -100, 100, 200, 0, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddPie(-100, 0, 200, 100, 270, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' A diamond with its corners at the edge midpoints, followed by a parallelogram
            ' leaning right and a shape 10 narrower at the top than at the bottom.
            gp.AddLine(50, 0, 100, 50)
            gp.AddLine(100, 50, 50, 100)
            gp.AddLine(50, 100, 0, 50)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(0, 100, 10, 0)
            gp.AddLine(10, 0, 100, 0)
            gp.AddLine(100, 0, 90, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(0, 100, 10, 0)
            gp.AddLine(10, 0, 90, 0)
            gp.AddLine(90, 0, 100, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' A hexagon with side points at y 50, followed by a five-sided shape whose peak is at
            ' (50,0).
            gp.AddLine(10, 100, 0, 50)
            gp.AddLine(0, 50, 10, 0)
            gp.AddLine(10, 0, 90, 0)
            gp.AddLine(90, 0, 100, 50)
            gp.AddLine(100, 50, 90, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            gp.AddLine(0, 100, 0, 50)
            gp.AddLine(0, 50, 50, 0)
            gp.AddLine(50, 0, 100, 50)
            gp.AddLine(100, 50, 100, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' A symmetric outline that steps inward toward the peak at (50,0). At the bottom a
            ' stem runs between x 45 and 55.
            gp.AddLine(45, 100, 45, 90)
            gp.AddLine(45, 90, 0, 90)
            gp.AddLine(0, 90, 45, 70)
            gp.AddLine(45, 70, 10, 70)
            gp.AddLine(10, 70, 45, 50)
            gp.AddLine(45, 50, 20, 50)
            gp.AddLine(20, 50, 45, 30)
            gp.AddLine(45, 30, 30, 30)
            gp.AddLine(30, 30, 50, 0)
            gp.AddLine(50, 0, 70, 30)
            gp.AddLine(70, 30, 55, 30)
            gp.AddLine(55, 30, 80, 50)
            gp.AddLine(80, 50, 55, 50)
            gp.AddLine(55, 50, 90, 70)
            gp.AddLine(90, 70, 55, 70)
            gp.AddLine(55, 70, 100, 90)
            gp.AddLine(100, 90, 55, 90)
            gp.AddLine(55, 90, 55, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            ' Part-area rectangles: the left 20, 50 and 80, then the right 80, then two 10-wide
            ' side strips, full height and then shortened to y 10 to 90.
            gp.AddRectangle(New Rectangle(0, 0, 20, 100))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 0, 50, 100))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 0, 80, 100))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(20, 0, 80, 100))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 0, 10, 100))
            gp.AddRectangle(New Rectangle(90, 0, 10, 100))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 10, 10, 80))
            gp.AddRectangle(New Rectangle(90, 10, 10, 80))
            prg.addPath(gp.Clone)
            gp.Reset()
            ' Part-area rectangles from the bottom: the lowest 20, 50 and 80. Then 10-high strips
            ' at the top and bottom, an 80 by 20 block centred on the bottom, and a 30 by 30
            ' square in the bottom-right corner.
            gp.AddRectangle(New Rectangle(0, 80, 100, 20))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 50, 100, 50))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 20, 100, 80))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(0, 0, 100, 10))
            gp.AddRectangle(New Rectangle(0, 90, 100, 10))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(10, 80, 80, 20))
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddRectangle(New Rectangle(70, 70, 30, 30))
            prg.addPath(gp.Clone)
            gp.Reset()
            ' A triangle in the bottom-right corner. The following pie has a radius of 15 and its
            ' centre at (100,100); the 180 to 270 sweep keeps the quarter that lies inside the box
            ' corner.
            gp.AddLine(100, 70, 100, 100)
            gp.AddLine(100, 100, 70, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(85, 85, 30, 30, 180, 90)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            'Spitze
            gp.AddLine(0, 100, 50, 80)
            gp.AddLine(50, 80, 100, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(30, 100, 50, 70)
            gp.AddLine(50, 70, 70, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(0, 90, 100, 20, 180, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(30, 85, 40, 30, 180, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()

            ' The same set of bumps grows from the left edge: two triangles, then half-ellipses
            ' centred on x 0 whose 270 to 90 sweep keeps the right half.
            gp.AddLine(0, 0, 20, 50)
            gp.AddLine(20, 50, 0, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(0, 30, 30, 50)
            gp.AddLine(30, 50, 0, 70)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(-10, 0, 20, 100, 270, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddPie(-15, 30, 30, 40, 270, 180)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            ' Narrow shapes between x 10 and 22: a vertical bar, a bar whose top is shifted 2 to
            ' the right, a thin diamond, and an ellipse from y 10 to 90.
            gp.AddLine(10, 0, 20, 0)
            gp.AddLine(20, 0, 20, 100)
            gp.AddLine(20, 100, 10, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(12, 0, 22, 0)
            gp.AddLine(22, 0, 20, 100)
            gp.AddLine(20, 100, 10, 100)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddLine(15, 10, 20, 50)
            gp.AddLine(20, 50, 15, 90)
            gp.AddLine(15, 90, 10, 50)
            gp.CloseFigure()
            prg.addPath(gp.Clone)
            gp.Reset()
            gp.AddEllipse(New Rectangle(10, 10, 10, 80))
            prg.addPath(gp.Clone)
            gp.Reset()


            ' Each path from index 21 up to prg.countPath also goes to addPathClip, which covers
            ' every shape registered above. If countPath is below 21, the loop does not run at
            ' all.
            For counter = 21 To prg.countPath
                prg.addPathClip(prg.path(counter))
            Next
            'Alle Muster inizialisieren
            Dim musterleer As String
            ' Scans numbered pattern files starting at 1. For example, counter 7 becomes "7", is
            ' padded to "0007", and gives "\SF_MusterKlein0007.jpg". The scan stops at the first
            ' missing number, so if 0003 is missing, 0004 and later are never loaded. Numbers with
            ' five or more digits are not padded.
            counter = 0
            Do
                counter = counter + 1
                musterleer = counter
                'NUL voransetzen
                Do While Len(musterleer) < 4
                    musterleer = "0" & musterleer
                Loop
                musterleer = "\SF_MusterKlein" & musterleer & ".jpg"
                If IO.File.Exists(prg.pfadMuster & musterleer) = False Then
                    Exit Do
                End If
                prg.musterAdd(prg.pfadMuster & musterleer)
            Loop
            ' The same scan for clipart, with the prefix "SFKClipart". Here the backslash between
            ' the folder and the file name is added in the path test and again in the add call.
            counter = 0
            Do
                counter = counter + 1
                musterleer = counter
                'NUL voransetzen
                Do While Len(musterleer) < 4
                    musterleer = "0" & musterleer
                Loop
                musterleer = "SFKClipart" & musterleer & ".jpg"
                If IO.File.Exists(prg.pfadClipart & "\" & musterleer) = False Then
                    Exit Do
                End If
                prg.addClipart(prg.pfadClipart & "\" & musterleer)
            Loop
            ' Template file in the program folder. If it is missing, this step is skipped without
            ' any message.
            If IO.File.Exists(sf.PfadProgramm & "\Vorlagen.dat") Then
                Try
                    ' The file number 1 is fixed. If that number is already open, FileOpen throws,
                    ' and the Catch below logs the error.
                    FileOpen(1, sf.PfadProgramm & "\Vorlagen.dat", OpenMode.Input)

                    'Versionsnummer einlesen
                    Input(1, musterleer)
                    Input(1, musterleer)
                    Dim i As Integer
                    Dim bg As ClassRahmen
                    Dim fg As ClassForm
                    Dim fr As ClassRahmen
                    Dim frf As ClassForm
                    Dim fo As ClassRahmen
                    Dim fof As ClassSchrift
                    Dim de As ClassRahmen
                    Dim def As ClassForm

                    ' i goes up before each read, so it counts every record of any kind, the one
                    ' that reads "Ende" included.
                    i = 0
                    Do
                        i = i + 1
                        Input(1, musterleer)
                        If musterleer = "Ende" Then
                            Exit Do
                        End If
                        Select Case musterleer
                            Case "Hintergrund"

                                bg = New ClassRahmen
                                bg.load()
                                fg = New ClassForm
                                fg.load()
                                ' A background record is always loaded but kept only at record
                                ' positions 4 to 11 and 17 onward. For example, a background at
                                ' position 2 or 14 is read and dropped. Positions count all record
                                ' kinds, so adding a record earlier in the file shifts which
                                ' backgrounds are dropped.
                                If i > 3 And i <> 12 And i <> 13 And i <> 14 And i <> 15 And i <> 16 Then
                                    prg.addBackgrounds(bg, fg)
                                End If
                            ' The other three record kinds are always kept, each as a pair of
                            ' objects handed to prg. A tag that matches no Case creates no
                            ' objects, and the loop goes on with the next field.
                            Case "Frame"
                                fr = New ClassRahmen
                                fr.load()
                                frf = New ClassForm
                                frf.load()
                                prg.addFrames(fr, frf)
                            Case "Font"
                                fo = New ClassRahmen
                                fo.load()
                                fof = New ClassSchrift
                                fof.load()
                                prg.addFonts(fo, fof)
                            Case "Design"
                                de = New ClassRahmen
                                de.load()
                                def = New ClassForm
                                def.load()
                                prg.addDesign(de, def)
                        End Select
                    Loop
                    ' The file is closed only on this path or in the Catch. Any error inside,
                    ' including reaching the end of the file without "Ende", is logged with the
                    ' prefix "Vorlagen". Templates added before the error stay in prg.
                    FileClose(1) ' schließe die Datei.
                Catch ex As Exception
                    sf.fehlerLog("Vorlagen " & ex.Message)
                    FileClose(1)
                End Try
            End If

            'Formularladen
            formColor = New FrmEinstColor
            formRahmen = New FrmEinstRahmen
            formSchrift = New FrmEinstSchrift
            formFormen = New FrmEinstForm
            formSchatten = New FrmEinstSchatten
            formKalender = New FrmEinstKalender
            formKalenderRahmen = New FrmEinstKalenderRahmen
            formKalenderSchrift = New FrmEinstKalenderSchrift

            formmain = New FrmMain

            'Hintergrund Hauptfenster reduzieren
            formmain.BackColor = Color.FromArgb(255, 214, 223, 247)
            formmain.PanelSetiensteuerung.BackColor = Color.FromArgb(255, 214, 223, 247)
            formmain.PanelZoom.BackColor = Color.FromArgb(255, 214, 223, 247)


            ' FrmMain_Load sets the saved size and position. fensterMaximize overrides them when
            ' the form is shown.
            If prg.fensterMaximize = True Then formmain.WindowState = FormWindowState.Maximized

            ' The base name must match the full name of the embedded resource. GetString follows
            ' the CurrentUICulture set above and returns Nothing for a missing key.
            sprache = New System.Resources.ResourceManager("CALVILIN.Resource1", GetType(FrmMain).Assembly)
            ' Six link captions in all. The third and fifth depend on the program name, and one
            ' name also points FileSelect at default.rec in the personal files folder.
            tab.addLinks(sprache.GetString("Seiteneinstellung"))
            tab.addLinks(sprache.GetString("Bild und Text"))
            If sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf" Then
                tab.addLinks(sprache.GetString("Meine Adresse"))
            Else
                tab.addLinks(sprache.GetString("Dateneingabe"))
            End If
            tab.addLinks(sprache.GetString("Kalender"))
            If sf.ProgrammName = "SF-Rechnung" Then
                tab.addLinks(sprache.GetString("Rechnung"))
                sf.FileSelect = sf.PfadEigeneDateien & "\default.rec"
            Else
                tab.addLinks(sprache.GetString("Brief"))

            End If

            tab.addLinks(sprache.GetString("Leer"))

            ' textLinks(0) is set only after the six addLinks calls.
            tab.textLinks(0) = sprache.GetString("Assistent")

            ' Eleven page captions follow, then text(0) is set. Missing resource keys give Nothing
            ' captions rather than an error.
            tab.add(sprache.GetString("Position"))
            tab.add(sprache.GetString("Schrift"))
            tab.add(sprache.GetString("Form"))
            tab.add(sprache.GetString("Rahmen"))
            tab.add(sprache.GetString("Farbe"))
            tab.add(sprache.GetString("Schatten"))
            tab.add(sprache.GetString("Effekte"))
            tab.add(sprache.GetString("Kalender"))
            tab.add(sprache.GetString("Kalenderschriften"))
            tab.add(sprache.GetString("Kalenderrahmen"))
            tab.add(sprache.GetString("RTF"))
            tab.text(0) = sprache.GetString("Programminfo")

            ' Blocks until formmain closes; all later user work happens inside this message loop.
            Application.Run(formmain)
            ' Keeps newMutex reachable until the message loop ends. This stops the garbage
            ' collector from finalising it while the program runs, which would free the name for a
            ' second copy.
            GC.KeepAlive(newMutex)
        Catch ex As Exception
            ' Shows the exception message and stack trace, followed by a fixed German hint about
            ' administrator rights or reinstalling.
            MessageBox.Show(ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Bitte starten Sie das Programm mit Administrationsrechten oder installieren Sie die Anwendung erneut!")
        End Try
    End Sub
#End Region
    ' Hier komme alle Datenbankinitalisierungen rein bzw. die Spaltennamen
    Public Sub datenbankInit()
        'Adressen ist die Tabelle je nach sprache 
        'Spalten müssen automatisch angelegt werden
        Select Case sf.ProgrammName
            ' Only these eight program names get an address table; for any other name, prg.dataset
            ' is left as it is. On the first call the table and its columns are created. Later
            ' calls clear the rows and rename the existing columns. Column names come from
            ' sprache, so they follow the UI culture in force at the time of the call.
            Case "SF-Karte", "SF-Visitenkarte", "SF-Etikett", "SF-CDHülle", "SF-Kalender", "SF-Rechnung", "SF-Briefkopf", "SF-Ordnerbeschriftung"
                'Spalten hinzufügen
                If prg.dataset.Tables.Count = 0 Then
                    prg.dataset.Tables.Add("Adressen")
                    ' The folder is chosen only while the setting is empty. The default is My
                    ' Documents. Then a fixed subfolder and a subfolder named from
                    ' My.Settings.Programmname are created if needed, with any creation error
                    ' ignored. The setting is moved to the program subfolder only if that folder
                    ' exists afterwards, so a failed creation leaves it at My Documents.
                    If My.Settings.Verzeichnis = "" Then
                        My.Settings.Verzeichnis = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                        If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel") Then
                            Try
                                IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel")
                            Catch ex As Exception
                            End Try
                        End If
                        If Not IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel\" & My.Settings.Programmname) Then
                            Try
                                IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel\" & My.Settings.Programmname)
                            Catch ex As Exception
                            End Try
                        End If
                        If IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel\" & My.Settings.Programmname) Then
                            My.Settings.Verzeichnis = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LanneVel\" & My.Settings.Programmname

                        End If

                    End If
                    ' Id is added first and so is always column 0. It is a non-null, read-only,
                    ' auto-incrementing Int32. The renaming branch depends on this order, since it
                    ' touches only columns 1 to 32.
                    Dim dataColumn As DataColumn = New DataColumn()
                    dataColumn.DataType = System.Type.GetType("System.Int32")
                    dataColumn.AutoIncrement = True
                    dataColumn.AllowDBNull = False
                    dataColumn.ReadOnly = True
                    dataColumn.Caption = "Id"
                    dataColumn.ColumnName = "Id"
                    prg.dataset.Tables("Adressen").Columns.Add(dataColumn)
                    Dim s As String = ""
                    ' Adds 32 string columns in the order of datei. The caption keeps the
                    ' untranslated key s, and the column name is the translated resource string.
                    For datei As Integer = 1 To 32
                        If sf.ProgrammName = "SF-" Then
                            Select Case datei
                                Case 1
                                    s = "Titel"
                                Case 2
                                    s = "Untertitel"
                                Case 3
                                    s = "Monat1"
                                Case 4
                                    s = "Monat2"
                                Case 5
                                    s = "Monat3"
                                Case 6
                                    s = "Monat4"
                                Case 7
                                    s = "Monat5"
                                Case 8
                                    s = "Monat6"
                                Case 9
                                    s = "Monat7"
                                Case 10
                                    s = "Monat8"
                                Case 11
                                    s = "Monat9"
                                Case 12
                                    s = "Monat10"
                                Case 13
                                    s = "Monat11"
                                Case 14
                                    s = "Monat12"
                                Case 15
                                    s = "Extra 1"
                                Case 16
                                    s = "Extra 2"
                                Case 17
                                    s = "Extra 3"
                                Case 18
                                    s = "Extra 4"
                                Case 19
                                    s = "Extra 5"
                                Case 20
                                    s = "Reserve6"
                                Case 21
                                    s = "Reserve7"
                                Case 22
                                    s = "Reserve8"
                                Case 23
                                    s = "Reserve9"
                                Case 24
                                    s = "Reserve10"
                                Case 25
                                    s = "Reserve11"
                                Case 26
                                    s = "Reserve12"
                                Case 27
                                    s = "Reserve13"
                                Case 28
                                    s = "Reserve14"
                                Case 29
                                    s = "Reserve15"
                                Case 30
                                    s = "Reserve16"
                                Case 31
                                    s = "Reserve17"
                                Case 32
                                    s = "Reserve18"
                            End Select
                        Else
                            Select Case datei
                                Case 1
                                    s = "Kategorie"
                                Case 2
                                    s = "Firma"
                                Case 3
                                    s = "Anrede"
                                Case 4
                                    s = "Vorname"
                                Case 5
                                    s = "Nachname"
                                Case 6
                                    s = "Position"
                                Case 7
                                    s = "Straße"
                                Case 8
                                    s = "Hausnummer"
                                Case 9
                                    s = "Ländercode"
                                Case 10
                                    s = "Postleitzahl"
                                Case 11
                                    s = "Ort"
                                Case 12
                                    s = "Region"
                                Case 13
                                    s = "Telefon privat"
                                Case 14
                                    s = "Telefon geschäftlich"
                                Case 15
                                    s = "Fax"
                                Case 16
                                    s = "Mail"
                                Case 17
                                    s = "Homepage"
                                Case 18
                                    s = "Geburtsdatum"
                                Case 19
                                    s = "Bankverbindung"
                                Case 20
                                    s = "Konto"
                                Case 21
                                    s = "Bankleitzahl"
                                Case 22
                                    ' For the name tested here, columns 22 and 23 take tax-number
                                    ' keys instead of Extra 1 and Extra 2; all other positions are
                                    ' the same for every name.
                                    If sf.ProgrammName = "SF-Rechnung" Then s = "Steuernummer" Else s = "Extra 1"
                                Case 23
                                    If sf.ProgrammName = "SF-Rechnung" Then s = "UmsatzsteuerID" Else s = "Extra 2"
                                Case 24
                                    s = "Extra 3"
                                Case 25
                                    s = "Extra 4"
                                Case 26
                                    s = "Extra 5"
                                Case 27
                                    s = "Extra 6"
                                Case 28
                                    s = "Extra 7"
                                Case 29
                                    s = "Extra 8"
                                Case 30
                                    s = "Bilddatei"
                                Case 31
                                    s = "Memo1"
                                Case 32
                                    s = "Memo2"
                            End Select
                        End If
                        Dim dc As DataColumn
                        dc = New DataColumn
                        dc.DataType = System.Type.GetType("System.String")
                        dc.AllowDBNull = False
                        ' For this name, columns 2 to 29 get line names. Subtraction binds tighter
                        ' than &, so datei 2 gives "Zeile1" and datei 29 gives "Zeile28". Columns
                        ' 1, 30, 31 and 32 keep their translated names.
                        If sf.ProgrammName = "SF-Etikett" Then
                            dc.Caption = s
                            If datei <> 30 And datei <> 31 And datei <> 32 And datei <> 1 Then
                                dc.ColumnName = "Zeile" & datei - 1
                            Else
                                dc.ColumnName = sprache.GetString(s)
                            End If
                        Else
                            dc.Caption = s
                            dc.ColumnName = sprache.GetString(s)
                        End If
                        ' Memo1 and Memo2 accept up to 32000 characters, every other column 255. A
                        ' DataTable rejects longer values for a string column with a MaxLength.
                        If s = "Memo1" Or s = "Memo2" Then
                            'Memo bis 32000 Zeichen
                            dc.MaxLength = 32000
                        Else
                            dc.MaxLength = 255
                        End If

                        ' With AllowDBNull False, the empty default means a new row that sets no
                        ' value for this column gets empty text rather than breaking the non-null
                        ' rule.
                        dc.DefaultValue = ""
                        prg.dataset.Tables("Adressen").Columns.Add(dc)
                    Next
                Else
                    Dim s As String = ""
                    ' Clear removes all rows but keeps the columns, so the rename loop below finds
                    ' the same 33 columns.
                    prg.dataset.Tables(0).Clear()

                    ' Renames columns 1 to 32 in place by position, using the same key lists and
                    ' line-name rule as the creating branch. The Id column at position 0 is never
                    ' touched.
                    For datei As Integer = 1 To 32
                        If sf.ProgrammName = "SF-" Then
                            Select Case datei
                                Case 1
                                    s = "Titel"
                                Case 2
                                    s = "Untertitel"
                                Case 3
                                    s = "Monat1"
                                Case 4
                                    s = "Monat2"
                                Case 5
                                    s = "Monat3"
                                Case 6
                                    s = "Monat4"
                                Case 7
                                    s = "Monat5"
                                Case 8
                                    s = "Monat6"
                                Case 9
                                    s = "Monat7"
                                Case 10
                                    s = "Monat8"
                                Case 11
                                    s = "Monat9"
                                Case 12
                                    s = "Monat10"
                                Case 13
                                    s = "Monat11"
                                Case 14
                                    s = "Monat12"
                                Case 15
                                    s = "Extra 1"
                                Case 16
                                    s = "Extra 2"
                                Case 17
                                    s = "Extra 3"
                                Case 18
                                    s = "Extra 4"
                                Case 19
                                    s = "Extra 5"
                                Case 20
                                    s = "Reserve6"
                                Case 21
                                    s = "Reserve7"
                                Case 22
                                    s = "Reserve8"
                                Case 23
                                    s = "Reserve9"
                                Case 24
                                    s = "Reserve10"
                                Case 25
                                    s = "Reserve11"
                                Case 26
                                    s = "Reserve12"
                                Case 27
                                    s = "Reserve13"
                                Case 28
                                    s = "Reserve14"
                                Case 29
                                    s = "Reserve15"
                                Case 30
                                    s = "Reserve16"
                                Case 31
                                    s = "Reserve17"
                                Case 32
                                    s = "Reserve18"
                            End Select
                        Else
                            Select Case datei
                                Case 1
                                    s = "Kategorie"
                                Case 2
                                    s = "Firma"
                                Case 3
                                    s = "Anrede"
                                Case 4
                                    s = "Vorname"
                                Case 5
                                    s = "Nachname"
                                Case 6
                                    s = "Position"
                                Case 7
                                    s = "Straße"
                                Case 8
                                    s = "Hausnummer"
                                Case 9
                                    s = "Ländercode"
                                Case 10
                                    s = "Postleitzahl"
                                Case 11
                                    s = "Ort"
                                Case 12
                                    s = "Region"
                                Case 13
                                    s = "Telefon privat"
                                Case 14
                                    s = "Telefon geschäftlich"
                                Case 15
                                    s = "Fax"
                                Case 16
                                    s = "Mail"
                                Case 17
                                    s = "Homepage"
                                Case 18
                                    s = "Geburtsdatum"
                                Case 19
                                    s = "Bankverbindung"
                                Case 20
                                    s = "Konto"
                                Case 21
                                    s = "Bankleitzahl"
                                Case 22
                                    If sf.ProgrammName = "SF-Rechnung" Then s = "Steuernummer" Else s = "Extra 1"
                                Case 23
                                    If sf.ProgrammName = "SF-Rechnung" Then s = "UmsatzsteuerID" Else s = "Extra 2"
                                Case 24
                                    s = "Extra 3"
                                Case 25
                                    s = "Extra 4"
                                Case 26
                                    s = "Extra 5"
                                Case 27
                                    s = "Extra 6"
                                Case 28
                                    s = "Extra 7"
                                Case 29
                                    s = "Extra 8"
                                Case 30
                                    s = "Bilddatei"
                                Case 31
                                    s = "Memo1"
                                Case 32
                                    s = "Memo2"
                            End Select
                        End If
                        If sf.ProgrammName = "SF-Etikett" Then
                            ' Same naming rule as the creating branch, applied to the existing
                            ' column at this position.
                            prg.dataset.Tables(0).Columns(datei).Caption = s
                            If datei <> 30 And datei <> 31 And datei <> 32 And datei <> 1 Then
                                prg.dataset.Tables(0).Columns(datei).ColumnName = "Zeile" & datei - 1
                            Else
                                prg.dataset.Tables(0).Columns(datei).ColumnName = sprache.GetString(s)
                            End If
                        Else
                            prg.dataset.Tables(0).Columns(datei).Caption = s
                            prg.dataset.Tables(0).Columns(datei).ColumnName = sprache.GetString(s)
                        End If
                    Next
                End If
                ' Runs after either branch, for every name listed in this Case.
                prg.SetDatababind()
        End Select
    End Sub

End Module
