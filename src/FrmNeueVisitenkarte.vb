' Lets the user set the size and sheet layout of cards or labels (width, height, count across and
' down, spacing, left and top margin, round shape), shows a preview of the sheet, and on OK either
' builds a new document with preset data frames or applies the layout to the open one. Each number
' field writes prg as it changes: ValueChanged does so while the field has focus, and LostFocus
' does so once the user leaves it. Shown lengths are the prg values divided by prg.InchWert.
' Choosing a stored label preset fills the fields from prg.etiketten, and edits to presets 1 to 5
' are written back and saved on OK. Änderung must be set before the form loads, because Load and
' ButtonOk both branch on it.
Imports System.IO

Public Class FrmNeueVisitenkarte
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Row of the selected preset in prg.etiketten when that preset may be edited (1 to 5), else 0.
    ''' The LostFocus and CheckBoxRound handlers write back into prg.etiketten only while it is
    ''' above 0.
    ''' </summary>
    Dim EigeneEinstellung As Integer

    ''' <summary>
    ''' Set to True when an editable preset has been changed. ButtonOk then calls
    ''' prg.etikettenSpeichern after building a new document.
    ''' </summary>
    Dim Speichern As Boolean
    ''' <summary>
    ''' Set by the caller before the form is shown. True means the layout of the open dokument(1) is
    ''' being changed, and False means a new document is created on OK.
    ''' </summary>
    Public Änderung As Boolean

    ''' <summary>
    ''' Sets the field limits first, then fills the preset list, then loads the values. The order
    ''' matters because assigning a NumericUpDown.Value outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException. A width of 210, for example, would fail under the default
    ''' maximum of 100.
    ''' </summary>
    Private Sub FrmNeueVisitenkarte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GroupBox1 is shown only when a new document is being created, and is hidden while an
        ' existing one is changed.
        If Änderung = True Then
            Me.GroupBox1.Visible = False
        Else
            Me.GroupBox1.Visible = True
        End If
        Me.NumericUpDownWidht.Maximum = 230
        Me.NumericUpDownHeight.Maximum = 310
        Me.NumericUpDownWidht.Minimum = 1
        Me.NumericUpDownHeight.Minimum = 1
        Me.NumericUpDownCountX.Maximum = 99
        Me.NumericUpDownCountY.Maximum = 99
        Me.NumericUpDownSpaceX.Maximum = 220
        Me.NumericUpDownSpaceY.Maximum = 300
        Me.NumericUpDownLeftBound.Maximum = 200
        Me.NumericUpDownTopbound.Maximum = 290
        ' Index 0 is a placeholder. Setting it raises ComboBoxEtiketten_SelectedIndexChanged,
        ' which only clears EigeneEinstellung, because nothing is loaded for index 0. The window
        ' is shown again with its list, so the placeholder is added once.
        If Me.ComboBoxEtiketten.Items.Count = 0 Then Me.ComboBoxEtiketten.Items.Add(sprache.GetString("Vordefinierte Etiketten"))
        ' Selecting the placeholder leaves the fields untouched, because the handler loads values
        ' only for indices above 0.
        Me.ComboBoxEtiketten.SelectedIndex = 0
        Me.GroupBoxEtiketten.Visible = True


        ' The list is filled only while it holds fewer than 10 entries, so reopening the form with
        ' a filled list does not add the names a second time. Every non-empty name in
        ' prg.etikettenName from 1 to 1000 becomes an entry in the same order, and the handler
        ' uses the entry position as the row in prg.etiketten.
        If Me.ComboBoxEtiketten.Items.Count < 10 Then
            Dim i As Integer
            For i = 1 To 1000
                If prg.etikettenName(i) <> "" Then
                    Me.ComboBoxEtiketten.Items.Add(prg.etikettenName(i))
                End If
            Next
        End If

        ' When editing, the values come straight from dokument(1) without dividing by
        ' prg.InchWert.
        If Änderung Then
            Me.NumericUpDownCountX.Value = dokument(1).KarteAnzahlX
            Me.NumericUpDownCountY.Value = dokument(1).KarteAnzahlY
            Me.NumericUpDownSpaceX.Value = dokument(1).KarteAbstandX
            Me.NumericUpDownSpaceY.Value = dokument(1).KarteAbstandY
            Me.NumericUpDownLeftBound.Value = dokument(1).KarteRandlins
            Me.NumericUpDownTopbound.Value = dokument(1).KarteRandoben
            Me.NumericUpDownWidht.Value = dokument(1).breite
            Me.NumericUpDownHeight.Value = dokument(1).höhe

        Else
            ' For a new document the fields show the current prg values divided by prg.InchWert.
            ' Counts are shown as they stand. The ValueChanged handlers ignore these assignments
            ' because the fields do not have focus.
            Me.NumericUpDownCountX.Value = prg.karteAnzahlX
            Me.NumericUpDownCountY.Value = prg.karteAnzahlY
            Me.NumericUpDownSpaceX.Value = prg.KarteAbstandX / prg.InchWert
            Me.NumericUpDownSpaceY.Value = prg.KarteAbstandY / prg.InchWert
            Me.NumericUpDownLeftBound.Value = prg.KarteRandLinks / prg.InchWert
            Me.NumericUpDownTopbound.Value = prg.KarteRandOben / prg.InchWert
            Me.NumericUpDownWidht.Value = prg.KarteBreite / prg.InchWert
            Me.NumericUpDownHeight.Value = prg.KarteHöhe / prg.InchWert
        End If
        ' Raises PictureBoxPreview_Paint, which redraws the sheet with the values now in prg.
        Me.PictureBoxPreview.Refresh()
        ' If the button was not already checked, this raises RadioButtonMM_CheckedChanged. That
        ' handler sets prg.inch to False and reloads the length fields from prg divided by
        ' prg.InchWert.
        RadioButtonMM.Checked = True
    End Sub

    ''' <summary>
    ''' Closes without building or changing a document. Values that the field handlers have already
    ''' written into prg stay there.
    ''' </summary>
    Private Sub ButtonAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbruch.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new document is built in a fixed order. The old document is cleared and a new one is
    ''' added, the data table gets one empty row, all column flags are hidden, and the layout is
    ''' copied from prg. Then the front page and its frames are added, binding and display are set
    ''' up, and any edited presets are saved. In edit mode only the round flag and the sheet layout
    ''' are applied.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim dc As Drawing.Graphics
        If Änderung = False Then

            Dim datarow As DataRow
            Dim Einstellungen As New Drawing.Printing.PrinterSettings
            ' Shows the page panel of the main window and clears sf.FileSelect, so the new
            ' document starts without a file name.
            formmain.PanelSetiensteuerung.Visible = True
            sf.FileSelect = ""
            formmain.StatusBarPanel1.Text = "Dokument: "
            Dim PrintMargin As Integer
            PrintMargin = Einstellungen.DefaultPageSettings.Margins.Left
            PrintMargin = Math.Max(PrintMargin, Einstellungen.DefaultPageSettings.Margins.Right)
            PrintMargin = Math.Max(PrintMargin, Einstellungen.DefaultPageSettings.Margins.Top)
            PrintMargin = Math.Max(PrintMargin, Einstellungen.DefaultPageSettings.Margins.Bottom)
            ' dokument(0).clear and add must run before dokument(1) is filled, and
            ' ClassDokument.index = 1 makes the new document the current one.
            dokument(0).clear()
            dokument(0).add()
            ClassDokument.index = 1
            ' After datenbankInit the table receives one empty row, so the bound frames have a
            ' record to show.
            datenbankInit()
            datarow = prg.dataset.Tables(0).NewRow
            prg.dataset.Tables(0).Rows.Add(datarow)
            Dim i As Integer
            ' Hides every data column first. The frames added below then switch on exactly the
            ' columns they show through prg.dataColumnVisible.
            For i = 0 To prg.dataset.Tables(0).Columns.Count
                prg.dataColumnVisible(i) = False
            Next i

            ' The document margins are zero, and the card layout is copied from prg (the values
            ' the fields stored). anzeige gets the same width and height.
            With dokument(1)
                .randlinks = 0
                .randoben = 0
                .randrechts = 0
                .randunten = 0
                .breite = prg.KarteBreite
                anzeige.Breite = .breite
                .höhe = prg.KarteHöhe
                anzeige.Höhe = .höhe
                .Key = "Visitenkarte"
                .KarteAbstandX = prg.KarteAbstandX
                .KarteAbstandY = prg.KarteAbstandY
                .KarteAnzahlX = prg.karteAnzahlX
                .KarteAnzahlY = prg.karteAnzahlY
                .KarteRandlins = prg.KarteRandLinks
                .KarteRandoben = prg.KarteRandOben
                ' The round shape comes from the check box, which a preset can also set.
                .karteRund = Me.CheckBoxRound.Checked
                ' Every frame below is added to seite(1), this front page.
                .addSeite("Vorderseite")

                ' addRahmen returns a value that rahmen(0).getIndex and schrift(0).getIndex turn
                ' into the positions of the new frame and of its font settings.
                Dim rahmenindex As Integer
                ' The business card set has a large bold name line at the top, a 14 point line,
                ' and six 9 point lines. Each frame is inset 7 on both sides, so an 85 wide page
                ' gives frames 71 wide. The key DataN names the column made visible, and each text
                ' frame binds dataBind N + 1. löschbar = False marks the preset frames as not
                ' deletable.
                If sf.ProgrammName = "SF-Visitenkarte" Then
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data2"
                        .sichtbar = True
                        .x = 7
                        .y = 5
                        .breite = seite(1).breite - 14
                        .höhe = 12
                        prg.dataColumnVisible(2) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = True
                        .Size = 24
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Near
                        .dataBind = 3
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data5"
                        .sichtbar = True
                        .x = 7
                        ' The 9 point lines that follow start 3 apart (26, 29, 32 and so on up to
                        ' 41) and are 4 high each.
                        .y = 20
                        .breite = seite(1).breite - 14
                        .höhe = 7
                        .dataSpalte = 5
                        .löschbar = False
                        prg.dataColumnVisible(5) = True
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = True
                        .Size = 14
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 6
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data7"
                        .sichtbar = True
                        .x = 7
                        .y = 26
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        .dataSpalte = 7
                        prg.dataColumnVisible(7) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 8
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data11"
                        .sichtbar = True
                        .x = 7
                        .y = 29
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        prg.dataColumnVisible(11) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 12
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data13"
                        .sichtbar = True
                        .x = 7
                        .y = 32
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        prg.dataColumnVisible(13) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 14
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data14"
                        .sichtbar = True
                        .x = 7
                        .y = 35
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        prg.dataColumnVisible(14) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 15
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data16"
                        .sichtbar = True
                        .x = 7
                        .y = 38
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        prg.dataColumnVisible(16) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 17
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data17"
                        .sichtbar = True
                        .x = 7
                        .y = 41
                        .breite = seite(1).breite - 14
                        .höhe = 4
                        prg.dataColumnVisible(17) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 9
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Far
                        .dataBind = 18
                    End With
                    ' The optional memo frame fills the lower right third of the page and ends 4
                    ' short of the right and bottom edges. For an 85 × 55 page it starts near
                    ' 52.7, 32.7 and is about 28.3 × 18.3.
                    If CheckBoxMemo.Checked = True Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data31"
                            .sichtbar = True
                            .x = seite(1).breite / 3 * 2 - 4
                            .y = seite(1).höhe / 3 * 2 - 4
                            .breite = seite(1).breite / 3
                            .höhe = seite(1).höhe / 3
                            .dataSpalte = 31
                            prg.dataColumnVisible(31) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 32
                            .text = ""
                        End With

                    End If
                    ' The optional image frame is a Form frame in the upper right third, 4 from
                    ' the top, with its fill taken as a centred picture from data column 30.
                    ' Unlike the text frames, its dataBind equals its column number.
                    If CheckBoxImage.Checked = True Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Form)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data30"
                            .sichtbar = True
                            .x = seite(1).breite / 3 * 2 - 4
                            .y = 4
                            .breite = seite(1).breite / 3
                            .höhe = seite(1).höhe / 3
                            .dataSpalte = 30
                            .proportional = False
                            prg.dataColumnVisible(30) = True
                            .löschbar = False
                        End With
                        With formen(formen(0).getIndex(rahmenindex))
                            .füllungFarbart = ClassForm.MyFüllartTyp.Bild
                            .imageCenter = True
                            .dataBind = 30
                        End With
                    End If
                    ' Only the business card set gets a back page. It is added after all front
                    ' frames were placed on seite(1).
                    .addSeite("Rückseite")
                ElseIf sf.ProgrammName = "SF-Etikett" Then
                    ' The label set makes columns 0 and 1 visible in addition to the columns of
                    ' its frames.
                    prg.dataColumnVisible(0) = True
                    prg.dataColumnVisible(1) = True

                    ' The label set has 8 point lines inset 5 on each side, starting at y = 5 and
                    ' spaced 4 apart. The first four lines are always added.
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data2"
                        .sichtbar = True
                        .x = 5
                        .y = 5
                        .breite = seite(1).breite - 10
                        .höhe = 4
                        .dataSpalte = 2
                        prg.dataColumnVisible(2) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 8
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Near
                        .dataBind = 3
                        .text = ""
                    End With

                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data3"
                        .sichtbar = True
                        .x = 5
                        .y = 9
                        .breite = seite(1).breite - 10
                        .höhe = 4
                        .dataSpalte = 3
                        prg.dataColumnVisible(3) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 8
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Near
                        .dataBind = 4
                        .text = ""
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data4"
                        .sichtbar = True
                        .x = 5
                        .y = 13
                        .breite = seite(1).breite - 10
                        .höhe = 4
                        .dataSpalte = 4
                        prg.dataColumnVisible(4) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 8
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Near
                        .dataBind = 5
                        .text = ""
                    End With
                    rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                    With rahmen(rahmen(0).getIndex(rahmenindex))
                        .key = "Data5"
                        .sichtbar = True
                        .x = 5
                        .y = 17
                        .breite = seite(1).breite - 10
                        .höhe = 4
                        .dataSpalte = 5
                        prg.dataColumnVisible(5) = True
                        .löschbar = False
                    End With
                    With schrift(schrift(0).getIndex(rahmenindex))
                        .Bold = False
                        .Size = 8
                        .fontName = "Times New Roman"
                        .StringformatAlignment = Drawing.StringAlignment.Near
                        .dataBind = 6
                        .text = ""
                    End With
                    ' Further lines are added only if the page is high enough. For a label 25 high
                    ' the lines at 21 and 25 are added (25 is above 17 and above 20), while those
                    ' at 29 and 33 are not, which gives six lines.
                    If seite(1).höhe > 17 Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data6"
                            .sichtbar = True
                            .x = 5
                            .y = 21
                            .breite = seite(1).breite - 10
                            .höhe = 4
                            .dataSpalte = 6
                            prg.dataColumnVisible(6) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 7
                            .text = ""
                        End With
                    End If
                    If seite(1).höhe > 20 Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data7"
                            .sichtbar = True
                            .x = 5
                            .y = 25
                            .breite = seite(1).breite - 10
                            .höhe = 4
                            .dataSpalte = 7
                            prg.dataColumnVisible(7) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 8
                            .text = ""
                        End With
                    End If
                    If seite(1).höhe > 30 Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data8"
                            .sichtbar = True
                            .x = 5
                            .y = 29
                            .breite = seite(1).breite - 10
                            .höhe = 4
                            .dataSpalte = 8
                            prg.dataColumnVisible(8) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 9
                            .text = ""
                        End With
                    End If
                    If seite(1).höhe > 36 Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data9"
                            .sichtbar = True
                            .x = 5
                            .y = 33
                            .breite = seite(1).breite - 10
                            .höhe = 4
                            .dataSpalte = 9
                            prg.dataColumnVisible(9) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 10
                            .text = ""
                        End With
                    End If
                    ' The memo and image frames use the same third-of-page geometry and bindings
                    ' as in the business card set.
                    If CheckBoxMemo.Checked = True Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data31"
                            .sichtbar = True
                            .x = seite(1).breite / 3 * 2 - 4
                            .y = seite(1).höhe / 3 * 2 - 4
                            .breite = seite(1).breite / 3
                            .höhe = seite(1).höhe / 3
                            .dataSpalte = 31
                            prg.dataColumnVisible(31) = True
                            .löschbar = False
                        End With
                        With schrift(schrift(0).getIndex(rahmenindex))
                            .Bold = False
                            .Size = 8
                            .fontName = "Times New Roman"
                            .StringformatAlignment = Drawing.StringAlignment.Near
                            .dataBind = 32
                            .text = ""
                        End With

                    End If
                    If CheckBoxImage.Checked = True Then
                        rahmenindex = seite(1).addRahmen(ClassRahmen.MyRahmentyp.Form)
                        With rahmen(rahmen(0).getIndex(rahmenindex))
                            .key = "Data30"
                            .sichtbar = True
                            .x = seite(1).breite / 3 * 2 - 4
                            .y = 4
                            .breite = seite(1).breite / 3
                            .höhe = seite(1).höhe / 3
                            .dataSpalte = 30
                            .proportional = False
                            prg.dataColumnVisible(30) = True
                            .löschbar = False
                        End With
                        With formen(formen(0).getIndex(rahmenindex))
                            .füllungFarbart = ClassForm.MyFüllartTyp.Bild
                            .imageCenter = True
                            .dataBind = 30
                        End With
                    End If
                End If
                ' The front page is selected as the page to display.
                .seiteIndex = 1
            End With
            ' Called once all frames and column flags are set, so the bindings cover every frame
            ' that was created.
            prg.SetDatababind()
            ' Graphics of this form, used only to read the screen DPI.
            dc = Me.CreateGraphics
            ' Pixels per millimetre for the display. At 96 DPI this is 96 / 25.4 ≈ 3.78.
            anzeige.x_mm = dc.DpiX / 25.4!
            anzeige.y_mm = dc.DpiY / 25.4!
            anzeige.Zoom = 1
            ' With Zoom = 1 the box shows "Zoom 100%".
            formmain.TextBoxZoom.Text = "Zoom " & anzeige.Zoom * 100 & "%"
            ' The display takes the page and size of the selected page. init runs before paint so
            ' the drawing uses these values.
            anzeige.Seiten_id = dokument(1).seiteIndex
            anzeige.Breite = seite(dokument(1).seiteIndex).breite
            anzeige.Höhe = seite(dokument(1).seiteIndex).höhe
            anzeige.init()
            anzeige.paint()
            ' Updates the left toolbar and the menus for the new document, then triggers the main
            ' window's ZFullSide menu item as if it had been clicked.
            tab.optionenLinks()
            tab.selectButtonLinks(3)
            formmain.Check_Menue()
            formmain.ToolStripMenuItemZFullSide.PerformClick()
            ' Speichern is True only after an editable preset (rows 1 to 5) was changed in this
            ' form.
            If Speichern = True Then
                prg.etikettenSpeichern()
            End If
        ElseIf Änderung Then
            ' In edit mode no frames are added. Only the round flag and the sheet layout from prg
            ' are applied, and then the form closes.
            dokument(1).karteRund = Me.CheckBoxRound.Checked
            blattÄndern()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Gives the open document the card size and sheet layout held in prg (mm) and shows them in
    ''' the main window's Karte fields, which apply their values through it as well.
    ''' </summary>
    Public Shared Sub blattÄndern()
            ' Shared, so it works without a form instance and reads only prg, dokument(1) and the
            ' main window. prg must already hold the new values.
            With dokument(1)
                .breite = prg.KarteBreite
                anzeige.Breite = .breite
                .höhe = prg.KarteHöhe
                anzeige.Höhe = .höhe
                .KarteAbstandX = prg.KarteAbstandX
                .KarteAbstandY = prg.KarteAbstandY
                .KarteAnzahlX = prg.karteAnzahlX
                .KarteAnzahlY = prg.karteAnzahlY
                .KarteRandlins = prg.KarteRandLinks
                .KarteRandoben = prg.KarteRandOben

                ' Setting these Values throws if a value lies outside the limits of the main
                ' window's fields.
                formmain.NumericUpDownKarteBreite.Value = prg.KarteBreite
                formmain.NumericUpDownKarteHöhe.Value = prg.KarteHöhe
                formmain.NumericUpDownKarteRandLinks.Value = .KarteRandlins
                formmain.NumericUpDownKarteRandOben.Value = .KarteRandoben
                formmain.NumericUpDownKarteAnzahlX.Value = .KarteAnzahlX
                formmain.NumericUpDownKarteAnzahlY.Value = .KarteAnzahlY
                formmain.NumericUpDownKarteAbstandX.Value = .KarteAbstandX
                formmain.NumericUpDownKarteAbstandY.Value = .KarteAbstandY
            End With
            Dim i As Integer
            ' Every page from 1 to ClassSeite.count gets the card size. Slot 0 is left alone.
            For i = 1 To ClassSeite.count
                seite(i).breite = prg.KarteBreite
                seite(i).höhe = prg.KarteHöhe

            Next
            Dim i2 As Integer
            ' Only frames keyed Hintergrund, Frame or Design are stretched to the full card. All
            ' other frames keep their size and position.
            For i2 = 1 To ClassRahmen.count
                If rahmen(i2).key = "Hintergrund" Or rahmen(i2).key = "Frame" Or rahmen(i2).key = "Design" Then
                    rahmen(i2).breite = prg.KarteBreite
                    rahmen(i2).höhe = prg.KarteHöhe
                End If
            Next
            ' init runs before paint so the display uses the new size.
            anzeige.init()
            anzeige.paint()
    End Sub

    ''' <summary>
    ''' Switching to millimetres shows the preset group again for the label program only, and
    ''' reloads the length fields. Counts are left as they are. The assignments do not write back to
    ''' prg because the fields do not have focus.
    ''' </summary>
    Private Sub RadioButtonMM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonMM.CheckedChanged
        If RadioButtonMM.Checked = True Then
            If sf.ProgrammName = "SF-Etikett" Then
                Me.GroupBoxEtiketten.Visible = True
            End If
            prg.inch = False
            Me.NumericUpDownSpaceX.Value = prg.KarteAbstandX / prg.InchWert
            Me.NumericUpDownSpaceY.Value = prg.KarteAbstandY / prg.InchWert
            Me.NumericUpDownLeftBound.Value = prg.KarteRandLinks / prg.InchWert
            Me.NumericUpDownTopbound.Value = prg.KarteRandOben / prg.InchWert
            Me.NumericUpDownWidht.Value = prg.KarteBreite / prg.InchWert
            Me.NumericUpDownHeight.Value = prg.KarteHöhe / prg.InchWert

            Me.PictureBoxPreview.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Switching to inches hides the preset group, whose values are stored in tenths of the
    ''' millimetre fields. The length fields are reloaded from prg divided by prg.InchWert as it
    ''' stands after prg.inch is set.
    ''' </summary>
    Private Sub RadioButtonInch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonInch.CheckedChanged
        If RadioButtonInch.Checked = True Then
            Me.GroupBoxEtiketten.Visible = False
            prg.inch = True
            Me.NumericUpDownSpaceX.Value = prg.KarteAbstandX / prg.InchWert
            Me.NumericUpDownSpaceY.Value = prg.KarteAbstandY / prg.InchWert
            Me.NumericUpDownLeftBound.Value = prg.KarteRandLinks / prg.InchWert
            Me.NumericUpDownTopbound.Value = prg.KarteRandOben / prg.InchWert
            Me.NumericUpDownWidht.Value = prg.KarteBreite / prg.InchWert
            Me.NumericUpDownHeight.Value = prg.KarteHöhe / prg.InchWert

            Me.PictureBoxPreview.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Lengths are multiplied back by prg.InchWert. Counts are stored in prg as shown in their
    ''' handlers.
    ''' </summary>
    Private Sub NumericUpDownWidht_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownWidht.LostFocus
        ' Saves the final value when the field is left, while ValueChanged saves while spinning.
        ' For an editable preset the shown value is also stored in tenths, so 85.5 becomes 855 in
        ' column 1.
        prg.KarteBreite = CSng(Me.NumericUpDownWidht.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        ' Only edits to an editable preset set Speichern, so other presets are never saved from
        ' here.
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 1) = CSng(Me.NumericUpDownWidht.Value * 10)
            Speichern = True
        End If
    End Sub

    Private Sub NumericUpDownHeight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownHeight.LostFocus
        prg.KarteHöhe = CSng(Me.NumericUpDownHeight.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 2) = CSng(Me.NumericUpDownHeight.Value * 10)
            Speichern = True
        End If
    End Sub

    Private Sub NumericUpDownCountX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCountX.LostFocus
        ' Counts go into prg as whole numbers, and into prg.etiketten columns 3 and 4 without
        ' scaling by 10.
        prg.karteAnzahlX = CInt(Me.NumericUpDownCountX.Value)
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 3) = CSng(Me.NumericUpDownCountX.Value)
            Speichern = True
        End If

    End Sub

    Private Sub NumericUpDownCountY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownCountY.LostFocus
        prg.karteAnzahlY = CInt(Me.NumericUpDownCountY.Value)
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 4) = CSng(Me.NumericUpDownCountY.Value)
            Speichern = True
        End If

    End Sub

    Private Sub NumericUpDownLeftBound_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownLeftBound.LostFocus
        ' The left margin is stored in column 7 and the top margin in column 8, both in tenths
        ' like the other lengths.
        prg.KarteRandLinks = CSng(Me.NumericUpDownLeftBound.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 7) = CSng(Me.NumericUpDownLeftBound.Value * 10)
            Speichern = True
        End If

    End Sub

    Private Sub NumericUpDownTopbound_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownTopbound.LostFocus
        prg.KarteRandOben = CSng(Me.NumericUpDownTopbound.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 8) = CSng(Me.NumericUpDownTopbound.Value * 10)
            Speichern = True
        End If

    End Sub

    ''' <summary>
    ''' The horizontal spacing goes to column 5 and the vertical spacing to column 6 of the preset
    ''' row.
    ''' </summary>
    Private Sub NumericUpDownSpaceX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownSpaceX.LostFocus
        prg.KarteAbstandX = CSng(Me.NumericUpDownSpaceX.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 5) = CSng(Me.NumericUpDownSpaceX.Value * 10)
            Speichern = True
        End If


    End Sub

    Private Sub NumericUpDownSpaceY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownSpaceY.LostFocus
        prg.KarteAbstandY = CSng(Me.NumericUpDownSpaceY.Value) * prg.InchWert
        Me.PictureBoxPreview.Refresh()
        If EigeneEinstellung > 0 Then
            prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 6) = CSng(Me.NumericUpDownSpaceY.Value * 10)
            Speichern = True
        End If

    End Sub

    ''' <summary>
    ''' Clicking the preview does nothing.
    ''' </summary>
    Private Sub PictureBoxPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPreview.Click

    End Sub

    ''' <summary>
    ''' Draws the sheet at half scale, and only when VorschauVisitenkarte.jpg exists in the Daten
    ''' folder. The size of the preview box depends on prg.inch.
    ''' </summary>
    Private Sub PictureBoxPreview_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxPreview.Paint
        If IO.File.Exists(sf.PfadProgramm & "\Daten\VorschauVisitenkarte.jpg") Then
            If prg.inch = True Then
                Me.PictureBoxPreview.Width = 115
                Me.PictureBoxPreview.Height = 145
            Else
                Me.PictureBoxPreview.Height = 157
                Me.PictureBoxPreview.Width = 112
            End If
            ' The preview image is loaded through sf.datei on every repaint.
            Dim Vorschaubild As New Bitmap(sf.datei(sf.PfadProgramm & "\Daten\VorschauVisitenkarte.jpg"))
            Dim g As Graphics = e.Graphics
            ' The box is cleared to WhiteSmoke before each draw.
            g.Clear(Color.WhiteSmoke)

            Dim Information As New RectangleF
            Dim i2 As Integer
            Dim i As Integer
            ' Each card is drawn at half its size, and the margins are halved too. Steps between
            ' cards add half the card size plus the full spacing. With margins 10, cards 85 × 55
            ' and spacing 5, the first card sits at 5, 5 and is 42.5 × 27.5, and the next column
            ' starts at 5 + 42.5 + 5 = 52.5.
            Information.X = prg.KarteRandLinks / 2
            Information.Y = prg.KarteRandOben / 2
            Information.Width = prg.KarteBreite / 2
            Information.Height = prg.KarteHöhe / 2
            ' The outer loop walks the columns (karteAnzahlX) and the inner loop walks the rows
            ' (karteAnzahlY). A count of 0 draws nothing.
            For i = 1 To prg.karteAnzahlX
                ' Y is reset to the top margin for each new column.
                Information.Y = prg.KarteRandOben / 2
                For i2 = 1 To prg.karteAnzahlY
                    ' Round cards are drawn as blue ellipses with a black outline. Other cards
                    ' show the preview image stretched into the cell.
                    If Me.CheckBoxRound.Checked = True Then
                        g.FillEllipse(Brushes.Blue, Information)
                        g.DrawEllipse(Pens.Black, Information)
                    Else
                        g.DrawImage(Vorschaubild, Information)
                    End If
                    Information.Y = Information.Y + (prg.KarteHöhe / 2 + prg.KarteAbstandY)
                Next
                Information.X = Information.X + (prg.KarteBreite / 2 + prg.KarteAbstandX)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The Focused test limits writes to user input. Values set by code (Load, the preset list, the
    ''' unit buttons) do not reach prg this way. Counts are stored as whole numbers.
    ''' </summary>
    Private Sub NumericUpDownCountX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCountX.ValueChanged
        If Me.NumericUpDownCountX.Focused = True Then
            prg.karteAnzahlX = CInt(Me.NumericUpDownCountX.Value)
            Me.PictureBoxPreview.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Writes the width into prg while spinning. Writing to prg.etiketten is left to LostFocus.
    ''' </summary>
    Private Sub NumericUpDownWidht_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownWidht.ValueChanged
        If Me.NumericUpDownWidht.Focused = True Then
            prg.KarteBreite = CSng(Me.NumericUpDownWidht.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()
        End If

    End Sub

    Private Sub NumericUpDownHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownHeight.ValueChanged
        If Me.NumericUpDownHeight.Focused = True Then
            prg.KarteHöhe = CSng(Me.NumericUpDownHeight.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()
        End If

    End Sub

    Private Sub NumericUpDownCountY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCountY.ValueChanged
        If Me.NumericUpDownCountY.Focused = True Then
            prg.karteAnzahlY = CInt(Me.NumericUpDownCountY.Value)
            Me.PictureBoxPreview.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' The margin and spacing fields follow the same pattern: a focused change is multiplied by
    ''' prg.InchWert into prg and the preview is redrawn.
    ''' </summary>
    Private Sub NumericUpDownLeftBound_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownLeftBound.ValueChanged
        If Me.NumericUpDownLeftBound.Focused = True Then
            prg.KarteRandLinks = CSng(Me.NumericUpDownLeftBound.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()
        End If
    End Sub

    Private Sub NumericUpDownTopbound_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTopbound.ValueChanged
        If Me.NumericUpDownTopbound.Focused = True Then
            prg.KarteRandOben = CSng(Me.NumericUpDownTopbound.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()

        End If
    End Sub

    Private Sub NumericUpDownSpaceX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSpaceX.ValueChanged
        If Me.NumericUpDownSpaceX.Focused = True Then
            prg.KarteAbstandX = CSng(Me.NumericUpDownSpaceX.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()
        End If
    End Sub

    Private Sub NumericUpDownSpaceY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSpaceY.ValueChanged
        If Me.NumericUpDownSpaceY.Focused = True Then
            prg.KarteAbstandY = CSng(Me.NumericUpDownSpaceY.Value) * prg.InchWert
            Me.PictureBoxPreview.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' EigeneEinstellung is cleared before the fields are loaded and set only at the end. Without
    ''' that, the change to CheckBoxRound raised here would write the preset back into
    ''' prg.etiketten.
    ''' </summary>
    Private Sub ComboBoxEtiketten_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEtiketten.SelectedIndexChanged
        EigeneEinstellung = 0
        ' Index 0, the placeholder, leaves the fields and prg unchanged.
        If Me.ComboBoxEtiketten.SelectedIndex > 0 Then
            ' The preset columns are 1 width, 2 height, 3 and 4 counts, 5 and 6 spacing, 7 left
            ' margin, 8 top margin and 9 round. Lengths are kept in tenths, so a stored 850 shows
            ' as 85.0. Counts are used unscaled.
            Me.NumericUpDownWidht.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 1) / 10)
            Me.NumericUpDownHeight.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 2) / 10)
            Me.NumericUpDownCountX.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 3))
            Me.NumericUpDownCountY.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 4))
            Me.NumericUpDownSpaceX.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 5) / 10)
            Me.NumericUpDownSpaceY.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 6) / 10)
            Me.NumericUpDownLeftBound.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 7) / 10)
            Me.NumericUpDownTopbound.Value = CDec(prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 8) / 10)
            ' Column 9 compares to "1" for round. Any other value means square.
            If prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 9) = "1" Then
                Me.CheckBoxRound.Checked = True
            Else
                Me.CheckBoxRound.Checked = False
            End If

            ' The preset is copied into prg from the field values as they stand, without
            ' multiplying by prg.InchWert. Then the preview is redrawn.
            prg.KarteBreite = CSng(Me.NumericUpDownWidht.Value)
            prg.KarteHöhe = CSng(Me.NumericUpDownHeight.Value)
            prg.karteAnzahlX = CInt(Me.NumericUpDownCountX.Value)
            prg.karteAnzahlY = CInt(Me.NumericUpDownCountY.Value)
            prg.KarteAbstandX = CSng(Me.NumericUpDownSpaceX.Value)
            prg.KarteAbstandY = CSng(Me.NumericUpDownSpaceY.Value)

            prg.KarteRandLinks = CSng(Me.NumericUpDownLeftBound.Value)
            prg.KarteRandOben = CSng(Me.NumericUpDownTopbound.Value)
            Me.PictureBoxPreview.Refresh()
        End If
        ' Only presets 1 to 5 become editable. Later presets can be loaded but are never changed
        ' by this form.
        If Me.ComboBoxEtiketten.SelectedIndex > 0 And Me.ComboBoxEtiketten.SelectedIndex < 6 Then
            EigeneEinstellung = Me.ComboBoxEtiketten.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Sets the round flag of dokument(1) at once. For an editable preset it also stores 1 or 0 in
    ''' column 9 and marks the presets for saving.
    ''' </summary>
    Private Sub CheckBoxRound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRound.CheckedChanged
        dokument(1).karteRund = Me.CheckBoxRound.Checked
        If EigeneEinstellung > 0 Then
            If Me.CheckBoxRound.Checked = True Then
                prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 9) = 1
            Else
                prg.etiketten(Me.ComboBoxEtiketten.SelectedIndex, 9) = 0
            End If
            Speichern = True
        End If
        ' Repaints the preview so it switches between ellipses and images.
        Me.PictureBoxPreview.Refresh()
    End Sub
End Class
