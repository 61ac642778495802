Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.Net.Mail

''' <summary>
''' Program-wide helpers: product name and folders, the current document, language flags, the
''' licence check, message boxes, the error log, unit conversions, screen copies of pattern images
''' and mail sending. There is one instance, ModInit.sf; only the mail methods are Shared.
''' </summary>
Public Class ClassSFTool

    ''' <summary>
    ''' Kind of box shown by MSG: Ok is a plain note, FrageAbbruch a Yes/No/Cancel question.
    ''' </summary>
    Public Enum MyMessageBox
        Ok
        FrageAbbruch
    End Enum

    Private s1 As String
    Private s2 As String
    Private s3 As String
    Private s4 As String
    Private s5 As String
    Private s6 As String
    Private s7 As String = ""
    Private s8 As String = ""
    Private bool1 As Boolean
    Private bool2 As Boolean
    Private bool3 As Boolean
    Private bool4 As Boolean
    Private bool5 As Boolean
    Private bool6 As Boolean

    ''' <summary>
    ''' Product name from the app configuration. It is line 1 of every document, so a file of
    ''' another product is refused on load.
    ''' </summary>
    Property ProgrammName() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    ''' <summary>
    ''' Document extension without the dot.
    ''' </summary>
    Property ProgrammExtension() As String
        Get
            Return s2
        End Get
        Set(ByVal value As String)
            s2 = value
        End Set
    End Property

    Property ProgrammVersion() As String
        Get
            Return s3
        End Get
        Set(ByVal value As String)
            s3 = value
        End Set
    End Property

    ''' <summary>
    ''' Install folder without a trailing separator. Set by Init.
    ''' </summary>
    ReadOnly Property PfadProgramm() As String
        Get
            Return s4
        End Get
    End Property

    ''' <summary>
    ''' The user's documents folder without a trailing separator. Set by Init.
    ''' </summary>
    ReadOnly Property PfadEigeneDateien() As String
        Get
            Return s5
        End Get
    End Property

    ''' <summary>
    ''' Temp folder without a trailing separator. Set by Init.
    ''' </summary>
    ReadOnly Property PfadTemp() As String
        Get
            Return s6
        End Get
    End Property

    ''' <summary>
    ''' Path of the current document; "" means none.
    ''' </summary>
    Property FileSelect() As String
        Get
            Return s7
        End Get
        Set(ByVal value As String)
            s7 = value
        End Set
    End Property

    ''' <summary>
    ''' Document loaded at start when no file is given on the command line; "" means none.
    ''' </summary>
    Property FileStandard() As String
        Get
            Return s8
        End Get
        Set(ByVal value As String)
            s8 = value
        End Set
    End Property

    ''' <summary>
    ''' True saves to FileSelect on close without asking.
    ''' </summary>
    Property FileImmerSpeichern() As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property

    Property MeinungSendenNichtAnzeigen() As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal value As Boolean)
            bool2 = value
        End Set
    End Property

    ''' <summary>
    ''' True adds demo appointments at start.
    ''' </summary>
    Property test() As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal value As Boolean)
            bool3 = value
        End Set
    End Property

    ''' <summary>
    ''' Full-version flag. It starts False; main sets it only when Lizenz returns True.
    ''' </summary>
    Property vollversion() As Boolean
        Get
            Return bool4
        End Get
        Set(ByVal value As Boolean)
            bool4 = value
        End Set
    End Property

    ''' <summary>
    ''' German UI. Init sets it from the system UI language; main changes it for a stored culture.
    ''' </summary>
    Property deutsch() As Boolean
        Get
            Return bool5
        End Get
        Set(ByVal value As Boolean)
            bool5 = value
        End Set
    End Property

    ''' <summary>
    ''' English UI (inch units). Set like deutsch.
    ''' </summary>
    Property englisch() As Boolean
        Get
            Return bool6
        End Get
        Set(ByVal value As Boolean)
            bool6 = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the folders and the language flags. The documents folder is created when missing.
    ''' Errors are only logged, because main ends startup on any exception.
    ''' </summary>
    Sub Init()
        Try
            ' The folder of the program file, which holds the shipped data beside it.
            s4 = IO.Path.GetDirectoryName(New Uri(GetType(ClassSFTool).Assembly.CodeBase).LocalPath)
            s6 = IO.Path.GetTempPath.TrimEnd(IO.Path.DirectorySeparatorChar)
            Dim sprachCode As String = CultureInfo.CurrentUICulture.TwoLetterISOLanguageName
            deutsch = (sprachCode = "de")
            englisch = (sprachCode = "en")
            s5 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments).TrimEnd(IO.Path.DirectorySeparatorChar)
            IO.Directory.CreateDirectory(s5)
        Catch ex As Exception
            fehlerLog("Init - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Licence check on the stored invoice number, key and code. This build has no key scheme,
    ''' so every input is refused and the program stays the shareware version.
    ''' </summary>
    Function Lizenz(ByVal rechnungsnummer As String, ByVal key As String, ByVal code As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Makes a value safe for the WriteLine/Input file format: Nothing and DBNull become "", and
    ''' a double quote, which would split the field on reading, becomes a single quote. Applying it
    ''' again changes nothing, so load may pass text through it that was saved through it.
    ''' </summary>
    Function stringSave(ByVal wert As Object) As String
        If wert Is Nothing OrElse IsDBNull(wert) Then Return ""
        Return CStr(wert).Replace("""", "'")
    End Function

    ''' <summary>
    ''' Appends a time-stamped line to fehlerlog.txt in the temp folder. It shows nothing and never
    ''' throws, because it is called from Catch blocks and from paint.
    ''' </summary>
    Sub fehlerLog(ByVal text As String)
        Try
            IO.File.AppendAllText(PfadTemp & "\" & "fehlerlog.txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & vbNewLine)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The file a path built with "\" names. GDI+ loads (Image.FromFile, New Bitmap) do not follow
    ''' MONO_IOMAP, so the program's "\" paths go through here before such a load.
    ''' </summary>
    Function datei(ByVal pfad As String) As String
        Return pfad.Replace("\", IO.Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Modal message box with title titel. Ok shows an OK box and returns "ok"; FrageAbbruch asks
    ''' Yes/No/Cancel and returns "ja", "nein" or "abbruch".
    ''' </summary>
    Function MSG(ByVal titel As String, ByVal text As String, ByVal typ As MyMessageBox) As String
        If typ = MyMessageBox.FrageAbbruch Then
            Select Case MessageBox.Show(text & "", titel & "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    Return "ja"
                Case DialogResult.No
                    Return "nein"
                Case Else
                    Return "abbruch"
            End Select
        End If
        MessageBox.Show(text & "", titel & "", MessageBoxButtons.OK)
        Return "ok"
    End Function

    Function RecToRecF(ByVal r As Rectangle) As RectangleF
        Return New RectangleF(r.X, r.Y, r.Width, r.Height)
    End Function

    Function MMinZoll(ByVal mm As Double) As Double
        Return mm / 25.4
    End Function

    Function ZollinMM(ByVal zoll As Double) As Double
        Return zoll * 25.4
    End Function

    ''' <summary>
    ''' Rounds up to the next whole number, e.g. 31 days / 7 columns gives 5 rows.
    ''' </summary>
    Function rundeAuf(ByVal wert As Double) As Integer
        Return CInt(Math.Ceiling(wert))
    End Function

    ''' <summary>
    ''' Screen copy of a pattern image for the frame rectangle r (mm): just large enough to cover r
    ''' at 96 dpi and the current zoom, aspect ratio kept, never enlarged. The input is disposed.
    ''' </summary>
    Function bildVerkleinern(ByVal bild As Image, ByVal r As RectangleF) As Image
        Dim pixelProMM As Double = MMinZoll(96 * anzeige.Zoom)
        Dim faktor As Double = Math.Max(r.Width * pixelProMM / bild.Width, r.Height * pixelProMM / bild.Height)
        Return kopieren(bild, New Rectangle(0, 0, bild.Width, bild.Height), Math.Min(1, faktor))
    End Function

    ''' <summary>
    ''' Screen copy of a pattern image that fits into std.Width x std.Height pixels, aspect ratio
    ''' kept, never enlarged. The input is disposed.
    ''' </summary>
    Function bildVerkleinernAufStandardgröße(ByVal bild As Image, ByVal std As RectangleF) As Image
        Dim faktor As Double = Math.Min(std.Width / bild.Width, std.Height / bild.Height)
        Return kopieren(bild, New Rectangle(0, 0, bild.Width, bild.Height), Math.Min(1, faktor))
    End Function

    ''' <summary>
    ''' The transform for a texture or gradient brush drawn in p_gr. Mono's libgdiplus applies a brush
    ''' transform without the page unit, so on millimetre pages it is scaled to device units
    ''' there: pixels, or on the printer (ClassSeite.aufDrucker) points, whatever its DpiX.
    ''' Elsewhere the matrix stays as it is.
    ''' </summary>
    Function pinselMatrix(ByVal m As Matrix, ByVal p_gr As Graphics) As Matrix
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso p_gr.PageUnit = GraphicsUnit.Millimeter Then
            m.Scale(If(ClassSeite.aufDrucker, 72, p_gr.DpiX) / 25.4!, If(ClassSeite.aufDrucker, 72, p_gr.DpiY) / 25.4!, MatrixOrder.Append)
        End If
        Return m
    End Function

    ''' <summary>
    ''' The width for a pen of breite page units drawn in p_gr. Mono's libgdiplus draws a pen width
    ''' without the page unit, so on millimetre pages it is scaled to device units there, as
    ''' pinselMatrix does. Elsewhere the width stays as it is.
    ''' </summary>
    Function stiftBreite(ByVal breite As Single, ByVal p_gr As Graphics) As Single
        If Type.GetType("Mono.Runtime") Is Nothing OrElse p_gr.PageUnit <> GraphicsUnit.Millimeter Then Return breite
        Return breite * If(ClassSeite.aufDrucker, 72, p_gr.DpiX) / 25.4!
    End Function

    ''' <summary>
    ''' Fills pfad with pinsel in p_gr. Mono's libgdiplus strokes a filled path one device unit wide
    ''' and moves it half a unit when the drawing matrix has no scale (the printer, the view at
    ''' 100 %), so there the fill runs under a scale one Single step above 1: no stroke and no shift,
    ''' the geometry the path has at every other scale. Elsewhere the path is filled as it is.
    ''' </summary>
    Sub pfadFüllen(ByVal pinsel As Brush, ByVal pfad As GraphicsPath, ByVal p_gr As Graphics)
        Dim zustand As GraphicsState = p_gr.Save()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then p_gr.ScaleTransform(1.0000001!, 1.0000001!)
        p_gr.FillPath(pinsel, pfad)
        p_gr.Restore(zustand)
    End Sub

    ''' <summary>
    ''' The picture in datei, or Nothing when the file is none: then the program's error message
    ''' shows and the error log names ort.
    ''' </summary>
    Function bildLaden(ByVal datei As String, ByVal ort As String) As Image
        Try
            Return Image.FromFile(datei)
        Catch ex As Exception
            MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Fehler beim Laden der Datei!") & vbNewLine & ex.Message, MyMessageBox.Ok)
            fehlerLog(ort & " - " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Cuts the centre of bild to the aspect ratio of r, so stretching it to r does not distort
    ''' it. Nothing gives Nothing. The input is disposed.
    ''' </summary>
    Function bildZentriertAnpassen(ByVal bild As Bitmap, ByVal r As RectangleF) As Image
        If bild Is Nothing Then Return Nothing
        Dim breite As Integer = CInt(Math.Min(bild.Width, bild.Height * r.Width / r.Height))
        Dim höhe As Integer = CInt(Math.Min(bild.Height, bild.Width * r.Height / r.Width))
        Return kopieren(bild, New Rectangle((bild.Width - breite) \ 2, (bild.Height - höhe) \ 2, breite, höhe), 1)
    End Function

    ''' <summary>
    ''' Draws the part quelle of bild, scaled by faktor, into a new bitmap and disposes bild, so a
    ''' file opened with FromFile is released. Edge pixels are mirrored so the border is not
    ''' blended with transparency (callers read pixel 0,0 as the transparent colour).
    ''' </summary>
    Private Function kopieren(ByVal bild As Image, ByVal quelle As Rectangle, ByVal faktor As Double) As Image
        Dim neu As New Bitmap(Math.Max(1, CInt(quelle.Width * faktor)), Math.Max(1, CInt(quelle.Height * faktor)))
        Using g As Graphics = Graphics.FromImage(neu), ia As New ImageAttributes
            ia.SetWrapMode(WrapMode.TileFlipXY)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(bild, New Rectangle(0, 0, neu.Width, neu.Height), quelle.X, quelle.Y, quelle.Width, quelle.Height, GraphicsUnit.Pixel, ia)
        End Using
        bild.Dispose()
        Return neu
    End Function

    ''' <summary>
    ''' Sends the mail synchronously by SMTP. server is "host" or "host:port" (port 25 if none);
    ''' an empty benutzer sends without login. Empty attachment slots are skipped. The message is
    ''' disposed before returning, so the caller can delete the files. Errors are thrown.
    ''' </summary>
    Shared Sub MailSenden(ByVal von As String, ByVal an As String, ByVal betreff As String, ByVal text As String, ByVal anhaenge() As String, ByVal server As String, ByVal benutzer As String, ByVal passwort As String)
        Dim teile() As String = server.Split(":"c)
        Using mail As New MailMessage(von, an, betreff, text), smtp As New SmtpClient(teile(0), If(teile.Length > 1, CInt(teile(1)), 25))
            For Each datei As String In anhaenge
                If datei <> "" Then mail.Attachments.Add(New Attachment(datei))
            Next
            If benutzer <> "" Then smtp.Credentials = New Net.NetworkCredential(benutzer, passwort)
            smtp.Send(mail)
        End Using
    End Sub

    ''' <summary>
    ''' Hands the mail to the local Outlook through its automation object and sends it from the
    ''' Outlook account, so von is not used. It returns once Outlook has taken the attachments.
    ''' </summary>
    Shared Sub MailSendenOutlook(ByVal von As String, ByVal an As String, ByVal betreff As String, ByVal text As String, ByVal anhaenge() As String)
        Dim ol As Object = CreateObject("Outlook.Application")
        Dim m As Object = ol.CreateItem(0)
        m.To = an
        m.Subject = betreff
        m.Body = text
        For Each datei As String In anhaenge
            If datei <> "" Then m.Attachments.Add(datei)
        Next
        m.Send()
    End Sub

End Class
