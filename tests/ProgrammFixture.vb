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
    ''' has none its accept button. Returns how many were open.
    ''' </summary>
    Public Function DialogeSchließen() As Integer
        Return Auf(Function()
                       Dim offen As New List(Of Form)
                       For Each f As Form In Application.OpenForms
                           If f IsNot formmain AndAlso f.Visible AndAlso f.Modal Then offen.Add(f)
                       Next
                       For Each f As Form In offen
                           Dim knopf As IButtonControl = If(f.CancelButton, f.AcceptButton)
                           f.BeginInvoke(Sub()
                                             If knopf IsNot Nothing Then knopf.PerformClick() Else f.Close()
                                         End Sub)
                       Next
                       Return offen.Count
                   End Function)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        formmain.BeginInvoke(Sub() formmain.Close())
        Dim bis As Date = Now.AddSeconds(30)
        Do While programm.IsAlive AndAlso Now < bis
            Thread.Sleep(200)
            Try
                DialogeSchließen()
            Catch ex As Exception
            End Try
        Loop
    End Sub
End Class

<CollectionDefinition("Programm")>
Public Class ProgrammCollection
    Implements ICollectionFixture(Of ProgrammFixture)
End Class
