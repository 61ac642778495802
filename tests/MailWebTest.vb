Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Mail, update search, order and unlock as a user reaches them from the menus and the help
''' toolbar. Mails go to a local SMTP server, updates come from a local web server, both on
''' 127.0.0.1 only.
''' </summary>
<Collection("SF-Kalender")>
Public Class MailWebTest
    ''' <summary>
    ''' The running program, shared by every test of the SF-Kalender collection; the tests reach its
    ''' windows only through Auf and Dialog, so each change a test makes stays in place for the
    ''' next.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    <Fact>
    Public Sub EntwurfKommtAlsMailMitEinemJpegJeSeiteAn()
        Using server As New SmtpServer
            ' Two pages, so the mail must carry exactly two JPEG parts, which the last assertion
            ' counts.
            p.NeuesDokument(2)
            p.Dialog(Of FrmMailversand)(Sub() formmain.ToolStripMenuItemSendMail.PerformClick(),
                                        Sub(f)
                                            f.CheckBoxOutlook.Checked = False
                                            f.TextBoxServer.Text = "127.0.0.1:" & server.Port
                                            f.TextBoxBenutzer.Text = ""
                                            f.TextBoxVon.Text = "absender@localhost"
                                            f.TextBoxMailadresse.Text = "freund@localhost"
                                            f.TextBoxBetreff.Text = "Mein Kalender"
                                            ' Versenden closes the dialog only after a successful send.
                                            f.BeginInvoke(Sub() f.ButtonVersenden.PerformClick())
                                        End Sub)
            ' Mails(1) waits for at least one mail, and Single then fails on none as well as on a
            ' second, duplicated send.
            Dim mail As String = server.Mails(1).Single()
            Assert.Contains("Subject: Mein Kalender", mail)
            ' The header is matched case-insensitively and only its count is checked, one per
            ' page.
            Assert.Equal(2, Regex.Matches(mail, "content-type: image/jpeg", RegexOptions.IgnoreCase).Count)
        End Using
    End Sub

    <Fact>
    Public Sub MeinungKommtBeimAutorAn()
        Using server As New SmtpServer
            ' The mail settings are put straight into prg on the program's thread, instead of
            ' being typed into the mail dialog as in the first test.
            p.Auf(Sub()
                      prg.MailOutlook = False
                      prg.MailServer = "127.0.0.1:" & server.Port
                      prg.MailBenutzer = ""
                      prg.MailVon = "nutzer@localhost"
                  End Sub)
            p.Dialog(Of FrmMeinung)(Sub() formmain.MeineMeinungSendenToolStripMenuItem.PerformClick(),
                                    Sub(f)
                                        f.TextBoxMeinung.Text = "Gutes Programm."
                                        f.ButtonSenden.PerformClick()
                                    End Sub)
            Dim mail As String = server.Mails(1).Single()
            ' The expected recipient comes from the same appSettings the program runs with, which
            ' the fixture switched to this product.
            Assert.Contains("To: " & System.Configuration.ConfigurationManager.AppSettings("MailAutor"), mail)
            Assert.Contains("Gutes Programm.", mail)
            ' A sent opinion ends the prompt on close.
            Assert.True(Global.CALVILIN.My.Settings.DialogMeinung)
        End Using
    End Sub

    <Fact>
    Public Sub SupportFrageKommtBeimAutorAn()
        Using server As New SmtpServer
            p.Auf(Sub()
                      prg.MailOutlook = False
                      prg.MailServer = "127.0.0.1:" & server.Port
                      prg.MailBenutzer = ""
                      prg.MailVon = "nutzer@localhost"
                  End Sub)
            ' The same dialog type as the opinion, opened from another menu item; only the word
            ' "Support" in the mail tells the two apart.
            p.Dialog(Of FrmMeinung)(Sub() formmain.SendMailToolStripMailAutor.PerformClick(),
                                    Sub(f)
                                        f.TextBoxMeinung.Text = "Wie drucke ich?"
                                        f.ButtonSenden.PerformClick()
                                    End Sub)
            Assert.Contains("Support", server.Mails(1).Single())
        End Using
    End Sub

    <Fact>
    Public Sub MeinungOhneServerMeldetFehlerUndBleibtOffen()
        p.Auf(Sub()
                  prg.MailOutlook = False
                  ' FreierPort hands back a port that was free a moment ago and has been released,
                  ' so nothing listens there and the send fails.
                  prg.MailServer = "127.0.0.1:" & FreierPort()
              End Sub)
        Dim text As String = Nothing
        Dim offen As Boolean
        p.Dialog(Of FrmMeinung)(Sub() formmain.MeineMeinungSendenToolStripMenuItem.PerformClick(),
                                Sub(f)
                                    ' The click is queued rather than run inside bedienen, so
                                    ' Dialog keeps polling while the error box is up, and the task
                                    ' answers that box from another thread.
                                    f.BeginInvoke(Sub() f.ButtonSenden.PerformClick())
                                    Task.Run(Sub()
                                                 text = Meldung()
                                                 Thread.Sleep(500)
                                                 ' Half a second after the error box is answered, the
                                                 ' dialog must still be visible.
                                                 offen = p.Auf(Function() f.Visible)
                                                 ' Closing it here lets öffnen return; otherwise
                                                 ' Dialog would end with its 30-second timeout.
                                                 p.Auf(Sub() f.Close())
                                             End Sub)
                                End Sub)
        Assert.Contains("Fehler beim Versenden der Mail", text)
        ' The dialog stays open for another try.
        Assert.True(offen)
    End Sub

    <Fact>
    Public Sub UpdateSucheMeldetNeuereVersionUndSonstKeine()
        ' UpdateSuchen overwrites UpdatePfad in the shared program, so the old value is kept and
        ' restored in Finally for later tests.
        Dim version As String = p.Auf(Function() Global.CALVILIN.My.Settings.Programmversion)
        Dim pfad As String = p.Auf(Function() Global.CALVILIN.My.Settings.UpdatePfad)
        Try
            ' The served file starts with "99.0", so the program must report it as new; serving
            ' its own version must yield "Keine neue Version".
            Assert.Contains("Eine neue Version ist verfügbar: 99.0", UpdateSuchen("99.0"))
            Assert.Contains("Keine neue Version", UpdateSuchen(version))
        Finally
            p.Auf(Sub() Global.CALVILIN.My.Settings.UpdatePfad = pfad)
        End Try
    End Sub

    <Fact>
    Public Sub BestellenZeigtBestelldialog()
        Dim text As String = Nothing
        p.Dialog(Of FormBestellen)(Sub() formmain.ToolStripButtonBestellen.PerformClick(),
                                   Sub(f)
                                       text = f.LabelProdukt.Text
                                       f.ButtonSchließen.PerformClick()
                                   End Sub)
        Assert.Contains(p.Auf(Function() Global.CALVILIN.My.Settings.Preis), text)
        ' Opening the order dialog alone must not unlock the program.
        Assert.False(sf.vollversion)
    End Sub

    <Fact>
    Public Sub FreischaltenMitSchluesselBleibtSharewareversion()
        ' Dialog runs on a task because clicking OK shows a modal message box inside bedienen, and
        ' Auf blocks until bedienen returns; this thread answers the box through Meldung.
        Dim eingabe = Task.Run(Sub() p.Dialog(Of FrmFreischalten)(Sub() formmain.ToolStripMenuItemKey.PerformClick(),
                                                                  Sub(f)
                                                                      f.TextBoxRechnungsnummer.Text = "1035000"
                                                                      f.TextBoxKey.Text = "ABCD-1234"
                                                                      f.TextBoxCode.Text = "42"
                                                                      f.ButtonOk.PerformClick()
                                                                  End Sub))
        Assert.Contains("ungültig", Meldung())
        eingabe.Wait(30000)
        Assert.False(sf.vollversion)
        ' The shareware state is checked as the user sees it, in the window title and in the
        ' still-visible order button.
        Assert.Contains("Sharewareversion", p.Auf(Function() formmain.Text))
        Assert.True(p.Auf(Function() formmain.ToolStripButtonBestellen.Visible))
    End Sub

    <Fact>
    Public Sub InfoZeigtNameUndVersion()
        ' Queued because the info box is modal; Invoke would block until it is answered, and
        ' Meldung answers it.
        formmain.BeginInvoke(Sub() formmain.ToolStripMenuItemInfo.PerformClick())
        Dim text As String = Meldung()
        Assert.Contains(sprache.GetString(sf.ProgrammName), text)
        Assert.Contains(sf.ProgrammVersion, text)
    End Sub

    ''' <summary>
    ''' Serves version as the update file on a local web server, named by My.Settings.UpdatePfad,
    ''' clicks "Updates suchen" and returns what FormUpdate says.
    ''' </summary>
    Private Function UpdateSuchen(ByVal version As String) As String
        ' HttpListener needs a prefix that ends with a slash; the same address is used in the
        ' served text as the base of the download link.
        Dim adresse As String = "http://127.0.0.1:" & FreierPort() & "/"
        Using web As New HttpListener
            web.Prefixes.Add(adresse)
            web.Start()
            ' The task serves exactly one request, whatever path it asks for, with three lines:
            ' the version, the download address and a news text.
            Dim antwort = Task.Run(Sub()
                                       Dim k = web.GetContext()
                                       Dim daten = System.Text.Encoding.UTF8.GetBytes(version & vbLf & adresse & "download" & vbLf & "Neuigkeiten")
                                       k.Response.OutputStream.Write(daten, 0, daten.Length)
                                       k.Response.Close()
                                   End Sub)
            ' The path is set only after the listener has started, so the program's request finds
            ' it listening.
            p.Auf(Sub() Global.CALVILIN.My.Settings.UpdatePfad = adresse & "version.txt")
            Dim text As String = Nothing
            p.Dialog(Of FormUpdate)(Sub() formmain.ToolStripButtonUpdate.PerformClick(),
                                    Sub(f)
                                        text = f.LabelVersion.Text
                                        f.ButtonSchließen.PerformClick()
                                    End Sub)
            ' A finished task proves that the program fetched the file; if it never asks,
            ' GetContext keeps waiting and the assertion fails after 10 seconds.
            Assert.True(antwort.Wait(10000))
            Return text
        End Using
    End Function

    ''' <summary>
    ''' Waits for the program's message box (sf.MSG), answers it and returns its title and text.
    ''' </summary>
    Private Function Meldung() As String
        Dim bis As Date = Now.AddSeconds(30)
        Do
            ' Sleeping first gives the box time to appear; it is then polled every 200 ms until
            ' the 30-second deadline.
            Thread.Sleep(200)
            Dim text As String = p.Auf(Function()
                                           ' The box is found by its type name alone; any other
                                           ' form is ignored.
                                           Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm")
                                           If f Is Nothing Then Return Nothing
                                           ' Mono's message box draws its text, so it is read from its fields.
                                           Dim felder = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String))
                                           ' The close is queued so it runs after this Invoke has
                                           ' read the fields; closing is the answer to the box.
                                           f.BeginInvoke(Sub() f.Close())
                                           ' The result is the title, then the value of every
                                           ' string field, one per line; the tests only check that
                                           ' it contains their expected text.
                                           Return f.Text & vbLf & String.Join(vbLf, felder.Select(Function(x) x.GetValue(f)))
                                       End Function)
            ' Nothing means no box was visible yet, so the loop polls again.
            If text IsNot Nothing Then Return text
        Loop Until Now > bis
        Throw New TimeoutException("Keine Meldung erschienen.")
    End Function

    Private Shared Function FreierPort() As Integer
        ' Port 0 lets the system pick a free loopback port, which is read back and released so
        ' that the caller can bind it itself.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreierPort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Debian's aiosmtpd on a free port of 127.0.0.1, keeping each mail as a file in a maildir
    ''' folder. It is stopped on Dispose.
    ''' </summary>
    Private Class SmtpServer
        Implements IDisposable

        ''' <summary>
        ''' Field initializers run before the constructor body, so Port and ordner are already set
        ''' when the server process is started.
        ''' </summary>
        Public ReadOnly Port As Integer = FreierPort()
        ''' <summary>
        ''' A new GUID folder per server keeps the mails of different tests apart.
        ''' </summary>
        Private ReadOnly ordner As String = Path.Combine(Path.GetTempPath(), "mailweb-" & Guid.NewGuid().ToString("N"))
        Private ReadOnly prozess As Process

        Public Sub New()
            ' aiosmtpd's Mailbox handler writes each received mail into the maildir folder ordner,
            ' where new mails appear under "new".
            prozess = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox " & ordner) With {.UseShellExecute = False})
            Dim bis As Date = Now.AddSeconds(15)
            ' The server is taken as ready once a TCP connection to its port succeeds; it fails
            ' after 15 seconds or as soon as the process has exited.
            Do
                Try
                    Using c As New TcpClient("127.0.0.1", Port)
                    End Using
                    Exit Do
                Catch ex As SocketException
                    If Now > bis Or prozess.HasExited Then Throw New InvalidOperationException("Der SMTP-Server startet nicht.", ex)
                    Thread.Sleep(200)
                End Try
            Loop
        End Sub

        ''' <summary>The received mails, once anzahl have arrived (at most 15 seconds).</summary>
        Public Function Mails(ByVal anzahl As Integer) As String()
            Dim neu As String = Path.Combine(ordner, "new")
            Dim bis As Date = Now.AddSeconds(15)
            ' Waits until "new" exists and holds at least anzahl files, or until 15 seconds have
            ' passed; after that, whatever is there is returned, possibly fewer.
            Do While Now < bis AndAlso Not (Directory.Exists(neu) AndAlso Directory.GetFiles(neu).Length >= anzahl)
                Thread.Sleep(200)
            Loop
            ' With no mail at all the array is empty, so a caller's Single throws.
            If Not Directory.Exists(neu) Then Return New String() {}
            Return Directory.GetFiles(neu).Select(Function(d) File.ReadAllText(d)).ToArray()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The process is killed and awaited for up to 5 seconds before the folder and its
            ' mails are deleted recursively.
            If Not prozess.HasExited Then prozess.Kill()
            prozess.WaitForExit(5000)
            If Directory.Exists(ordner) Then Directory.Delete(ordner, True)
        End Sub
    End Class
End Class
