' Writes the current document to a sequential text file through VB file number 1 and reads it
' back. The layout has no field names, only order: a header with program name and version, a block
' from dokument(1), the address table's column names and visibility flags, its rows, a 12×31
' appointment grid, and, for SF-Rechnung, an invoice block padded with "Reserve" placeholders.
' laden has to read every item in the same order that speichern writes it. The handle opened here
' stays open while dokument(1).save/load and termineSpeichern/termineLaden run. After loading, the
' display, the calendar title and the cached month images are reset.
Imports System.IO

Public Class ClassDaten
  ''' <summary>
  ''' Saves everything to filename, replacing its contents. On an error it shows a message and
  ''' closes file 1, but the change flag is cleared either way.
  ''' </summary>
  Public Sub speichern(ByVal filename As String)
    Dim i As Integer
    Dim j As Integer
    Try
      formmain.Cursor = Cursors.WaitCursor

      ' This is set before any writing, so the current file name changes even if the save then
      ' fails.
      sf.FileSelect = filename

      ' The backup happens only when the option is on and the target already exists. backup also
      ' skips when a .bak is already there, so the .bak keeps the oldest overwritten version.
      If file_backup Then
        If File.Exists(filename) Then
          Me.backup(filename, Path.GetDirectoryName(filename))
        End If
      End If

      My.Settings.Verzeichnis = Path.GetDirectoryName(filename)

      ' OpenMode.Output truncates an existing file. WriteLine writes delimited items that Input
      ' reads back one at a time.
      FileOpen(1, filename, OpenMode.Output)
      ' laden rejects the file unless this first line equals the running program's name, and it
      ' passes the second line through Val.
      WriteLine(1, sf.ProgrammName)
      WriteLine(1, sf.ProgrammVersion)

      ' laden calls dokument(1).load() at this same position, so nothing may be inserted between
      ' the header and this call.
      dokument(1).save()

      ' Datenbank
      WriteLine(1, "DatenbankTitel")
      ' The column count is followed by a name and a visibility flag for each column. laden
      ' renames the table's existing columns in place instead of creating new ones.
      WriteLine(1, prg.dataset.Tables(0).Columns.Count)
      For i = 0 To prg.dataset.Tables(0).Columns.Count - 1
        WriteLine(1, prg.dataset.Tables(0).Columns(i).ColumnName)
        WriteLine(1, prg.dataColumnVisible(i))
      Next i

      WriteLine(1, "Adressendatenbank") ' Datenbanktyp

      ' The column count is written again, then the row count, then the cells row by row. With 3
      ' columns and 2 rows, 6 cell items follow the two counts.
      WriteLine(1, prg.dataset.Tables(0).Columns.Count)
      WriteLine(1, prg.dataset.Tables(0).Rows.Count)
      For j = 0 To prg.dataset.Tables(0).Rows.Count - 1
        For i = 0 To prg.dataset.Tables(0).Columns.Count - 1
          ' Cells go through sf.stringSave here, and laden applies sf.stringSave again when it
          ' reads them.
          WriteLine(1, sf.stringSave(prg.dataset.Tables(0).Rows(j)(i)))
        Next i
      Next j


      ' Kalender
      termineSpeichern()

      ' This block is written only for SF-Rechnung. laden reads it only if the stored version is
      ' also above 1.03.
      If sf.ProgrammName = "SF-Rechnung" Then
        ' Rechnung
        WriteLine(1, sf.stringSave(prg.ReArtikel1))
        WriteLine(1, sf.stringSave(prg.ReArtikel2))
        WriteLine(1, sf.stringSave(prg.ReArtikel3))
        WriteLine(1, sf.stringSave(prg.ReArtikel4))
        WriteLine(1, sf.stringSave(prg.ReArtikel5))
        WriteLine(1, sf.stringSave(prg.ReArtikel6))
        WriteLine(1, sf.stringSave(prg.ReArtikel7))
        WriteLine(1, sf.stringSave(prg.ReArtikel8))

        ' laden skips these sixteen lines by count. A new field must take the place of a
        ' placeholder in both methods, or every later item shifts.
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, sf.stringSave(prg.ReBemerkung))
        ' The invoice number is written here and again further down. laden reads both copies into
        ' the same field, so the later one wins.
        WriteLine(1, prg.ReRechnungsnummer)
        WriteLine(1, sf.stringSave(prg.ReFirma))
        WriteLine(1, sf.stringSave(prg.ReName))
        WriteLine(1, sf.stringSave(prg.ReOrt))
        WriteLine(1, sf.stringSave(prg.RePostfach))

        ' Prices are written unchanged, without the sf.stringSave that the text fields get.
        WriteLine(1, prg.RePreis1)
        WriteLine(1, prg.RePreis2)
        WriteLine(1, prg.RePreis3)
        WriteLine(1, prg.RePreis4)
        WriteLine(1, prg.RePreis5)
        WriteLine(1, prg.RePreis6)
        WriteLine(1, prg.RePreis7)
        WriteLine(1, prg.RePreis8)
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, prg.ReRechnungsnummer)
        WriteLine(1, sf.stringSave(prg.ReStraße))
        WriteLine(1, prg.ReWährung)
        WriteLine(1, prg.MwSt)
        WriteLine(1, prg.nettopreise)
        ' The date comes from the date picker, and laden writes it straight back into the picker's
        ' Value.
        WriteLine(1, formmain.DateTimePickerReDatum.Value)
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        WriteLine(1, "Reserve")
        ' FrmRechnung: the delivery date, then item, quantity, price and VAT rate of its 20 lines.
        WriteLine(1, prg.ReLieferdatum)
        For i = 1 To 20
          ' Each invoice line holds four items. laden reads them as 20 × 4 separate Input calls in
          ' this same order.
          WriteLine(1, sf.stringSave(prg.ReZeile(i, 0)), sf.stringSave(prg.ReZeile(i, 1)), sf.stringSave(prg.ReZeile(i, 2)), sf.stringSave(prg.ReZeile(i, 3)))
        Next i
      End If

      ' The file is closed before the recent-files list and the menu are updated.
      FileClose(1)
      formmain.StatusBarPanel1.Text = "Dokument: " & filename

      ' The list changes only when the saved name differs from the newest entry. With A,B,C,D,E,
      ' saving F gives F,A,B,C,D and the oldest entry drops out.
      If prg.DateiLast1 <> filename Then
        prg.DateiLast5 = prg.DateiLast4 : prg.DateiLast4 = prg.DateiLast3 : prg.DateiLast3 = prg.DateiLast2 : prg.DateiLast2 = prg.DateiLast1 : prg.DateiLast1 = filename

        formmain.ToolStripMenuItemFile.Visible = True

        Dim f As System.IO.FileInfo

        ' A menu entry is shown only for a non-empty path to a file that still exists. This block
        ' never hides an entry.
        If prg.DateiLast1 <> "" Then
          f = New System.IO.FileInfo(prg.DateiLast1)
          If f.Exists Then
            formmain.ToolStripMenuItemDatei1.Visible = True
            formmain.ToolStripMenuItemDatei1.Text = f.Name
          End If
        End If
        If prg.DateiLast2 <> "" Then
          f = New System.IO.FileInfo(prg.DateiLast2)
          If f.Exists Then
            formmain.ToolStripMenuItemDatei2.Visible = True
            formmain.ToolStripMenuItemDatei2.Text = f.Name
          End If
        End If
        If prg.DateiLast3 <> "" Then
          f = New System.IO.FileInfo(prg.DateiLast3)
          If f.Exists Then
            formmain.ToolStripMenuItemDatei3.Visible = True
            formmain.ToolStripMenuItemDatei3.Text = f.Name
          End If
        End If
        If prg.DateiLast4 <> "" Then
          f = New System.IO.FileInfo(prg.DateiLast4)
          If f.Exists Then
            formmain.ToolStripMenuItemDatei4.Visible = True
            formmain.ToolStripMenuItemDatei4.Text = f.Name
          End If
        End If
        If prg.DateiLast5 <> "" Then
          f = New System.IO.FileInfo(prg.DateiLast5)
          If f.Exists Then
            formmain.ToolStripMenuItemDatei5.Visible = True
            formmain.ToolStripMenuItemDatei5.Text = f.Name
          End If
        End If
      End If
      ' This is reached only on success. The catch path leaves the flag as it was.
      prg.speichernFragen = False
    Catch ex As Exception
      ' Closing file 1 here frees the handle for the next FileOpen(1, …).
      sf.MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Fehler beim Speichern der Datei!") & vbNewLine & ex.Message, ClassSFTool.MyMessageBox.Ok)
      FileClose(1)
    End Try

    formmain.Cursor = Cursors.Default
    ' This runs after the Try block, so it also runs when the save failed.
    prg.änderungVorhanden = False

  End Sub

  ''' <summary>
  ''' Loads filename into the document, the table, the appointments and, for SF-Rechnung, the
  ''' invoice fields. It then redraws the page, even when the load failed.
  ''' </summary>
  Public Sub laden(ByVal filename As String)
    Dim i As Integer, j As Integer
    Dim newfile As Boolean
    ' This holds Val of the stored version line and later decides whether the invoice block
    ' exists.
    Dim Version1_0_6 As Single
    Dim Datenbank As Integer
    Dim rowCount As Integer

    ' Stays True for the whole load and is set back to False at its end, or where it stops early.
    prg.optionenSetzen = True

    Dim testDatei As Boolean = False
    Dim DatenbankTyp As String = "Reserve"
    Dim matrixVersion As Double = 0
    Dim alleKalender As Boolean = False
    Dim Version As String = ""

    Try
      formmain.Cursor = Cursors.WaitCursor

      'Prüfe ob Datei existiert
      Dim d As New System.IO.FileInfo(filename)
      ' A missing file only shows a message and leaves the current document untouched.
      If d.Exists = True Then

        FileOpen(1, filename, OpenMode.Input)

        ' Version is reused as a scratch string for many different items further down.
        Input(1, Version)


        ' On a mismatch the method exits early. It therefore resets the cursor and optionenSetzen
        ' itself, since the reset at the end is skipped.
        If Version <> sf.ProgrammName Then
          sf.MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Die Datei ist nicht kompatibel zu dem Programm!"), ClassSFTool.MyMessageBox.Ok)
          FileClose(1)
          formmain.Cursor = Cursors.Default : prg.optionenSetzen = False
          Exit Sub
        End If

        Input(1, Version)

        Version1_0_6 = Val(Version)

        ' A stored version such as "1.05" gives 1.05, which is below 10, so ResetTextabstand
        ' becomes True.
        If Val(Version) < 10 Then
          prg.ResetTextabstand = True
        Else : prg.ResetTextabstand = False
        End If

        'Altes Dokument löschen
        dokument(0).clear()
        ' ReDim without Preserve drops the old array and leaves two slots. Both slots get new
        ' instances before load runs.
        ReDim dokument(1)
        ClassDokument.count = 1

        'Dokument erstellen
        dokument(0) = New ClassDokument
        dokument(1) = New ClassDokument

        ' This matches the position of dokument(1).save() in speichern. Only rows are cleared from
        ' the table; its columns stay.
        dokument(1).load()
        prg.dataset.Tables(0).Clear()

        ' This discards the "DatenbankTitel" label.
        Input(1, Version)
        Input(1, Datenbank)

        ' The existing columns are renamed by index. If the file lists more columns than the table
        ' has, Columns.Item throws and the Catch path runs.
        For i = 0 To Datenbank - 1
          Input(1, Version)
          prg.dataset.Tables(0).Columns.Item(i).ColumnName = Version
          Input(1, prg.dataColumnVisible(i))
        Next i


        Dim row_dataset As DataRow

        ' This discards the type label. The column count is read a second time, overwriting
        ' Datenbank, and is followed by the row count.
        Input(1, Version)
        Input(1, Datenbank)
        Input(1, rowCount)

        For j = 0 To rowCount - 1
          ' Each row is built from the table's schema and added only once all its cells are
          ' filled.
          row_dataset = prg.dataset.Tables(0).NewRow
          For i = 0 To Datenbank - 1
            Input(1, Version)
            row_dataset(i) = sf.stringSave(Version)
          Next i
          'fügt die neue zeile in die tabelle ein
          prg.dataset.Tables(0).Rows.Add(row_dataset)
        Next j

        ' Appointments are read only when data remains. Otherwise the calendar arrays keep their
        ' previous contents.
        If Not EOF(1) Then

          termineLaden()
        End If

        ' Files with a version of 1.03 or lower have no invoice block.
        If sf.ProgrammName = "SF-Rechnung" And Version1_0_6 > 1.03 Then
          Input(1, prg.ReArtikel1)
          prg.ReArtikel1 = sf.stringSave(prg.ReArtikel1)
          Input(1, prg.ReArtikel2)
          prg.ReArtikel2 = sf.stringSave(prg.ReArtikel2)
          Input(1, prg.ReArtikel3)
          prg.ReArtikel3 = sf.stringSave(prg.ReArtikel3)
          Input(1, prg.ReArtikel4)
          prg.ReArtikel4 = sf.stringSave(prg.ReArtikel4)
          Input(1, prg.ReArtikel5)
          prg.ReArtikel5 = sf.stringSave(prg.ReArtikel5)
          Input(1, prg.ReArtikel6)
          prg.ReArtikel6 = sf.stringSave(prg.ReArtikel6)
          Input(1, prg.ReArtikel7)
          prg.ReArtikel7 = sf.stringSave(prg.ReArtikel7)
          Input(1, prg.ReArtikel8)
          prg.ReArtikel8 = sf.stringSave(prg.ReArtikel8)

          ' These sixteen reads skip the placeholders that speichern wrote.
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")

          Input(1, prg.ReBemerkung)
          prg.ReBemerkung = sf.stringSave(prg.ReBemerkung)
          ' The first copy of the invoice number; the second copy read below overwrites it.
          Input(1, prg.ReRechnungsnummer)
          Input(1, prg.ReFirma)
          prg.ReFirma = sf.stringSave(prg.ReFirma)
          Input(1, prg.ReName)
          prg.ReName = sf.stringSave(prg.ReName)
          Input(1, prg.ReOrt)
          prg.ReOrt = sf.stringSave(prg.ReOrt)
          Input(1, prg.RePostfach)
          prg.RePostfach = sf.stringSave(prg.RePostfach)
          Input(1, prg.RePreis1)
          Input(1, prg.RePreis2)
          Input(1, prg.RePreis3)
          Input(1, prg.RePreis4)
          Input(1, prg.RePreis5)
          Input(1, prg.RePreis6)
          Input(1, prg.RePreis7)
          Input(1, prg.RePreis8)

          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")

          Input(1, prg.ReRechnungsnummer)
          Input(1, prg.ReStraße)
          prg.ReStraße = sf.stringSave(prg.ReStraße)
          Input(1, prg.ReWährung)
          Input(1, prg.MwSt)
          Input(1, prg.nettopreise)

          ' The invoice date is read directly into the date picker.
          Input(1, formmain.DateTimePickerReDatum.Value)


          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")
          Input(1, "Reserve")

          Input(1, prg.ReLieferdatum)
          ' This reads the 20 invoice lines, four items each, in the order speichern wrote them.
          For i = 1 To 20
            For j = 0 To 3
              Input(1, prg.ReZeile(i, j))
            Next j
          Next i

          ' The loaded values are copied into the form controls, so the screen shows the file's
          ' invoice.
          formmain.TextBoxReNr.Text = prg.ReRechnungsnummer
          formmain.TextBoxReFirma.Text = prg.ReFirma
          formmain.TextBoxReName.Text = prg.ReName
          formmain.TextBoxReExtra.Text = prg.RePostfach
          formmain.TextBoxReStraße.Text = prg.ReStraße
          formmain.TextBoxReOrt.Text = prg.ReOrt
          formmain.TextBoxReArtikel1.Text = prg.ReArtikel1
          formmain.TextBoxReArtikel2.Text = prg.ReArtikel2
          formmain.TextBoxReArtikel3.Text = prg.ReArtikel3
          formmain.TextBoxReArtikel4.Text = prg.ReArtikel4
          formmain.TextBoxReArtikel5.Text = prg.ReArtikel5
          formmain.TextBoxReArtikel6.Text = prg.ReArtikel6
          formmain.TextBoxReArtikel7.Text = prg.ReArtikel7
          formmain.TextBoxReArtikel8.Text = prg.ReArtikel8
          formmain.TextBoxRePreis1.Text = prg.RePreis1
          formmain.TextBoxRePreis2.Text = prg.RePreis2
          formmain.TextBoxRePreis3.Text = prg.RePreis3
          formmain.TextBoxRePreis4.Text = prg.RePreis4
          formmain.TextBoxRePries5.Text = prg.RePreis5
          formmain.TextBoxRePreis6.Text = prg.RePreis6
          formmain.TextBoxRePreis7.Text = prg.RePreis7
          formmain.TextBoxRePreis8.Text = prg.RePreis8
          formmain.TextBoxReBemerkung.Text = prg.ReBemerkung
          formmain.NumericUpDownReMwst.Value = prg.MwSt
          formmain.TextBoxReWährung.Text = prg.ReWährung
          formmain.CheckBoxNettopreise.Checked = prg.nettopreise

        End If

        FileClose(1)

        ' Binding happens after all rows are in the table.
        prg.SetDatababind()

        sf.FileSelect = filename
        dokument(1).seiteIndex = 1
        formmain.StatusBarPanel1.Text = "Dokument: " & filename

        ' Cached month images 1 to 12 are disposed and cleared, so no image from before the load
        ' stays cached.
        For monat As Short = 1 To 12
          If IsNothing(ClassKalender.imageMonat(monat)) = False Then
            ClassKalender.imageMonat(monat).Dispose() : ClassKalender.imageMonat(monat) = Nothing
          End If
        Next monat
      Else
        sf.MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Fehler beim Laden der Datei!") & vbNewLine & filename, ClassSFTool.MyMessageBox.Ok)
      End If
    Catch ex As Exception
      If newfile Then filename = sf.PfadProgramm & "\neu.dat"
      ' On any failure the method shows the error, closes file 1 and raises the New menu item's
      ' Click, which starts a fresh document.
      sf.MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Fehler beim Laden der Datei!") & vbNewLine & ex.Message, ClassSFTool.MyMessageBox.Ok)
      testDatei = False
      FileClose(1)
      formmain.ToolStripMenuItemNew.PerformClick()
    End Try
    formmain.Cursor = Cursors.Default

    ' This runs after success, failure and a missing file alike. The loop bound ClassRahmen.count
    ' is inclusive.
    If sf.ProgrammName = "SF-Kalender" Then
      prg.alleKalender = True

      formmain.ButtonBilder.Visible = False
      For i = 0 To ClassRahmen.count
        If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
          ' Calendars paint the title from TextBoxTitle, so it takes the loaded one.
          formmain.TextBoxTitle.Text = schrift(schrift(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftTitel)).text
          ' The image button stays hidden unless at least one calendar's image frame is visible.
          If rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenBild)).sichtbar = True Then
            formmain.ButtonBilder.Visible = True
          End If
        End If
      Next i
    End If
    '\__________________________________________________________________________________________________

    'Seite zeichnen und Daten und Toolfenster anpassen___________________________________________________
    formmain.PanelSetiensteuerung.Visible = True

    formmain.Check_Menue()
    dokument(1).seiteIndex = 1
    ' The display takes the document's size before init runs.
    anzeige.Breite = dokument(1).breite
    anzeige.Höhe = dokument(1).höhe
    anzeige.init()

    If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then tab.selectButtonLinks(3)
    '\__________________________________________________________________________________________________


    prg.optionenSetzen = False
  End Sub
  '#################################################################################################################
  '# Backup-File create
  '#
  '#oldfilename = the path to the original file
  '#backupdir = directory where the backup file should be created
  '#################################################################################################################
  Public Sub backup(ByVal oldfilename As String, ByVal backupdir As String)
    ' The backup goes to backupdir and is named from the file name without its extension. For
    ' example, "brief.dat" becomes "brief.bak", so "a.dat" and "a.txt" share "a.bak".
    Dim newfilename As String
    Dim newfullpath As String

    'Create Backup only if not already created before
    newfilename = Path.GetFileNameWithoutExtension(oldfilename) & ".bak"
    newfullpath = Path.Combine(backupdir, newfilename)
    If Not File.Exists(newfullpath) Then
      Try
        ' Copy errors are swallowed, so a failed backup does not stop the save.
        File.Copy(oldfilename, newfullpath, True)
      Catch ex As Exception
      End Try
    End If
  End Sub

  ''' <summary>
  ''' All appointments to file number 1, which the caller has open for output: per day the text,
  ''' the end marker "-1", an empty line and the background colour. The document file and
  ''' Datei › Termine speichern both use it; termineLaden reads it back.
  ''' </summary>
  Sub termineSpeichern()
    ' The grid is a fixed 12 × 31, days such as 30 February included, so exactly 372 records are
    ' always written.
    For monat As Integer = 1 To 12
      For tag As Integer = 1 To 31
        WriteLine(1, sf.stringSave(ClassKalender.termin(monat, tag)))
        WriteLine(1, "-1")
        WriteLine(1, "")
        ' A fully transparent colour (alpha 0) is saved as "", which loads as no colour.
        If (ClassKalender.terminFarbeHintergrund(monat, tag).A) > 0 Then
          WriteLine(1, ClassKalender.terminFarbeHintergrund(monat, tag).ToArgb.ToString)
        Else
          WriteLine(1, "")
        End If
      Next tag
    Next monat
  End Sub

  ''' <summary>
  ''' Reads what termineSpeichern wrote from file number 1, which the caller has open for input.
  ''' </summary>
  Sub termineLaden()
    ' Version is only a scratch string for each item read.
    Dim Version As String = ""
    For monat As Integer = 1 To 12
      For tag As Integer = 1 To 31
        Input(1, Version)
        ClassKalender.termin(monat, tag) = sf.stringSave(Version)
        ' Items are appended on new lines until "-1". For example, "Arzt", "10 Uhr", "-1" gives
        ' "Arzt" and "10 Uhr" on two lines. The loop has no end-of-file check, so an Input error
        ' passes to the caller.
        Input(1, Version)
        Version = sf.stringSave(Version)
        Do Until (Version = "-1")
          ClassKalender.termin(monat, tag) = ClassKalender.termin(monat, tag) & vbNewLine & Version
          Input(1, Version) 'Liest die EndeZeichen
          Version = sf.stringSave(Version)
        Loop
        ' A day whose text is exactly this literal is loaded as empty.
        If ClassKalender.termin(monat, tag) = "#ERROR 448#" Then ClassKalender.termin(monat, tag) = ""

        ' The first read skips the empty line written after "-1"; the second holds the
        ' background colour as an ARGB integer, or "" for no colour.
        Input(1, Version)
        Input(1, Version)

        ' ToArgb gave a signed integer. For example, opaque red is saved as -65536 and comes back
        ' as opaque red; an empty string becomes Transparent.
        ClassKalender.terminFarbeHintergrund(monat, tag) = If(Version <> "", Color.FromArgb(CInt(Version)), Color.Transparent)
      Next tag
    Next monat
  End Sub
End Class
