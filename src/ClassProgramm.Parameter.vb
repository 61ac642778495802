' Saves the program's settings to a per-user XML file, reads them back, and fetches optional
' version information. parameterSpeichern collects window, layout, mail, print, card, holiday and
' invoice values from this class, sf, prg, formmain and the Shared ClassKalender properties. It
' writes them as children of one Parameter element under the root SFKonfigurationsdatei.
' parameterLaden looks those elements up by name through wert and assigns the text back, so VB
' converts it to each member's type; element order does not matter, but the names on both sides
' must match. The mail password is protected on the way out and restored by passwortLesen on the
' way in, and errors in either direction go to sf.fehlerLog instead of reaching the caller.
Imports System.IO
Imports System.Security.Cryptography
Partial Public Class ClassProgramm

    ''' <summary>
    ''' Writes the whole settings snapshot in one pass, and XmlTextWriter creates config.xml anew,
    ''' replacing the earlier file. The element names used here are the keys parameterLaden searches
    ''' for, so renaming one only here makes that setting fall back to its in-memory value on the
    ''' next load.
    ''' </summary>
    Public Sub parameterSpeichern()
        Try

            ' UTF-8 holds the umlauts in element names such as Fensterhöhe and Währung under any
            ' system code page.
            Dim dateiPfadXml As String
            Dim xmlDirectoryInfo As DirectoryInfo

            Dim xmlWriter As System.Xml.XmlTextWriter
            ' Both saving and loading resolve config.xml through pfadEinstellungen, so for the
            ' same Programmname setting they always use the same file.
            dateiPfadXml = pfadEinstellungen("config.xml")
            ' GetParent yields the folder part of the path,
            ' MyDocuments\Beispielsoft\<Programmname>. DirectoryInfo.Create builds every missing
            ' level of it, so the writer can open the file on a first save where no folder exists
            ' yet.
            xmlDirectoryInfo = Directory.GetParent(dateiPfadXml)
            ' Nachsehen, ob es den Ordner schon gibt
            If Not xmlDirectoryInfo.Exists Then
                ' Ordner anlegen
                xmlDirectoryInfo.Create()
            End If

            ' SpeichernXML-Objekt erstellen
            xmlWriter = New System.Xml.XmlTextWriter(dateiPfadXml, System.Text.Encoding.UTF8)

            ' Den SpeichernXML-Prolog schreiben
            xmlWriter.WriteStartDocument()

            ' Das Hauptelement schreiben
            xmlWriter.WriteStartElement("SFKonfigurationsdatei")

            ' Datei Informationen
            Call xmlWriter.WriteStartElement("Programminfo")
            ' The Programminfo block is only written: parameterLaden selects
            ' /SFKonfigurationsdatei/Parameter and never reads these two values.
            Call xmlWriter.WriteComment("Informationen vom erstellten Programm")
            Call xmlWriter.WriteElementString("Programmname", sf.ProgrammName)
            Call xmlWriter.WriteElementString("Programversion", sf.ProgrammVersion)
            Call xmlWriter.WriteEndElement()

            ' Every setting below must be a direct child of Parameter, the only node
            ' parameterLaden reads; a value written anywhere else would not be loaded.
            Call xmlWriter.WriteStartElement("Parameter")
            Call xmlWriter.WriteComment("Grundkonfiguration des Beispielsoft Programms")
            ' Element schreiben
            Call xmlWriter.WriteElementString("FensterpositionX", formmain.DesktopBounds.X.ToString)
            Call xmlWriter.WriteElementString("FensterpositionY", formmain.DesktopBounds.Y.ToString)
            Call xmlWriter.WriteElementString("Fensterbreite", formmain.DesktopBounds.Width.ToString)
            Call xmlWriter.WriteElementString("Fensterhöhe", formmain.DesktopBounds.Height.ToString)
            ' The bounds above come from formmain at save time and return into FensterX, FensterY,
            ' FensterBreite and FensterHöhe on load, while the maximized state is kept as a
            ' separate Boolean.
            Dim fensterMaximize As Boolean = False
            ' Fenster Maximize ?
            If formmain.WindowState = FormWindowState.Maximized Then fensterMaximize = True
            ' The Boolean passes through VB's implicit conversion to String, giving "True" or
            ' "False", which the assignment to fensterMaximize in parameterLaden turns back into a
            ' Boolean.
            Call xmlWriter.WriteElementString("Fenstermaximize", fensterMaximize)

            'Neue Optionen
            Call xmlWriter.WriteElementString("AusrichtenMMRaster", AusrichtenMMRaster.ToString)
            Call xmlWriter.WriteElementString("AusrichtenRasterlinien", AusrichtenRasterlinien.ToString)
            Call xmlWriter.WriteElementString("RasterlinienX", rasterLinieX.ToString)
            Call xmlWriter.WriteElementString("RasterlinienY", rasterLinieY.ToString)
            Call xmlWriter.WriteElementString("Inch", inch.ToString)
            Call xmlWriter.WriteElementString("RahmenAlleAnzeigen", RahmenAlleAnzeigen.ToString)
            Call xmlWriter.WriteElementString("RasterlinienAnzeigen", RasterlinienAnzeigen.ToString)
            Call xmlWriter.WriteElementString("DateiDefault", DateiDefault)
            Call xmlWriter.WriteElementString("Mailadresse", MailAdresse)
            Call xmlWriter.WriteElementString("MailBenutzer", MailBenutzer)
            ' The mail password is kept protected for the current user, as Base64.
            Call xmlWriter.WriteElementString("MailPasswort", Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(If(MailPasswort, "")), Nothing, DataProtectionScope.CurrentUser)))
            ' The MailPasswort element just above holds the current Windows user's protected bytes
            ' as Base64, so under another account Unprotect fails and passwortLesen hands back the
            ' Base64 text itself. A Nothing password is saved as the protection of an empty
            ' string.
            Call xmlWriter.WriteElementString("MailServer", MailServer)
            Call xmlWriter.WriteElementString("MailVon", MailVon)
            Call xmlWriter.WriteElementString("MailOutlook", MailOutlook.ToString)

            Call xmlWriter.WriteElementString("DpiExport", DpiExport.ToString)
            Call xmlWriter.WriteElementString("DpiMail", DpiMail.ToString)

            ' A recent-file slot that is Nothing or empty is written as an empty element, so on
            ' load it comes back as an empty string rather than keeping the in-memory value.
            Call xmlWriter.WriteElementString("DateiLast1", DateiLast1)
            Call xmlWriter.WriteElementString("DateiLast2", DateiLast2)
            Call xmlWriter.WriteElementString("DateiLast3", DateiLast3)
            Call xmlWriter.WriteElementString("DateiLast4", DateiLast4)
            Call xmlWriter.WriteElementString("DateiLast5", DateiLast5)

            ' sf.MeinungSendenNichtAnzeigen is saved under the shorter name MeinungSenden, the
            ' name parameterLaden looks for.
            Call xmlWriter.WriteElementString("MeinungSenden", sf.MeinungSendenNichtAnzeigen)

            ' These print values are taken from prg, but parameterLaden restores them into this
            ' class's own schnittmarken, knickmarken, DruckKalibrierungX, DruckKalibrierungY and
            ' DruckerName.
            Call xmlWriter.WriteElementString("Schnittmarken", prg.schnittmarken)
            Call xmlWriter.WriteElementString("Knickmarken", prg.knickmarken)
            Call xmlWriter.WriteElementString("DruckKalibrierungX", prg.DruckKalibrierungX)
            Call xmlWriter.WriteElementString("DruckKalibrierungY", prg.DruckKalibrierungY)

            Call xmlWriter.WriteElementString("Druckername", prg.DruckerName)


            Call xmlWriter.WriteElementString("KarteAnzahlX", karteAnzahlX)
            Call xmlWriter.WriteElementString("KarteAnzahlY", karteAnzahlY)
            Call xmlWriter.WriteElementString("KarteAbstandX", KarteAbstandX)
            Call xmlWriter.WriteElementString("KarteAbstandY", KarteAbstandY)
            Call xmlWriter.WriteElementString("KarteRandLinks", KarteRandLinks)
            Call xmlWriter.WriteElementString("KarteRandOben", KarteRandOben)
            Call xmlWriter.WriteElementString("KarteBreite", KarteBreite)
            Call xmlWriter.WriteElementString("KarteHöhe", KarteHöhe)

            ' Every element in this block, including feiertageAn and the own entries with their
            ' Text and Date, starts with feiertag. That prefix routes them into the reflection
            ' loop of parameterLaden instead of single wert calls.
            Call xmlWriter.WriteElementString("feiertagAdvent1", ClassKalender.feiertagAdvent1)
            Call xmlWriter.WriteElementString("feiertagAdvent2", ClassKalender.feiertagAdvent2)
            Call xmlWriter.WriteElementString("feiertagAdvent3", ClassKalender.feiertagAdvent3)
            Call xmlWriter.WriteElementString("feiertagAdvent4", ClassKalender.feiertagAdvent4)
            Call xmlWriter.WriteElementString("feiertagAllerheiligen", ClassKalender.feiertagAllerheiligen)
            Call xmlWriter.WriteElementString("feiertagAschermittwoch", ClassKalender.feiertagAschermittwoch)
            Call xmlWriter.WriteElementString("feiertagBußUndBettag", ClassKalender.feiertagBußUndBettag)
            Call xmlWriter.WriteElementString("feiertagChristiHimmelfahrt", ClassKalender.feiertagChristiHimmelfahrt)
            Call xmlWriter.WriteElementString("feiertageAn", ClassKalender.feiertageAn)
            Call xmlWriter.WriteElementString("feiertagFronleichnam", ClassKalender.feiertagFronleichnam)
            Call xmlWriter.WriteElementString("feiertagHeiligabend", ClassKalender.feiertagHeiligabend)
            Call xmlWriter.WriteElementString("feiertagHeiligeDreiKönige", ClassKalender.feiertagHeiligeDreiKönige)
            Call xmlWriter.WriteElementString("feiertagKarfreitag", ClassKalender.feiertagKarfreitag)
            Call xmlWriter.WriteElementString("feiertagMariaHimmelfahrt", ClassKalender.feiertagMariaHimmelfahrt)
            Call xmlWriter.WriteElementString("feiertagMuttertag", ClassKalender.feiertagMuttertag)
            Call xmlWriter.WriteElementString("feiertagNeujahr", ClassKalender.feiertagNeujahr)
            Call xmlWriter.WriteElementString("feiertagOstermontag", ClassKalender.feiertagOstermontag)
            Call xmlWriter.WriteElementString("feiertagOstersonntag", ClassKalender.feiertagOstersonntag)
            Call xmlWriter.WriteElementString("feiertagPfingstmontag", ClassKalender.feiertagPfingstmontag)
            Call xmlWriter.WriteElementString("feiertagPfingstsonntag", ClassKalender.feiertagPfingstsonntag)
            Call xmlWriter.WriteElementString("feiertagReformationstag", ClassKalender.feiertagReformationstag)
            Call xmlWriter.WriteElementString("feiertagRosenmontag", ClassKalender.feiertagRosenmontag)
            Call xmlWriter.WriteElementString("feiertagSilvester", ClassKalender.feiertagSilvester)
            Call xmlWriter.WriteElementString("feiertagMaifeiertag", ClassKalender.feiertagMaifeiertag)
            Call xmlWriter.WriteElementString("feiertagTagDerDeutschenEinheit", ClassKalender.feiertagTagDerDeutschenEinheit)
            Call xmlWriter.WriteElementString("feiertagValentinstag", ClassKalender.feiertagValentinstag)
            Call xmlWriter.WriteElementString("feiertagWeihnachtsfeiertag1", ClassKalender.feiertagWeihnachtsfeiertag1)
            Call xmlWriter.WriteElementString("feiertagWeihnachtsfeiertag2", ClassKalender.feiertagWeihnachtsfeiertag2)
            Call xmlWriter.WriteElementString("feiertagWeißerSonntag", ClassKalender.feiertagWeißerSonntag)
            Call xmlWriter.WriteElementString("feiertagOwn1", ClassKalender.feiertagOwn1)
            Call xmlWriter.WriteElementString("feiertagOwn2", ClassKalender.feiertagOwn2)
            Call xmlWriter.WriteElementString("feiertagOwn3", ClassKalender.feiertagOwn3)
            Call xmlWriter.WriteElementString("feiertagOwn4", ClassKalender.feiertagOwn4)
            Call xmlWriter.WriteElementString("feiertagOwn5", ClassKalender.feiertagOwn5)
            Call xmlWriter.WriteElementString("feiertagOwn6", ClassKalender.feiertagOwn6)
            Call xmlWriter.WriteElementString("feiertagOwn7", ClassKalender.feiertagOwn7)
            Call xmlWriter.WriteElementString("feiertagOwn8", ClassKalender.feiertagOwn8)
            Call xmlWriter.WriteElementString("feiertagOwn9", ClassKalender.feiertagOwn9)
            Call xmlWriter.WriteElementString("feiertagOwn10", ClassKalender.feiertagOwn10)

            Call xmlWriter.WriteElementString("feiertagOwn1Text", ClassKalender.feiertagOwn1Text)
            Call xmlWriter.WriteElementString("feiertagOwn2Text", ClassKalender.feiertagOwn2Text)
            Call xmlWriter.WriteElementString("feiertagOwn3Text", ClassKalender.feiertagOwn3Text)
            Call xmlWriter.WriteElementString("feiertagOwn4Text", ClassKalender.feiertagOwn4Text)
            Call xmlWriter.WriteElementString("feiertagOwn5Text", ClassKalender.feiertagOwn5Text)
            Call xmlWriter.WriteElementString("feiertagOwn6Text", ClassKalender.feiertagOwn6Text)
            Call xmlWriter.WriteElementString("feiertagOwn7Text", ClassKalender.feiertagOwn7Text)
            Call xmlWriter.WriteElementString("feiertagOwn8Text", ClassKalender.feiertagOwn8Text)
            Call xmlWriter.WriteElementString("feiertagOwn9Text", ClassKalender.feiertagOwn9Text)
            Call xmlWriter.WriteElementString("feiertagOwn10Text", ClassKalender.feiertagOwn10Text)
            ' Whatever type the own dates have, they are written through VB's conversion to String
            ' in the current culture. On load, CTypeDynamic converts them back to the property's
            ' type.
            Call xmlWriter.WriteElementString("feiertagOwn1Date", ClassKalender.feiertagOwn1Date)
            Call xmlWriter.WriteElementString("feiertagOwn2Date", ClassKalender.feiertagOwn2Date)
            Call xmlWriter.WriteElementString("feiertagOwn3Date", ClassKalender.feiertagOwn3Date)
            Call xmlWriter.WriteElementString("feiertagOwn4Date", ClassKalender.feiertagOwn4Date)
            Call xmlWriter.WriteElementString("feiertagOwn5Date", ClassKalender.feiertagOwn5Date)
            Call xmlWriter.WriteElementString("feiertagOwn6Date", ClassKalender.feiertagOwn6Date)
            Call xmlWriter.WriteElementString("feiertagOwn7Date", ClassKalender.feiertagOwn7Date)
            Call xmlWriter.WriteElementString("feiertagOwn8Date", ClassKalender.feiertagOwn8Date)
            Call xmlWriter.WriteElementString("feiertagOwn9Date", ClassKalender.feiertagOwn9Date)
            Call xmlWriter.WriteElementString("feiertagOwn10Date", ClassKalender.feiertagOwn10Date)
            ' jahr does not start with feiertag, so parameterLaden reads it separately after the
            ' holiday loop.
            Call xmlWriter.WriteElementString("jahr", ClassKalender.jahr)

            Call xmlWriter.WriteElementString("druckseitenweise", druckSeitenweise)

            Call xmlWriter.WriteElementString("tabDrucken", tabDrucken)
            Call xmlWriter.WriteElementString("tabPosition", tabPosition)
            Call xmlWriter.WriteElementString("tabText", tabText)
            ' The colour is stored as its signed ARGB integer; opaque red, for example, is written
            ' as -65536 and rebuilt from that number by Color.FromArgb on load.
            Call xmlWriter.WriteElementString("tabColor", tabColor.ToArgb)
            Call xmlWriter.WriteElementString("sprachkultur", sprachKultur)

            Call xmlWriter.WriteElementString("alleKalender", alleKalender)

            Call xmlWriter.WriteElementString("papierart", papierart)


            ' As with the print values, the invoice fields are read from prg here but restored
            ' into this class's own Re* members, MwSt, rtfText and nettopreise.
            Call xmlWriter.WriteElementString("Rechnungsnummer", prg.ReRechnungsnummer)
            Call xmlWriter.WriteElementString("Bemerkung", prg.ReBemerkung)
            Call xmlWriter.WriteElementString("MwSt", prg.MwSt)
            Call xmlWriter.WriteElementString("Währung", prg.ReWährung)
            Call xmlWriter.WriteElementString("RTFText", prg.rtfText)
            Call xmlWriter.WriteElementString("FileStandard", sf.FileStandard)
            Call xmlWriter.WriteElementString("FileImmerSpeichern", sf.FileImmerSpeichern)

            Call xmlWriter.WriteElementString("Nettopreise", prg.nettopreise)

            Call xmlWriter.WriteElementString("ReFirma", prg.ReFirma)
            Call xmlWriter.WriteElementString("ReName", prg.ReName)
            Call xmlWriter.WriteElementString("RePostfach", prg.RePostfach)
            Call xmlWriter.WriteElementString("ReStaße", prg.ReStraße)
            Call xmlWriter.WriteElementString("ReOrt", prg.ReOrt)
            Call xmlWriter.WriteElementString("ReArtikel1", prg.ReArtikel1)
            Call xmlWriter.WriteElementString("ReArtikel2", prg.ReArtikel2)
            Call xmlWriter.WriteElementString("ReArtikel3", prg.ReArtikel3)
            Call xmlWriter.WriteElementString("ReArtikel4", prg.ReArtikel4)
            Call xmlWriter.WriteElementString("ReArtikel5", prg.ReArtikel5)
            Call xmlWriter.WriteElementString("ReArtikel6", prg.ReArtikel6)
            Call xmlWriter.WriteElementString("ReArtikel7", prg.ReArtikel7)
            Call xmlWriter.WriteElementString("ReArtikel8", prg.ReArtikel8)

            Call xmlWriter.WriteElementString("RePreis1", prg.RePreis1)
            Call xmlWriter.WriteElementString("RePreis2", prg.RePreis2)
            Call xmlWriter.WriteElementString("RePreis3", prg.RePreis3)
            Call xmlWriter.WriteElementString("RePreis4", prg.RePreis4)
            Call xmlWriter.WriteElementString("RePreis5", prg.RePreis5)
            Call xmlWriter.WriteElementString("RePreis6", prg.RePreis6)
            Call xmlWriter.WriteElementString("RePreis7", prg.RePreis7)
            Call xmlWriter.WriteElementString("RePreis8", prg.RePreis8)

            Call xmlWriter.WriteElementString("erststart", erststart)

            ' This closes Parameter, and the next WriteEndElement closes the root, giving the
            ' nesting that the absolute path in parameterLaden expects.
            Call xmlWriter.WriteEndElement()

            xmlWriter.WriteEndElement()

            ' Abschluss des SpeichernXML-Prologs schreiben 
            xmlWriter.WriteEndDocument()

            ' SpeichernXML-Schreibvorgang abschließen
            xmlWriter.Close()


        Catch ex As Exception
            ' An exception while creating the folder or writing ends the save and is only logged
            ' with the SpeichernXML prefix; the caller gets no signal.
            sf.fehlerLog("SpeichernXML - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads back what parameterSpeichern wrote. A missing file or element keeps the value set before
    ''' the call. Numbers and dates were written in the current culture and are read in it too. Any
    ''' error goes to the error log and ends the reading there.
    ''' </summary>
    Public Sub parameterLaden()
        Try
            Dim dateiPfadXml As String = pfadEinstellungen("config.xml")
            If Not File.Exists(dateiPfadXml) Then Exit Sub
            Dim xmlDokument As New System.Xml.XmlDocument
            ' XmlDocument.Load throws on malformed XML such as a truncated file; the catch then
            ' logs it before any setting has changed.
            xmlDokument.Load(dateiPfadXml)
            ' The path is absolute, so a file whose root is not SFKonfigurationsdatei yields
            ' Nothing and the method returns with every setting unchanged.
            Dim p As System.Xml.XmlNode = xmlDokument.SelectSingleNode("/SFKonfigurationsdatei/Parameter")
            If p Is Nothing Then Exit Sub

            ' Each wert call returns either the element text or the current value, and the
            ' assignment converts it. For example, <Fensterbreite>1024</Fensterbreite> yields
            ' "1024", stored as 1024 in a numeric FensterBreite, while a missing element returns
            ' FensterBreite unchanged.
            FensterX = wert(p, "FensterpositionX", FensterX)
            FensterY = wert(p, "FensterpositionY", FensterY)
            FensterBreite = wert(p, "Fensterbreite", FensterBreite)
            FensterHöhe = wert(p, "Fensterhöhe", FensterHöhe)
            fensterMaximize = wert(p, "Fenstermaximize", fensterMaximize)
            AusrichtenMMRaster = wert(p, "AusrichtenMMRaster", AusrichtenMMRaster)
            AusrichtenRasterlinien = wert(p, "AusrichtenRasterlinien", AusrichtenRasterlinien)
            rasterLinieX = wert(p, "RasterlinienX", rasterLinieX)
            rasterLinieY = wert(p, "RasterlinienY", rasterLinieY)
            ' Assigned through the property, so the setter also sets InchWert.
            inch = wert(p, "Inch", inch)
            RahmenAlleAnzeigen = wert(p, "RahmenAlleAnzeigen", RahmenAlleAnzeigen)
            RasterlinienAnzeigen = wert(p, "RasterlinienAnzeigen", RasterlinienAnzeigen)
            DateiDefault = wert(p, "DateiDefault", DateiDefault)
            MailAdresse = wert(p, "Mailadresse", MailAdresse)
            MailBenutzer = wert(p, "MailBenutzer", MailBenutzer)
            ' When the element is missing, wert returns the current MailPasswort, which is already
            ' plain text, and passwortLesen gives it back unchanged because decoding or
            ' unprotecting it fails.
            MailPasswort = passwortLesen(wert(p, "MailPasswort", MailPasswort))
            MailServer = wert(p, "MailServer", MailServer)
            MailVon = wert(p, "MailVon", MailVon)
            MailOutlook = wert(p, "MailOutlook", MailOutlook)
            DpiExport = wert(p, "DpiExport", DpiExport)
            DpiMail = wert(p, "DpiMail", DpiMail)
            DateiLast1 = wert(p, "DateiLast1", DateiLast1)
            DateiLast2 = wert(p, "DateiLast2", DateiLast2)
            DateiLast3 = wert(p, "DateiLast3", DateiLast3)
            DateiLast4 = wert(p, "DateiLast4", DateiLast4)
            DateiLast5 = wert(p, "DateiLast5", DateiLast5)
            sf.MeinungSendenNichtAnzeigen = wert(p, "MeinungSenden", sf.MeinungSendenNichtAnzeigen)
            ' These five values were saved from prg but are assigned to this class's own members.
            schnittmarken = wert(p, "Schnittmarken", schnittmarken)
            knickmarken = wert(p, "Knickmarken", knickmarken)
            DruckKalibrierungX = wert(p, "DruckKalibrierungX", DruckKalibrierungX)
            DruckKalibrierungY = wert(p, "DruckKalibrierungY", DruckKalibrierungY)
            DruckerName = wert(p, "Druckername", DruckerName)
            karteAnzahlX = wert(p, "KarteAnzahlX", karteAnzahlX)
            karteAnzahlY = wert(p, "KarteAnzahlY", karteAnzahlY)
            KarteAbstandX = wert(p, "KarteAbstandX", KarteAbstandX)
            KarteAbstandY = wert(p, "KarteAbstandY", KarteAbstandY)
            KarteRandLinks = wert(p, "KarteRandLinks", KarteRandLinks)
            KarteRandOben = wert(p, "KarteRandOben", KarteRandOben)
            KarteBreite = wert(p, "KarteBreite", KarteBreite)
            KarteHöhe = wert(p, "KarteHöhe", KarteHöhe)
            ' The holiday elements, feiertageAn and the own holidays with their texts and dates
            ' are named exactly like the Shared ClassKalender properties they were written from.
            For Each element As System.Xml.XmlNode In p.ChildNodes
                ' The prefix matches every holiday element and also feiertageAn. The loop runs in
                ' document order, so a duplicated element name ends with the last value.
                If element.Name.StartsWith("feiertag") Then
                    ' GetProperty looks for a public property with the element's exact,
                    ' case-sensitive name. For an unknown name it returns Nothing and SetValue
                    ' then throws, which ends loading here and leaves jahr and every later setting
                    ' unread.
                    Dim eigenschaft As Reflection.PropertyInfo = GetType(ClassKalender).GetProperty(element.Name)
                    ' The target object is Nothing because the properties are Shared. CTypeDynamic
                    ' converts the text at run time to the property's type, so "True" becomes a
                    ' Boolean and "3" an Integer.
                    eigenschaft.SetValue(Nothing, CTypeDynamic(element.InnerText, eigenschaft.PropertyType), Nothing)
                End If
            Next
            ClassKalender.jahr = wert(p, "jahr", ClassKalender.jahr)
            druckSeitenweise = wert(p, "druckseitenweise", druckSeitenweise)
            tabDrucken = wert(p, "tabDrucken", tabDrucken)
            tabPosition = wert(p, "tabPosition", tabPosition)
            tabText = wert(p, "tabText", tabText)
            ' CInt turns the stored text back into the ARGB integer, for example "-65536" into
            ' -65536, which FromArgb makes opaque red again.
            tabColor = Color.FromArgb(CInt(wert(p, "tabColor", tabColor.ToArgb)))
            sprachKultur = wert(p, "sprachkultur", sprachKultur)
            alleKalender = wert(p, "alleKalender", alleKalender)
            papierart = wert(p, "papierart", papierart)
            ReRechnungsnummer = wert(p, "Rechnungsnummer", ReRechnungsnummer)
            ReBemerkung = wert(p, "Bemerkung", ReBemerkung)
            MwSt = wert(p, "MwSt", MwSt)
            ReWährung = wert(p, "Währung", ReWährung)
            rtfText = wert(p, "RTFText", rtfText)
            sf.FileStandard = wert(p, "FileStandard", sf.FileStandard)
            sf.FileImmerSpeichern = wert(p, "FileImmerSpeichern", sf.FileImmerSpeichern)
            nettopreise = wert(p, "Nettopreise", nettopreise)
            ReFirma = wert(p, "ReFirma", ReFirma)
            ReName = wert(p, "ReName", ReName)
            RePostfach = wert(p, "RePostfach", RePostfach)
            ' The street is stored under the misspelt tag that parameterSpeichern writes.
            ReStraße = wert(p, "ReStaße", ReStraße)
            ReOrt = wert(p, "ReOrt", ReOrt)
            ReArtikel1 = wert(p, "ReArtikel1", ReArtikel1)
            ReArtikel2 = wert(p, "ReArtikel2", ReArtikel2)
            ReArtikel3 = wert(p, "ReArtikel3", ReArtikel3)
            ReArtikel4 = wert(p, "ReArtikel4", ReArtikel4)
            ReArtikel5 = wert(p, "ReArtikel5", ReArtikel5)
            ReArtikel6 = wert(p, "ReArtikel6", ReArtikel6)
            ReArtikel7 = wert(p, "ReArtikel7", ReArtikel7)
            ReArtikel8 = wert(p, "ReArtikel8", ReArtikel8)
            RePreis1 = wert(p, "RePreis1", RePreis1)
            RePreis2 = wert(p, "RePreis2", RePreis2)
            RePreis3 = wert(p, "RePreis3", RePreis3)
            RePreis4 = wert(p, "RePreis4", RePreis4)
            RePreis5 = wert(p, "RePreis5", RePreis5)
            RePreis6 = wert(p, "RePreis6", RePreis6)
            RePreis7 = wert(p, "RePreis7", RePreis7)
            RePreis8 = wert(p, "RePreis8", RePreis8)
            erststart = wert(p, "erststart", erststart)

        Catch ex As Exception
            sf.fehlerLog("LadenXML - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' MyDocuments\Beispielsoft\&lt;Programmname&gt;\datei, the folder of the settings files.
    ''' </summary>
    Private Function pfadEinstellungen(ByVal datei As String) As String
        ' Programmname comes from the application settings, so each program name gets its own
        ' folder. The function only builds the path; it neither checks nor creates the folder.
        Return My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Beispielsoft\" & My.MySettings.Default.Programmname & "\" & datei
    End Function

    ''' <summary>
    ''' The mail password that parameterSpeichern protected. A text that does not unprotect, as
    ''' older files hold it, is the password itself.
    ''' </summary>
    Private Function passwortLesen(ByVal text As String) As String
        Try
            ' Reverses the save step by step: Base64 to bytes, Unprotect with no extra entropy for
            ' the current user, then UTF-8 back to text.
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(text), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception
            ' Any failure, such as text that is not Base64, data protected for another user, or
            ' Nothing, returns the input unchanged, which keeps a plain-text password from an
            ' older file as it is.
            Return text
        End Try
    End Function

    ''' <summary>
    ''' The text of the child element name, or vorgabe when there is no such element. The caller's
    ''' assignment converts the text to the type of the setting.
    ''' </summary>
    Private Function wert(ByVal p As System.Xml.XmlNode, ByVal name As String, ByVal vorgabe As Object) As Object
        ' The XmlNode indexer returns the first child element with this name, so if an element is
        ' duplicated only its first occurrence counts.
        If p(name) Is Nothing Then Return vorgabe
        ' An empty element gives an empty string, not vorgabe. Assigning that to a numeric member
        ' throws, and parameterLaden then stops in its catch.
        Return p(name).InnerText
    End Function

    ''' <summary>
    ''' Looks for newer version information. There is no update server: only a local file or a
    ''' loopback address in My.Settings.UpdatePfad is read. It is plain text: the version on the
    ''' first line, the download link on the second, the news on the lines after. Nothing is sent,
    ''' and every error is ignored, because this runs on each start.
    ''' </summary>
    Public Sub GetUpdate()
        ' Every exception is swallowed, so an unreadable source or a failed download leaves the
        ' version fields as they were.
        Try
            Dim pfad As String = My.Settings.UpdatePfad
            Dim adresse As Uri = Nothing
            Dim text As String
            ' The value is tried as a file path first; File.Exists is False for an empty or
            ' invalid path, so such a value falls through to the URI test.
            If File.Exists(pfad) Then
                text = File.ReadAllText(pfad)
            ElseIf Uri.TryCreate(pfad, UriKind.Absolute, adresse) AndAlso adresse.IsLoopback Then
                ' DownloadString runs synchronously and blocks until the loopback source answers
                ' or the request fails.
                text = New System.Net.WebClient().DownloadString(adresse)
            Else
                ' Anything that is neither an existing file nor an absolute loopback URI ends the
                ' method with nothing changed.
                Exit Sub
            End If
            ' CRLF is folded to LF first, so both line endings split alike. For example, "2.1",
            ' "L", "A", "B" on four lines give version "2.1", link "L" and news "A" and "B" joined
            ' with CRLF.
            Dim zeilen() As String = text.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            ' An empty text still splits into one empty line, so VersionAktuell becomes an empty
            ' string.
            VersionAktuell = zeilen(0).Trim
            ' With a one-line text the link keeps its previous value, and the news becomes empty
            ' because Skip(2) yields nothing.
            If zeilen.Length > 1 Then VersionAktuellLink = zeilen(1).Trim
            VersionNews = String.Join(vbCrLf, zeilen.Skip(2))
            ' frmmain compares this with Programmversion to offer the update.
            My.Settings.UpdateVorhanden = VersionAktuell
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called by Load for the full version. Load itself hides the order items, and nothing else is
    ''' unlocked here.
    ''' </summary>
    Public Sub freischalten()
    End Sub

End Class
