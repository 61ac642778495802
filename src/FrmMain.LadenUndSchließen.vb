' Handles the main window's startup and shutdown. On Load it applies the saved bounds and theme
' colour, sets up controls for the program variant named in sf.ProgrammName, fills the font lists
' and embeds the settings forms in their tab panels. It then measures screen pixels per
' millimetre, opens a document from the command line or a default path, and runs the licence,
' update and video prompts. On close, FrmMain_Closing runs first and may save, ask or cancel, and
' it records in speichernBehandelt whether it dealt with saving. FrmMain_FormClosing then saves
' the settings and asks about saving only when that flag is False and a file is selected.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both this handler and FrmMain_Closing run when the window closes, FrmMain_Closing first. This
    ''' one asks when a file is selected and FrmMain_Closing neither cancelled nor saved or asked,
    ''' without checking for changes.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved before the prompt and whether or not the close was cancelled, so
        ' every close attempt writes them.
        My.Settings.Save()
        ' A True e.Cancel means the cancel answer in FrmMain_Closing, and skipping here avoids a
        ' second question on a window that stays open. With ClassRahmen.count = 0 the flag is
        ' False, so this prompt still appears for a selected file.
        If Not e.Cancel AndAlso sf.FileSelect <> "" AndAlso Not speichernBehandelt Then
            If MessageBox.Show("Wollen Sie die Daten speichern?", "Speichern", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                ' Writes to the currently selected path with no Save As dialog, so the existing
                ' file is overwritten.
                daten.speichern(sf.FileSelect)
            End If
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono scales the form for its font before Load; the window is 800 × 600 at 0, 0 unless
        ' parameterLaden read the saved bounds.
        StartPosition = FormStartPosition.Manual
        DesktopBounds = New Rectangle(prg.FensterX, prg.FensterY, prg.FensterBreite, prg.FensterHöhe)
        ' Resets these controls to fixed defaults on every start. SelectedIndex = 0 needs each
        ' combo box to hold at least one item, or the assignment throws.
        ToolStrip2.Visible = False
        CheckBoxKalenderMond.Checked = False
        CheckBoxKalenderTermine.Checked = False
        ComboBoxSchriftÄndern.SelectedIndex = 0
        ComboBoxHintergrundändern.SelectedIndex = 0
        'Farbe
        Me.BackColor = design.OptionenColor1
        ' Every panel gets the same OptionenColor1, so the tab pages match the form background.
        PanelClipping.BackColor = design.OptionenColor1
        PanelDataSteuerung.BackColor = design.OptionenColor1
        PanelDatenfelder.BackColor = design.OptionenColor1
        PanelSetiensteuerung.BackColor = design.OptionenColor1
        PanelTabPage1.BackColor = design.OptionenColor1
        PanelTabPage2.BackColor = design.OptionenColor1
        PanelTabPage3.BackColor = design.OptionenColor1
        PanelTabPage4.BackColor = design.OptionenColor1
        PanelTabPage5.BackColor = design.OptionenColor1
        PanelTabPage6.BackColor = design.OptionenColor1
        PanelTabPage7.BackColor = design.OptionenColor1
        PanelTabPage8.BackColor = design.OptionenColor1
        PanelTabPage9.BackColor = design.OptionenColor1
        PanelTabPage10.BackColor = design.OptionenColor1
        PanelTabPage11.BackColor = design.OptionenColor1
        PanelTabPageLinks1.BackColor = design.OptionenColor1
        PanelTabPageLinks2.BackColor = design.OptionenColor1
        PanelTabPageLinks3.BackColor = design.OptionenColor1
        PanelTabPageLinks4.BackColor = design.OptionenColor1
        PanelTabPageLinks5.BackColor = design.OptionenColor1
        PanelTabPageLinks6.BackColor = design.OptionenColor1
        PanelTabPageProgramminfo.BackColor = design.OptionenColor1
        PanelZoom.BackColor = design.OptionenColor1

        ' Holds the first command-line argument and stays empty when there is none.
        Dim datei As String = ""

        Dim BrushG As New System.Drawing.SolidBrush(Color.LightGray)
        datenbankInit()
        ' The graphic-extension menu appears only while fewer patterns are counted than
        ' My.Settings.MusterMax allows. For example, countMuster 12 with MusterMax 20 shows it,
        ' and 20 with 20 hides it.
        If prg.countMuster < My.Settings.MusterMax Then
            ToolStripMenuItemGraphicExtension.Visible = True
        End If
        'Freischalten
        If sf.vollversion = True Then
            prg.freischalten()
        End If


        'Grafiklisten schreiben
        prg.createImages()

        'Grössen aktualisieren
        If sf.ProgrammName = "SF-Etikett" Then
            ' For the label variant, these lines raise the size, count, spacing and margin limits,
            ' so for example 99 × 99 labels can be set. Minimum 1 keeps sizes from reaching zero.
            NumericUpDownKarteBreite.Maximum = 230
            NumericUpDownKarteHöhe.Maximum = 310

            NumericUpDownKarteBreite.Minimum = 1
            NumericUpDownKarteHöhe.Minimum = 1

            NumericUpDownKarteAnzahlX.Maximum = 99
            NumericUpDownKarteAnzahlY.Maximum = 99
            NumericUpDownKarteAbstandX.Maximum = 220
            NumericUpDownKarteAbstandY.Maximum = 300
            NumericUpDownKarteRandLinks.Maximum = 200
            NumericUpDownKarteRandOben.Maximum = 290
        ElseIf sf.ProgrammName = "SF-Kalender" Then

            ' Only the calendar variant shows the calendar, term import/export, new-page and
            ' backside options.
            ToolStripMenuItemInsertKalender.Visible = True
            ToolStripMenuItemChangeAllCalendar.Visible = True
            CheckBoxUseBackside.Visible = True
            ToolStripMenuItemExportTerms.Visible = True
            ToolStripMenuItemImportTerms.Visible = True
            ToolStripMenuItemInsertNewPage.Visible = True
        ElseIf sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf" Or sf.ProgrammName = "SF-Ordnerbeschriftung" Then
            ' The invoice, letterhead and folder-label variants start with their text fields
            ' filled from the values stored in prg. Record and page navigation and the database
            ' menu are hidden for them.
            LinkLabelEditDatagrid.Visible = False

            TextBoxReNr.Text = prg.ReRechnungsnummer
            TextBoxReFirma.Text = prg.ReFirma
            TextBoxReName.Text = prg.ReName
            TextBoxReExtra.Text = prg.RePostfach
            TextBoxReStraße.Text = prg.ReStraße
            TextBoxReOrt.Text = prg.ReOrt
            TextBoxReArtikel1.Text = prg.ReArtikel1
            TextBoxReArtikel2.Text = prg.ReArtikel2
            TextBoxReArtikel3.Text = prg.ReArtikel3
            TextBoxReArtikel4.Text = prg.ReArtikel4
            TextBoxReArtikel5.Text = prg.ReArtikel5
            TextBoxReArtikel6.Text = prg.ReArtikel6
            TextBoxReArtikel7.Text = prg.ReArtikel7
            TextBoxReArtikel8.Text = prg.ReArtikel8
            TextBoxRePreis1.Text = prg.RePreis1
            TextBoxRePreis2.Text = prg.RePreis2
            TextBoxRePreis3.Text = prg.RePreis3
            TextBoxRePreis4.Text = prg.RePreis4
            TextBoxRePries5.Text = prg.RePreis5
            TextBoxRePreis6.Text = prg.RePreis6
            TextBoxRePreis7.Text = prg.RePreis7
            TextBoxRePreis8.Text = prg.RePreis8
            TextBoxReBemerkung.Text = prg.ReBemerkung
            ' NumericUpDown.Value throws ArgumentOutOfRangeException if prg.MwSt lies outside the
            ' control's Minimum and Maximum.
            NumericUpDownReMwst.Value = prg.MwSt
            TextBoxReWährung.Text = prg.ReWährung
            CheckBoxNettopreise.Checked = prg.nettopreise

            'Mit Überschrift
            ButtonNew.Visible = False
            ButtonDelete.Visible = False
            ButtonDataZurück.Visible = False
            ButtonDataVor.Visible = False
            ButtonDataEnde.Visible = False
            ButtonDataPos1.Visible = False
            TextBoxDataPos.Visible = False
            ButtonSeiteNach.Visible = False
            ButtonSeiteVor.Visible = False
            TextBoxSeitenzahl.Visible = False
            ToolStripButtonData.Visible = False
            ToolStripMenuItemDatabase.Visible = False

            ' The letterhead keeps the address fields. It hides the invoice number, date, article
            ' and price fields, VAT, currency and remark, and shows ButtonBrief.
            If sf.ProgrammName = "SF-Briefkopf" Then
                DateTimePickerReDatum.Visible = False
                TextBoxReNr.Visible = False
                TextBoxRePreis1.Visible = False
                TextBoxRePreis2.Visible = False
                TextBoxRePreis3.Visible = False
                TextBoxRePreis4.Visible = False
                TextBoxRePries5.Visible = False
                TextBoxRePreis6.Visible = False
                TextBoxRePreis7.Visible = False
                TextBoxRePreis8.Visible = False
                TextBoxReArtikel1.Visible = False
                TextBoxReArtikel2.Visible = False
                TextBoxReArtikel3.Visible = False
                TextBoxReArtikel4.Visible = False
                TextBoxReArtikel5.Visible = False
                TextBoxReArtikel6.Visible = False
                TextBoxReArtikel7.Visible = False
                TextBoxReArtikel8.Visible = False
                ButtonBrief.Visible = True
                LabelReDatum.Visible = False
                LabelReNummer.Visible = False
                NumericUpDownReMwst.Visible = False
                TextBoxReBemerkung.Visible = False
                TextBoxReWährung.Visible = False
                LabelWährung.Visible = False
                LabelMwst.Visible = False
            End If

        End If

        If sf.deutsch = False Then
            ' The help menu stays visible only when sf.deutsch is True.
            ToolStripMenuItemHelp.Visible = False
        End If

        ' Lets items be dragged and dropped onto the display picture box.
        PictureBoxAnzeige.AllowDrop = True

        'Grösen einstellen
        PictureBoxTabPageLinks1.Height = 24
        PictureBoxTabPageLinks2.Height = 24
        PictureBoxTabPageLinks3.Height = 24
        PictureBoxTabpageLinks4.Height = 24
        PictureBoxTabPageLinks5.Height = 24
        PictureBoxTabPageLinks6.Height = 24
        PictureBoxTabpageLinksTitel.Height = 24

        ' Filling all link panels stacks them in one area. Each BringToFront puts that panel on
        ' top, so the last one raised, PanelTabPageLinks5, ends up frontmost of those raised.
        PanelTabPageLinks1.Dock = DockStyle.Fill
        PanelTabPageLinks2.Dock = DockStyle.Fill
        PanelTabPageLinks3.Dock = DockStyle.Fill
        PanelTabPageLinks3.AutoSize = True
        PanelTabPageLinks4.Dock = DockStyle.Fill
        PanelTabPageLinks5.Dock = DockStyle.Fill
        PanelTabPageLinks6.Dock = DockStyle.Fill

        PanelTabPageLinks1.BringToFront()
        PanelTabPageLinks2.BringToFront()
        PanelTabPageLinks3.BringToFront()
        PanelTabPageLinks4.BringToFront()
        PanelTabPageLinks5.BringToFront()

        PictureBoxTabPage1.Height = 24
        PictureBoxTabPage2.Height = 24
        PictureBoxTabPage3.Height = 24
        PictureBoxTabPage4.Height = 24
        PictureBoxTabPage5.Height = 24
        PictureBoxTabPage6.Height = 24
        PictureBoxTabPage7.Height = 24
        PictureBoxTabPage8.Height = 24
        PictureBoxTabPage9.Height = 24
        PictureBoxTabPage10.Height = 24
        PictureBoxTabPage11.Height = 24
        PictureBoxTabPageTitel.Height = 24

        PanelTabPage1.Dock = DockStyle.Fill
        PanelTabPage2.Dock = DockStyle.Fill
        PanelTabPage3.Dock = DockStyle.Fill
        ' Scroll height is 40 plus 40 for each full group of four paths, using integer division.
        ' For example, countPath 10 gives 10 \ 4 = 2, so 40 + 80 = 120 pixels. The width of 10
        ' keeps horizontal scrolling minimal.
        PanelTabPage3.AutoScrollMinSize = New Size(10, 40 + (40 * (prg.countPath \ 4)))
        PanelTabPage4.Dock = DockStyle.Fill
        PanelTabPage5.Dock = DockStyle.Fill
        PanelTabPage6.Dock = DockStyle.Fill
        PanelTabPage7.Dock = DockStyle.Fill
        PanelTabPage8.Dock = DockStyle.Fill
        PanelTabPage9.Dock = DockStyle.Fill
        PanelTabPage10.Dock = DockStyle.Fill
        PanelTabPage11.Dock = DockStyle.Fill

        ' The same stacking applies here: PanelTabPage9 is raised last, so it is frontmost among
        ' pages 1 to 9.
        PanelTabPage1.BringToFront()
        PanelTabPage2.BringToFront()
        PanelTabPage3.BringToFront()
        PanelTabPage4.BringToFront()
        PanelTabPage5.BringToFront()
        PanelTabPage6.BringToFront()
        PanelTabPage7.BringToFront()
        PanelTabPage8.BringToFront()
        PanelTabPage9.BringToFront()
        PanelTabPageProgramminfo.Dock = DockStyle.Fill
        tab.TabpageRechtsSelect = 1
        PanelTabPageProgramminfo.Visible = True

        'Raster
        ToolStripButtonGrid.Checked = prg.RasterlinienAnzeigen
        ' The grid toolbar button and the show-grid menu item both read RasterlinienAnzeigen, so
        ' they start in agreement.
        ToolStripMenuItemSnapToGrid.Checked = prg.AusrichtenRasterlinien
        ToolStripMenuItemSnapTo1Mm.Checked = prg.AusrichtenMMRaster
        ToolStripMenuItemChangeAllCalendar.Checked = prg.alleKalender
        ToolStripMenuItemShowGrid.Checked = prg.RasterlinienAnzeigen


        'Lade die alten Dateien
        If prg.DateiLast1 <> "" Then
            ' The recent-files menu appears only when the first entry is non-empty, so entries 2
            ' to 5 stay hidden if DateiLast1 is empty. Each entry is shown only if its file still
            ' exists, and its text is the file name without the directory.
            ToolStripMenuItemFile.Visible = True
            If prg.DateiLast1 <> "" Then
                Dim FileInfo1 = New IO.FileInfo(prg.DateiLast1)
                ' FileInfo.Exists is False for missing files and for directory paths, so such
                ' entries stay hidden.
                If FileInfo1.Exists Then
                    ToolStripMenuItemDatei1.Visible = True
                    ToolStripMenuItemDatei1.Text = FileInfo1.Name
                End If
            End If
            If prg.DateiLast2 <> "" Then
                Dim FileInfo2 = New IO.FileInfo(prg.DateiLast2)
                If FileInfo2.Exists Then
                    ToolStripMenuItemDatei2.Visible = True
                    ToolStripMenuItemDatei2.Text = FileInfo2.Name
                End If
            End If
            If prg.DateiLast3 <> "" Then
                Dim FileInfo3 = New IO.FileInfo(prg.DateiLast3)
                If FileInfo3.Exists Then
                    ToolStripMenuItemDatei3.Visible = True
                    ToolStripMenuItemDatei3.Text = FileInfo3.Name
                End If
            End If
            If prg.DateiLast4 <> "" Then
                Dim FileInfo4 = New IO.FileInfo(prg.DateiLast4)
                If FileInfo4.Exists Then
                    ToolStripMenuItemDatei4.Visible = True
                    ToolStripMenuItemDatei4.Text = FileInfo4.Name
                End If
            End If
            If prg.DateiLast5 <> "" Then
                Dim FileInfo5 = New IO.FileInfo(prg.DateiLast5)
                If FileInfo5.Exists Then
                    ToolStripMenuItemDatei5.Visible = True
                    ToolStripMenuItemDatei5.Text = FileInfo5.Name
                End If
            End If
        End If



        Dim i As Integer
        ' Both font lists receive the same family names in the same order, so an index means the
        ' same font in each.
        Dim objInstalledFontCollection As New System.Drawing.Text.InstalledFontCollection()
        Dim objFontFamilies() As System.Drawing.FontFamily = objInstalledFontCollection.Families
        Dim g As System.Drawing.Graphics

        'FontFamily im CommboBox einsetzen
        For i = 0 To objFontFamilies.Length - 1
            formSchrift.ComboBoxSchriftart.Items.Add(objFontFamilies(i).Name)
            ToolStripComboboxFontFamily.Items.Add(objFontFamilies(i).Name)
        Next


        '_________________________________________________________________________________________________________________________________________________________________________________
        'Help-File

        HelpProvider1.HelpNamespace = sf.PfadProgramm + "\hilfe.chm"

        ' The settings forms live borderless inside their tab panels.
        Dim einstellungen() As Form = {formSchrift, formFormen, formRahmen, formColor, formSchatten, formKalender, formKalenderSchrift, formKalenderRahmen}
        ' Forms and panels are paired by index, so both arrays must keep the same length and
        ' order. For example, formKalender at index 5 goes into PanelTabPage8.
        Dim seiten() As Panel = {PanelTabPage2, PanelTabPage3, PanelTabPage4, PanelTabPage5, PanelTabPage6, PanelTabPage8, PanelTabPage9, PanelTabPage10}
        For i = 0 To einstellungen.Length - 1
            ' A form must stop being top-level before it can be added to a Controls collection;
            ' otherwise Add throws.
            einstellungen(i).TopLevel = False
            einstellungen(i).FormBorderStyle = FormBorderStyle.None
            seiten(i).Controls.Add(einstellungen(i))
            ' An embedded form stays invisible until Show is called.
            einstellungen(i).Show()
        Next
        ' Allows 43 pixels per clip path; for example, 5 paths give a height of 215.
        PictureBoxClipping.Height = 43 * prg.countClipPath

        'formRahmen
        formRahmen.PictureBoxBildmuster.Width = formRahmen.PanelBildmuster.Width - 4
        ' The title is set here before the shareware suffix may be appended further down, so this
        ' order must stay.
        Me.Text = sprache.GetString(sf.ProgrammName) & " " & sf.ProgrammVersion

        ' German builds of the card, business-card, label and calendar variants show the video
        ' menu. The calendar variant copies its year and holiday switch from ClassKalender, and a
        ' year outside the NumericUpDown range makes the assignment throw.
        Select Case sf.ProgrammName
            Case "SF-Karte"
                If sf.deutsch() = True Then
                    ToolStripMenuItemShowVideo.Visible = True
                End If
                ToolStripMenuItemChangeAllCalendar.Visible = False
            Case "SF-Visitenkarte"
                If sf.deutsch() = True Then
                    ToolStripMenuItemShowVideo.Visible = True
                End If
                GroupBoxSettings.Visible = True
                ToolStripMenuItemChangeAllCalendar.Visible = False
                GrößeneinstellungToolStripMenuItem.Visible = True
            Case "SF-Etikett"
                If sf.deutsch() = True Then
                    ToolStripMenuItemShowVideo.Visible = True
                End If
                GroupBoxSettings.Visible = True
                ToolStripMenuItemChangeAllCalendar.Visible = False
                GrößeneinstellungToolStripMenuItem.Visible = True
            Case "SF-Kalender"
                If sf.deutsch() = True Then
                    ToolStripMenuItemShowVideo.Visible = True
                End If
                NumericUpDownJahr.Value = ClassKalender.jahr
                CheckBoxHolidays.Checked = ClassKalender.feiertageAn
            Case "SF-Rechnung"
                ToolStripMenuItemSettings.Visible = False
                ToolStripMenuItemChangeAllCalendar.Visible = False
        End Select

        ' This Graphics object is used only to read the screen DPI and is disposed right after.
        g = PictureBoxAnzeige.CreateGraphics()

        If sf.vollversion = True Then
            ToolStripMenuItemOrder.Visible = False
            ToolStripMenuItemKey.Visible = False
            ToolStripButtonBestellen.Visible = False
        Else
            Me.Text = Me.Text + " - Sharewareversion (Sharewarehinweis auf dem Ausdruck)"
        End If

        ' Pixels per millimetre come from dots per inch divided by 25.4 mm per inch. For example,
        ' 96 DPI gives about 3.78 pixels per mm.
        anzeige.x_mm = g.DpiX / 25.4F
        anzeige.y_mm = g.DpiY / 25.4F
        g.Dispose()

        ' On the first start with the video menu visible, the video opens once, and erststart is
        ' cleared first so it will not open again.
        If ToolStripMenuItemShowVideo.Visible = True And prg.erststart = True Then
            prg.erststart = False

            ToolStripMenuItemShowVideo.PerformClick()
        End If
        ' The splash screen closes before any modal dialog below appears.
        FrmSplash.Close()

        '_________________________________________________________________________________________________________________________________________________________________________________
        'Startdialog

        If startfenster = True And sf.vollversion = False Then
            ' startfenster is cleared so the start dialog shows only once. The form is disabled
            ' while FrmStart is open, and any result other than OK opens the order dialog.
            startfenster = False
            Me.Enabled = False
            Dim erg As DialogResult
            erg = FrmStart.ShowDialog()
            If erg <> DialogResult.OK Then
                FormBestellen.ShowDialog()
            End If
            Me.Enabled = True
        End If


        '_________________________________________________________________________________________________________________________________________________________________________________
        'öffnen
        Dim vars() As String = Environment.GetCommandLineArgs
        ' Element 0 of GetCommandLineArgs is the program itself, so vars(1) is the first real
        ' argument.
        If vars.Length > 1 Then
            datei = vars(1)
        End If

        ' The document is chosen in this order: the command-line file, then sf.FileStandard, then
        ' default.<extension> in PfadEigeneDateien. When an argument is given but its file does
        ' not exist, nothing is loaded and the fallbacks are not tried.
        If vars.Length > 1 Then
            'Ist es überhaupt eine richtige Datei
            If New System.IO.FileInfo(datei).Exists = True Then
                'Datei überhauptvorhanden?
                daten.laden(vars(1))
            End If

        ElseIf sf.FileStandard > "" Then
            ' The string comparison > "" is True for any non-empty sf.FileStandard.
            If System.IO.File.Exists(sf.FileStandard) = True Then
                daten.laden(sf.FileStandard)
            End If
        ElseIf System.IO.File.Exists(sf.PfadEigeneDateien + "\default." + sf.ProgrammExtension) = True Then
            daten.laden(sf.PfadEigeneDateien + "\default." + sf.ProgrammExtension)
        End If


        ' Shows the zoom as a percentage; for example, anzeige.Zoom 1.5 gives "Zoom 150%".
        formmain.TextBoxZoom.Text = "Zoom " + CStr(anzeige.Zoom * 100) + "%"

        prg.optionenSetzen = False
        tab.optionenLinks()

        'Programmstart
        If sf.vollversion = True Then
            ' Counts starts of the full version. From the twelfth start on, a Rechnungsnummer
            ' whose Val lies outside 1030000 to 1040000 shows a message and the order dialog. A
            ' non-numeric value reads as 0 and also fails. End then stops the process at once, so
            ' the rest of Load and the closing handlers do not run.
            My.Settings.Programmstart += 1
            If My.Settings.Programmstart > 11 Then
                If Val(setting.Rechnungsnummer) < 1030000 Or Val(setting.Rechnungsnummer) > 1040000 Then
                    MsgBox("Sie haben vermutlich einen illegalen Freischaltecode benutzt. Ihre Daten mit Ihrer IP-Adresse wurden zu Musterfirma gesendet. Wir geben Ihnen 8 Tage Zeit um eine legale Bestellung bei uns aufzugeben, ansonsten leiten wir nach einer Überprüfung der Daten die Informationen der Polizei und unserem Anwalt weiter. Sollten Sie sich für eine legale Bestellung entscheiden, geben Sie bei der Bestellung unter Bemerkung den Code Leg586418468 mit an. Weitere Fragen an info@musterfirma.example.")
                    FormBestellen.ShowDialog()
                    End
                End If
            End If
        End If

        ' Versions are compared as numbers with Val. For example, "2.5" beats "2.4", but "2.10.1"
        ' reads as 2.1 because Val stops at the second dot.
        If Val(My.Settings.UpdateVorhanden) > Val(My.Settings.Programmversion) Then
            ToolStripButtonAktuallisieren.Visible = True
        End If
        ' ProgrammCount grows on every load; the video offer further down depends on it.
        My.Settings.ProgrammCount += 1

        'Update holen
        prg.GetUpdate()

        ' The same comparison runs again after prg.GetUpdate. The update dialog appears only while
        ' UpdateZähler is below 3, that is at counts 0, 1 and 2.
        If Val(My.Settings.UpdateVorhanden) > Val(My.Settings.Programmversion) Then
            If My.Settings.UpdateZähler < 3 Then
                Dim fUpdate As New FormUpdate
                fUpdate.ShowDialog()
                My.Settings.UpdateZähler += 1
            End If
        End If

        ' For a full version flagged NichtGezahlt, prg.GetUpdate runs first. If the flag is still
        ' set afterwards, a message is shown and End stops the process without the closing
        ' handlers.
        If sf.vollversion = True And My.Settings.NichtGezahlt = True Then
            'Update holen
            prg.GetUpdate()

            If My.Settings.NichtGezahlt = True Then
                MessageBox.Show("Sie haben bisher noch nicht Ihre Rechnung bezahlt. Geben Sie uns nach der Überweisung Bescheid, dass wir das Programm entsperren können.")
                End
            End If
        End If

        ' Because ProgrammCount was already incremented this load, <= 2 covers the first two
        ' loads. The test reads ToolStripButtonVideo's visibility, not the menu item's, and the
        ' Try/Catch swallows any exception from the prompt or the video.
        If My.Settings.ProgrammCount <= 2 And ToolStripButtonVideo.Visible = True Then
            Try
                If MessageBox.Show("Wollen Sie sich ein Video über dieses Programm ansehen?", "Lernvideo", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ToolStripMenuItemShowVideo.PerformClick()
                End If
            Catch
            End Try

        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim NextBit As Int16
        NextBit += 1
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Repaints the form and its children immediately after every size change.
        Me.Refresh()
    End Sub
    ''' <summary>True while FrmMain_Closing has saved or asked about saving for this close.</summary>
    Private speichernBehandelt As Boolean
    ''' <summary>
    ''' Saveabfrage wenn Datei noch nicht gespeichert wurde
    ''' </summary>
    Private Sub FrmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' sf.MSG returns the answer as text: "ja" saves and "abbruch" cancels. Any other answer
        ' lets the window close without saving.
        Dim frage As String
        ' Computed before the branches below, the flag is True exactly when one of them runs. For
        ' example, count 3 with speichernFragen True gives True, so FrmMain_FormClosing will not
        ' ask again. A count of 0 gives False.
        speichernBehandelt = ClassRahmen.count > 0 AndAlso (sf.FileImmerSpeichern = True OrElse prg.speichernFragen = True)
        If ClassRahmen.count > 0 Then
            If sf.FileImmerSpeichern = True Then
                ' With FileImmerSpeichern set but no selected file, nothing is saved, and
                ' FrmMain_FormClosing also skips its prompt because no file is selected.
                If sf.FileSelect() <> "" Then
                    daten.speichern(sf.FileSelect)
                End If
            ElseIf prg.speichernFragen = True Then
                frage = sf.MSG(sprache.GetString("Datensicherung"), sprache.GetString("Sollen die Daten gespeichert werden?"), ClassSFTool.MyMessageBox.FrageAbbruch)
                If frage = "ja" Then
                    If sf.FileSelect() <> "" Then
                        daten.speichern(sf.FileSelect)
                    Else
                        ' With no selected path, saving goes through speichernAls instead of
                        ' daten.speichern.
                        speichernAls()
                    End If

                ElseIf frage = "abbruch" Then
                    ' Cancelling keeps the window open. The feedback and advertising dialogs below
                    ' still appear on this attempt.
                    e.Cancel = True
                End If
            End If
        End If
        If My.Settings.DialogMeinung = False Then
            Dim meinung As New FrmMeinung
            ' Shown on each close attempt while DialogMeinung is False.
            meinung.ShowDialog()
        End If
        'Ganz am Schluss auf Werbung überprüfen
        If sf.vollversion = False Then
            ' Meldung anzeigen
            Dim werbung As New FormWerbung
            ' Non-full versions see this dialog on every close attempt, after any saving above.
            werbung.ShowDialog()
        End If
    End Sub


End Class
