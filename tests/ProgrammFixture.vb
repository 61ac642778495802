Imports System.Configuration
Imports System.Reflection

''' <summary>
''' Starts CALVILIN as a user does: ModInit.main on its own STA thread with the product named in
''' the configuration's Programmname. Dialogs that open on their own are answered as a user does
''' (the shareware start screen with "Weiter testen", questions with their cancel button). Tests
''' drive the main window on its own thread through Auf. One program runs at a time (main holds a
''' single-instance mutex), so each product has its own test collection, and the collections run
''' one after the other.
''' </summary>
Public Class ProgrammFixture
    Implements IDisposable

    Private ReadOnly programm As Thread

    Public Sub New()
        Me.New("SF-Kalender", "kal")
    End Sub

    Protected Sub New(ByVal produkt As String, ByVal extension As String)
        ' The program reads these appSettings itself; the test host's configuration is switched.
        Dim konfiguration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        konfiguration.AppSettings.Settings("Programmname").Value = produkt
        konfiguration.AppSettings.Settings("Programmextension").Value = extension
        konfiguration.Save()
        ConfigurationManager.RefreshSection("appSettings")
        ' Mono keeps the configuration it read first and ignores RefreshSection; dropping it makes
        ' Mono read the file again.
        Dim system = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic)?.GetValue(Nothing)
        system?.GetType().GetField("cfg", BindingFlags.Instance Or BindingFlags.NonPublic)?.SetValue(system, Nothing)
        ' The mutex of a program that ran before is released once it is collected.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        formmain = Nothing
        ' The shared counters of the last program's document stay in this process; a program
        ' started on its own begins with none.
        If dokument(0) IsNot Nothing Then dokument(0).clear()
        programm = New Thread(AddressOf ModInit.main)
        programm.SetApartmentState(ApartmentState.STA)
        programm.IsBackground = True
        programm.Start()
        Dim bis As Date = Now.AddMinutes(2)
        Do
            Thread.Sleep(200)
            If Now > bis OrElse Not programm.IsAlive Then Throw New TimeoutException("Das Hauptfenster ist nicht erschienen.")
        Loop Until formmain IsNot Nothing AndAlso formmain.IsHandleCreated AndAlso
            DialogeSchließen() = 0 AndAlso Auf(Function() formmain.Visible AndAlso formmain.Enabled)
    End Sub

    ''' <summary>Runs f on the main window's thread and returns its result.</summary>
    Public Function Auf(Of T)(ByVal f As Func(Of T)) As T
        Return CType(formmain.Invoke(f), T)
    End Function

    Public Sub Auf(ByVal s As Action)
        formmain.Invoke(s)
    End Sub

    ''' <summary>
    ''' Answers every other open window as a user does: its cancel button (no, close), or where it
    ''' has none its accept button; with nein a question's "No" first, as a user quits without
    ''' saving. Returns how many were open.
    ''' </summary>
    Public Function DialogeSchließen(Optional ByVal nein As Boolean = False) As Integer
        Return Auf(Function()
                       Dim offen As New List(Of Form)
                       For Each f As Form In Application.OpenForms
                           If f IsNot formmain AndAlso f.Visible AndAlso f.Modal Then offen.Add(f)
                       Next
                       For Each f As Form In offen
                           Dim knopf As IButtonControl = If(f.CancelButton, f.AcceptButton)
                           If nein Then knopf = If(Alle(f).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.No OrElse b.Text.Replace("&", "") = "No"), knopf)
                           f.BeginInvoke(Sub()
                                             If knopf IsNot Nothing Then knopf.PerformClick() Else f.Close()
                                         End Sub)
                       Next
                       Return offen.Count
                   End Function)
    End Function

    ''' <summary>
    ''' Starts öffnen on the main window's thread without waiting for it (it shows a modal window),
    ''' waits for the open window that passes passt, answers it with bedienen on its thread, as a
    ''' user does, then waits until öffnen has returned. Exceptions from öffnen are rethrown.
    ''' </summary>
    Public Sub Dialog(ByVal öffnen As Action, ByVal passt As Func(Of Form, Boolean), ByVal bedienen As Action(Of Form))
        Dim fertig As New ManualResetEvent(False)
        Dim fehler As Exception = Nothing
        formmain.BeginInvoke(Sub()
                                 Try
                                     öffnen()
                                 Catch ex As Exception
                                     fehler = ex
                                 Finally
                                     fertig.Set()
                                 End Try
                             End Sub)
        Dim fenster As Form = Nothing
        Dim bis As Date = Now.AddSeconds(30)
        Do Until fenster IsNot Nothing
            If fertig.WaitOne(100) Then Exit Do
            If Now > bis Then Throw New TimeoutException("Kein passendes Fenster erschienen.")
            fenster = Auf(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso passt(f)))
        Loop
        If fenster IsNot Nothing Then Auf(Sub() bedienen(fenster))
        If Not fertig.WaitOne(30000) Then Throw New TimeoutException("Das Fenster wurde nicht geschlossen.")
        If fehler IsNot Nothing Then Throw New InvalidOperationException(fehler.Message, fehler)
        If fenster Is Nothing Then Throw New InvalidOperationException("Es erschien kein passendes Fenster.")
    End Sub

    ''' <summary>Answers a modal window of type T with bedienen.</summary>
    Public Sub Dialog(Of T As Form)(ByVal öffnen As Action, ByVal bedienen As Action(Of T))
        Dialog(öffnen, Function(f) TypeOf f Is T, Sub(f) bedienen(CType(f, T)))
    End Sub

    ''' <summary>
    ''' Answers the file dialog that öffnen shows (Mono's own dialog window) with pfad, as a user
    ''' types the name and clicks Open or Save.
    ''' </summary>
    Public Sub DateiDialog(ByVal öffnen As Action, ByVal pfad As String)
        Dialog(öffnen, Function(f) f.GetType().Name = "DialogForm",
               Sub(f)
                   Dim name = Alle(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   name.Text = pfad
                   f.AcceptButton.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Every control inside c.</summary>
    Public Shared Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    ''' <summary>
    ''' A new empty document of one A4 page (or more) in the running program, made through its
    ''' document classes as its wizards do, and shown.
    ''' </summary>
    Public Sub NeuesDokument(Optional ByVal seiten As Integer = 1)
        Auf(Sub()
                dokument(0).clear()
                dokument(0).add()
                dokument(1).breite = 210
                dokument(1).höhe = 297
                If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then
                    ' One page is one card of the sheet laid out by the product's settings.
                    dokument(1).breite = prg.KarteBreite
                    dokument(1).höhe = prg.KarteHöhe
                    dokument(1).KarteAnzahlX = prg.karteAnzahlX
                    dokument(1).KarteAnzahlY = prg.karteAnzahlY
                    dokument(1).KarteAbstandX = prg.KarteAbstandX
                    dokument(1).KarteAbstandY = prg.KarteAbstandY
                    dokument(1).KarteRandlins = prg.KarteRandLinks
                    dokument(1).KarteRandoben = prg.KarteRandOben
                End If
                For i As Integer = 1 To seiten
                    dokument(1).addSeite("Vorderseite")
                Next
                dokument(1).seiteIndex = 1
                anzeige.Breite = dokument(1).breite
                anzeige.Höhe = dokument(1).höhe
                anzeige.init()
                tab.optionenLinks()
                formmain.Check_Menue()
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        formmain.BeginInvoke(Sub() formmain.Close())
        Dim bis As Date = Now.AddSeconds(30)
        Do While programm.IsAlive AndAlso Now < bis
            Thread.Sleep(200)
            Try
                DialogeSchließen(nein:=True)
            Catch ex As Exception
            End Try
        Loop
    End Sub
End Class

<CollectionDefinition("SF-Kalender")>
Public Class ProgrammCollection
    Implements ICollectionFixture(Of ProgrammFixture)
End Class

' One fixture and collection a product; a test class names the collection of its product.
Public Class KarteFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Karte", "kar")
    End Sub
End Class
<CollectionDefinition("SF-Karte")>
Public Class KarteCollection
    Implements ICollectionFixture(Of KarteFixture)
End Class

Public Class VisitenkarteFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Visitenkarte", "vis")
    End Sub
End Class
<CollectionDefinition("SF-Visitenkarte")>
Public Class VisitenkarteCollection
    Implements ICollectionFixture(Of VisitenkarteFixture)
End Class

Public Class EtikettFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Etikett", "eti")
    End Sub
End Class
<CollectionDefinition("SF-Etikett")>
Public Class EtikettCollection
    Implements ICollectionFixture(Of EtikettFixture)
End Class

Public Class CDHülleFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-CDHülle", "cdh")
    End Sub
End Class
<CollectionDefinition("SF-CDHülle")>
Public Class CDHülleCollection
    Implements ICollectionFixture(Of CDHülleFixture)
End Class

Public Class RechnungFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Rechnung", "rec")
    End Sub
End Class
<CollectionDefinition("SF-Rechnung")>
Public Class RechnungCollection
    Implements ICollectionFixture(Of RechnungFixture)
End Class

Public Class BriefkopfFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Briefkopf", "bri")
    End Sub
End Class
<CollectionDefinition("SF-Briefkopf")>
Public Class BriefkopfCollection
    Implements ICollectionFixture(Of BriefkopfFixture)
End Class

Public Class OrdnerFixture
    Inherits ProgrammFixture
    Public Sub New()
        MyBase.New("SF-Ordnerbeschriftung", "ord")
    End Sub
End Class
<CollectionDefinition("SF-Ordnerbeschriftung")>
Public Class OrdnerCollection
    Implements ICollectionFixture(Of OrdnerFixture)
End Class
