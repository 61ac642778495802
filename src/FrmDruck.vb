' Prints or previews the open document by laying the pages of seite onto sheets. drucken picks the
' PrintDocument for the running product, copies the window's settings into prg through
' einstellungenÜbernehmen, and resets the shared counters durchlauf, nochzudrucken,
' gesamtDruckAnzahl, posterStück2, druckSeite and startFeld. Each PrintPage handler opens the
' sheet with blattEinrichten, paints, counts a copy off nochzudrucken, calls setDataIndex so the
' next copy gets the next record and serial number, sets HasMorePages and closes with
' blattAbschluss. Folded cards print fronts in pass 1 and backs in pass 2: on paper the first job
' ends with the counter refilled and drucken starts a second job, while the preview runs both
' passes in one document. The remaining handlers keep the controls and prg in step.
Partial Public Class FrmDruck
    Inherits System.Windows.Forms.Form

    ' CAPTY_PHYSICALOFFSETX/Y (112/113) give the printer's unprintable left and top margin in
    ' device pixels.
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As IntPtr, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' 1 while the fronts are printed, 2 while the backs are printed.
    ''' </summary>
    Private durchlauf As Integer
    ''' <summary>
    ''' Copies still to print in the current pass.
    ''' </summary>
    Private nochzudrucken As Integer
    ''' <summary>
    ''' Copies requested for the job. Each pass prints this many.
    ''' </summary>
    Private gesamtDruckAnzahl As Integer
    ''' <summary>
    ''' True while the second sheet of a two-sheet A3 poster is printed.
    ''' </summary>
    Private posterStück2 As Boolean

    ''' <summary>
    ''' Moves on to the next copy. prg.seriennummer, which fills the serial number token, goes up
    ''' by one. prg.dataIndex, the row of prg.dataset.Tables(0) that bound texts and images print,
    ''' goes to the next record of the range chosen in GroupBoxDatabase. The print start sets the
    ''' first record and serial number. After the last record of the range the range starts over.
    ''' </summary>
    Private Sub setDataIndex()
        ' Record positions are indexes into this collection, the same numbering drucken uses when
        ' it sets the first record.
        Dim rows As DataRowCollection = prg.dataset.Tables(0).Rows
        Dim i As Integer

        ' The serial number rises on every call, in every data mode, also in the mode that keeps
        ' the same record.
        prg.seriennummer = prg.seriennummer + 1
        If RadioButtonDataAll.Checked Then
            prg.dataIndex = prg.dataIndex + 1
            ' All records cycle: with 3 rows the index runs 0, 1, 2 and then back to 0.
            If prg.dataIndex >= rows.Count Then prg.dataIndex = 0
        ElseIf RadioButtonDataFromTo.Checked Then
            ' The from and to fields count records from 1.
            prg.dataIndex = prg.dataIndex + 1
            ' Example: from 2 to 4 gives indexes 1, 2, 3; after 3 the index becomes 4, which
            ' reaches To, so it returns to From - 1 = 1. When To is larger than the table, the row
            ' count ends the range instead.
            If prg.dataIndex >= NumericUpDownDataTo.Value Or prg.dataIndex >= rows.Count Then prg.dataIndex = NumericUpDownDataFrom.Value - 1
        ElseIf RadioButtonDataFilter.Checked And DataViewDatabase.Count > 0 Then
            ' DataViewDatabase holds the filtered rows in sort order. The next record is the view
            ' row after the current one, or the first view row.
            For i = 0 To DataViewDatabase.Count - 1
                ' Finds the current row's position in the view. If the current row is not in the
                ' view, the loop runs out and leaves i at the view's Count.
                If rows.IndexOf(DataViewDatabase(i).Row) = prg.dataIndex Then Exit For
            Next
            ' At the last view row, or when there was no match, i becomes -1 so the next line
            ' takes view row 0.
            If i >= DataViewDatabase.Count - 1 Then i = -1
            ' Example: in a view of 3 rows, a current row at view position 2 wraps to view
            ' position 0, one at position 0 moves to position 1; the view row is mapped back to
            ' its index in the table.
            prg.dataIndex = rows.IndexOf(DataViewDatabase(i + 1).Row)
        End If
        ' RadioButtonDataId prints the selected record on every copy, so prg.dataIndex stays.
    End Sub

    ''' <summary>
    ''' Prepares the sheet's Graphics for every print handler: prg.drucken is set before any face is
    ''' painted and cleared again by blattAbschluss; then millimetre units from the paper corner and,
    ''' except in the preview, the printer's physical offset and the calibration of GroupBox3.
    ''' </summary>
    Private Function blattEinrichten(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Graphics
        ' g is the same object as e.Graphics, so the transforms set here act on everything the
        ' calling handler draws afterwards, whichever name it uses.
        Dim g As Graphics = e.Graphics

        ' Set on every sheet before any painting; blattAbschluss clears both flags at the end of
        ' the sheet.
        prg.drucken = True
        ' Only a real printout sets aufDrucker; the preview leaves it False.
        ClassSeite.aufDrucker = Not prg.vorschau
        'Qualität auf hoch einstellen
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        ' From here on every coordinate, translation and pen width in the print handlers is in
        ' millimetres.
        g.PageUnit = GraphicsUnit.Millimeter

        ' Starts from the identity so the offset, scale and calibration below all act from the
        ' paper corner.
        g.ResetTransform()


        'Koordinatenursprung 
        Dim DC As IntPtr
        Dim leftMargin As Integer
        Dim topMargin As Integer

        'ändert den ursprung in die ECHTEN Druckkoordinaten
        'CAPTY_PHYSICALOFFSETX  112
        'CAPTY_PHYSICALOFFSETY  113
        If Not prg.vorschau Then
            ' Only the real printer gets the offset; the preview already draws from the page
            ' corner.
            Try
                ' GetHdc locks the Graphics for GDI calls; it must be released before GDI+ draws
                ' or transforms again, which is why ReleaseHdc follows right after the two reads.
                DC = e.Graphics.GetHdc()
                ' Both values are device pixels from the paper edge to the first printable pixel.
                leftMargin = GetDeviceCaps(DC, 112)
                topMargin = GetDeviceCaps(DC, 113)
                ' After the release, the offset is turned into millimetres with dots per mm = dpi
                ' / 25.4: at 600 dpi an offset of 100 pixels moves the origin 100 / 23.62 ≈ 4.23
                ' mm up or left, so coordinate 0 falls on the paper edge.
                e.Graphics.ReleaseHdc(DC)
                'Move Coordinate origin to align grid to (0,0) of printable area
                e.Graphics.TranslateTransform( _
                     -leftMargin / (e.Graphics.DpiX / 25.4), _
                     -topMargin / (e.Graphics.DpiY / 25.4))

            Catch ex As Exception
                ' If this fails, the sheet is still printed, just without the offset correction.
                ' A handle still held (no gdi32, as under Mono) is given back, else the Graphics
                ' stays busy.
                If DC <> IntPtr.Zero Then e.Graphics.ReleaseHdc(DC)
                ' The message is logged and the sheet goes on printing.
                sf.fehlerLog("getdc - " & ex.Message)
            End Try


            ' The scale acts about the corrected paper corner: at 98 % a line drawn at 200 mm
            ' lands at 196 mm.
            If prg.DruckProzentX <> 1 Or prg.DruckProzentY <> 1 Then
                g.ScaleTransform(prg.DruckProzentX, prg.DruckProzentY)
            End If
            ' Called after ScaleTransform with the default prepend order, so the shift is applied
            ' to points before the scale: a 2 mm shift at 98 % moves the print by 1.96 mm.
            If prg.DruckKalibrierungX <> 0 Or prg.DruckKalibrierungY <> 0 Then
                g.TranslateTransform(prg.DruckKalibrierungX, prg.DruckKalibrierungY)
            End If


        End If
        ' Handlers that ignore the return value still draw through e.Graphics, which carries the
        ' same transforms.
        Return g
    End Function

    ''' <summary>
    ''' Ends a sheet: back to the paper corner, the shareware notice on every printed sheet while the
    ''' program is not a full version, and prg.drucken cleared.
    ''' </summary>
    Private Sub blattAbschluss(ByVal g As Graphics)
        ' Drops every page, offset and calibration transform so the notice sits at a fixed place
        ' on the paper.
        g.ResetTransform()
        ' The notice line sits 10 mm from the left and 6 mm above the bottom edge, given in points
        ' (72 to the inch), the unit in which libgdiplus also places printed text right.
        g.PageUnit = GraphicsUnit.Point
        If Not sf.vollversion Then
            ' The two positions in points: 10 / 25.4 × 72 ≈ 28.3 pt from the left and 291 / 25.4 ×
            ' 72 ≈ 824.9 pt from the top.
            g.DrawString("Sharewareversion - " & sf.ProgrammName, New Font("Arial", 6), Brushes.Gray, 10 / 25.4! * 72, 291 / 25.4! * 72)
        End If
        ' Cleared only here, so every handler has to reach blattAbschluss on every sheet to leave
        ' the printing state.
        prg.drucken = False
        ClassSeite.aufDrucker = False
    End Sub

    ''' <summary>
    ''' Places the card pages on portrait sheets according to dokument(1).Key: whole pages for A4
    ''' and A3, two halves for A5, stacked panels for Lang and grids of several cards for A6, A7 and
    ''' A8. durchlauf 1 paints the fronts (seite 1 and 4), durchlauf 2 the backs (seite 2 and 3).
    ''' Most layouts reach each slot with translate and rotate pairs that must cancel out before the
    ''' next slot or the marks.
    ''' </summary>
    Private Sub PrintDocumentKarte_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentKarte.PrintPage
        ' l counts the card within a row and m the row of the sheet grid; both are locals and
        ' start at 0 on every sheet.
        Dim l As Integer
        Dim m As Integer
        Dim absoluteX As Double
        Dim absoluteY As Double
        Dim seitenWidth As Double
        Dim seitenHeigth As Double
        Dim zeichenflaecheX As Double
        Dim zeichenflaecheY As Double


        ' jetzt umrechnen in mm
        seitenHeigth = (Me.PrintDocumentKarte.DefaultPageSettings.Bounds.Height) * 0.254 ' in mm

        ' jetzt umrechnen in mm
        seitenWidth = (Me.PrintDocumentKarte.DefaultPageSettings.Bounds.Width) * 0.254 ' in mm

        ' DefaultPageSettings.Bounds is in hundredths of an inch, so × 0.254 gives millimetres: a
        ' width of 827 becomes about 210.1 mm.
        absoluteY = seitenHeigth
        absoluteX = seitenWidth

        ' oberrand und unterrand abziehen
        zeichenflaecheY = absoluteY - seite(index_seite).randoben - seite(index_seite).randunten
        ' Drawing area inside the margins of seite(index_seite), in mm.
        zeichenflaecheX = absoluteX - seite(index_seite).randlinks - seite(index_seite).randrechts

        '... jetzt die Information des zu zeichnenden Bereiches

        'Graphics-Objekt aus der Ereigniseigenschaft holen und
        'die Qualität der Darstellung festlegen, die gespeichert wird
        Dim g As Graphics = e.Graphics
        'Pen-Objekt erstellen, mit dem gedruckt wird
        Dim p As Pen = New Pen(Color.Black, 0.1)

        ' p draws fold marks solid, ps cut marks dash-dot; the width 0.1 means 0.1 mm once the
        ' page unit is millimetres.
        Dim ps As Pen = New Pen(Color.Black, 0.1)


        Me.PrintDocumentJustification.DefaultPageSettings.Margins.Bottom = 0
        Me.PrintDocumentJustification.DefaultPageSettings.Margins.Left = 0
        Me.PrintDocumentJustification.DefaultPageSettings.Margins.Right = 0
        Me.PrintDocumentJustification.DefaultPageSettings.Margins.Top = 0

        ps.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        ' The sheet is always set to portrait; quer layouts come from rotating the Graphics
        ' instead.
        Me.PrintDocumentKarte.DefaultPageSettings.Landscape = False

        ' The layout translations below build on the origin, scale and calibration set up here.
        blattEinrichten(e)


        ' hier die Dokumentengröße einarbeiten
        Select Case dokument(1).Key

            Case "A4", "LA4", "A4quer", "LA4quer" '   A4
                ' A quer page is turned 90° clockwise: translating by the sheet width and then
                ' rotating maps page point (x, y) to sheet point (210 − y, x), so page (0, 0)
                ' lands at the top right corner and the page's x axis runs down the sheet.
                If dokument(1).Key = "A4quer" Or dokument(1).Key = "LA4quer" Then
                    If dokument(1).Key = "LA4quer" Then
                        g.TranslateTransform(216, 0)
                    Else
                        g.TranslateTransform(210, 0)
                    End If

                    g.RotateTransform(90)
                End If
                ' Pass 1 prints one front per sheet for every copy.
                If durchlauf = 1 Then

                    ' A page without frames is skipped, leaving an empty sheet.
                    If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)
                    nochzudrucken = nochzudrucken - 1
                    If nochzudrucken > 0 Then
                        ' The next sheet gets the next record and serial number.
                        setDataIndex()
                        e.HasMorePages = True
                    ElseIf seite(2).rahmenAnzahl > 0 And Not e.HasMorePages Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False
                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If

                    End If
                ElseIf durchlauf = 2 Then
                    ' The back pass paints seite(2) without the frame check the front uses.
                    seite(2).paint(g)
                    nochzudrucken = nochzudrucken - 1
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        ' Last back printed; the job ends.
                        e.HasMorePages = False
                    End If
                End If
            ' A5 folded card on one portrait sheet: two halves stacked, each page turned 90°
            ' clockwise.
            Case "A5", "LA5"
                ' Seite1
                If durchlauf = 1 Then
                    ' The L keys use 216 mm and 139 mm where the others use 210 mm and 148.5 mm.
                    If dokument(1).Key = "LA5" Then
                        g.TranslateTransform(216, 0)
                    Else
                        g.TranslateTransform(210, 0)
                    End If

                    g.RotateTransform(90)

                    ' seite(4) fills the upper half: its point (x, y) maps to (210 − y, x), so its
                    ' x axis runs down from the top edge.
                    If seite(4).rahmenAnzahl > 0 Then seite(4).paint(g)
                    ' Undoing the rotation makes the next shift run in sheet directions.
                    g.RotateTransform(-90)
                    If dokument(1).Key = "LA5" Then
                        ' Moving the origin down by half the sheet height puts seite(1) on the
                        ' lower half: page (x, y) maps to (210 − y, 148.5 + x).
                        g.TranslateTransform(0, 139)
                    Else
                        g.TranslateTransform(0, 148.5)
                    End If

                    g.RotateTransform(90)
                    If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)
                    ' Fold marks on the fold line, drawn in seite(1)'s turned coordinates: page
                    ' (0, 10)–(0, 12) lands at sheet x 200–198 on y 148.5, and (0, 200)–(0, 198)
                    ' at sheet x 10–12, so each mark sits 10 mm in from a side edge.
                    If prg.knickmarken Then
                        ' Knickmarke oben links
                        g.DrawLine(p, 0, 10, 0, 12)
                        If dokument(1).Key = "LA5" Then
                            g.DrawLine(p, 0, 206, 0, 204)
                        Else
                            ' Knickmarke unten links
                            g.DrawLine(p, 0, 200, 0, 198)
                        End If
                    End If

                    'Seite1 
                    nochzudrucken = nochzudrucken - 1
                    ' Same ending as A4, except that either inside page, seite(2) or seite(3),
                    ' with frames makes a back pass.
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    ElseIf seite(2).rahmenAnzahl > 0 Or seite(3).rahmenAnzahl > 0 Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False
                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If
                    End If
                ElseIf durchlauf = 2 Then
                    ' The backs use the same halves: seite(2) on the upper one, seite(3) on the
                    ' lower one.
                    If dokument(1).Key = "LA5" Then
                        g.TranslateTransform(216, 0)
                    Else
                        g.TranslateTransform(210, 0)
                    End If

                    g.RotateTransform(90)

                    If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)
                    g.RotateTransform(-90)
                    If dokument(1).Key = "LA5" Then
                        g.TranslateTransform(0, 139)
                    Else
                        g.TranslateTransform(0, 148.5)
                    End If

                    g.RotateTransform(90)
                    If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)
                    nochzudrucken = nochzudrucken - 1
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                    End If
                End If
            ' Long folded card: panels stacked down the sheet, the fronts turned 90° clockwise and
            ' the backs 90° counter-clockwise.
            Case "Lang", "LLang"
                'Seite1
                If durchlauf = 1 Then
                    ' Same first step as A5: seite(4) at the top, its x axis running down from the
                    ' top edge.
                    If dokument(1).Key = "LLang" Then
                        g.TranslateTransform(216, 0)
                    Else
                        g.TranslateTransform(210, 0)
                    End If

                    g.RotateTransform(90)

                    If seite(4).rahmenAnzahl > 0 Then seite(4).paint(g)
                    g.RotateTransform(-90)
                    ' seite(1) starts 100 mm down, 93 mm for LLang.
                    If dokument(1).Key = "LLang" Then
                        g.TranslateTransform(0, 93)
                    Else
                        g.TranslateTransform(0, 100)
                    End If

                    g.RotateTransform(90)

                    If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)

                    ' Rotating back and translating by (−210, −100) cancels every step above, so
                    ' the marks below are drawn in plain sheet millimetres.
                    g.RotateTransform(-90)
                    If dokument(1).Key = "LLang" Then
                        g.TranslateTransform(-216, -93)
                    Else
                        g.TranslateTransform(-210, -100)
                    End If

                    ' Fold marks on the fold between the two panels, 10–12 mm in from each side
                    ' edge at y 100 (93 for LLang).
                    If prg.knickmarken Then
                        ' Knickmarke links oben                          
                        If dokument(1).Key = "LLang" Then
                            g.DrawLine(p, 10, 93, 12, 93)
                            ' Knickmarke rechts oben
                            g.DrawLine(p, 216 - 10, 93, 216 - 12, 93)
                        Else
                            g.DrawLine(p, 10, 100, 12, 100)
                            ' Knickmarke rechts oben
                            g.DrawLine(p, 210 - 10, 100, 198, 100)
                        End If
                    End If
                    ' The dash-dot cut line runs across the full sheet width at y 198 (186 for
                    ' LLang).
                    If prg.schnittmarken Then
                        If dokument(1).Key = "LLang" Then
                            ' Schnittmarke
                            g.DrawLine(ps, 0, 186, 216, 186)
                        Else
                            ' Schnittmarke
                            g.DrawLine(ps, 0, 198, 210, 198)
                        End If
                    End If
                    nochzudrucken = nochzudrucken - 1
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    ElseIf seite(2).rahmenAnzahl > 0 Or seite(3).rahmenAnzahl > 0 Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False
                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If
                    End If


                ElseIf durchlauf = 2 Then
                    ' The backs are turned the other way: translating 100 mm down and rotating
                    ' −90° maps page (x, y) to sheet (y, 100 − x), so seite(2)'s left edge sits at
                    ' y 100 and the page runs upward from there.
                    If dokument(1).Key = "LLang" Then
                        g.TranslateTransform(0, 93)
                    Else
                        g.TranslateTransform(0, 100)
                    End If

                    g.RotateTransform(-90)

                    If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)
                    ' After undoing the rotation the next 100 mm shift adds to the first, so
                    ' seite(3) maps to (y, 200 − x) with its left edge at y 200.
                    g.RotateTransform(90)
                    If dokument(1).Key = "LLang" Then
                        g.TranslateTransform(0, 93)
                    Else
                        g.TranslateTransform(0, 100)
                    End If

                    g.RotateTransform(-90)

                    If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)

                    nochzudrucken = nochzudrucken - 1
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                    End If
                End If
            ' A6: seite(4) on the left and seite(1) on the right half of a 148 mm row. With
            ' RadioButtonKarteAufRückseite two rows share a sheet and the backs follow in pass 2;
            ' with RadioButtonKarteAufEineSeite one card takes the whole sheet, its inside pages
            ' upside down on the lower half.
            Case "A6", "LA6"

                If durchlauf = 1 Then

                    ' Each round prints one card: at most two per sheet (m = 0 and 1), only one on
                    ' the one-sided layout.
                    While (True)
                        If dokument(1).Key = "LA6" Then
                            ' The shift adds to the origin the previous card left; as each card
                            ' returns to its row origin and m is at most 1, this moves from row 0
                            ' to row 1 once by 148 mm.
                            g.TranslateTransform(0, m * 139)
                        Else
                            g.TranslateTransform(0, m * 148)
                        End If

                        If seite(4).rahmenAnzahl > 0 Then seite(4).paint(g)

                        If dokument(1).Key = "LA6" Then
                            g.TranslateTransform(108, 0)
                        Else
                            g.TranslateTransform(105, 0)
                        End If

                        ' seite(1) sits 105 mm (108 for LA6) to the right of seite(4).
                        If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)


                        ' One-sided card: translating 297 mm down and rotating 180° maps page (x,
                        ' y) to (105 − x, 297 − y) for seite(3) and to (210 − x, 297 − y) for
                        ' seite(2), so both fill the lower half upside down, seite(3) left and
                        ' seite(2) right.
                        If RadioButtonKarteAufEineSeite.Checked Then

                            If dokument(1).Key = "LA6" Then
                                g.TranslateTransform(0, 279)
                            Else
                                g.TranslateTransform(0, 297)
                            End If
                            g.RotateTransform(180)
                            If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)

                            If dokument(1).Key = "LA6" Then
                                g.TranslateTransform(-108, 0)
                            Else
                                g.TranslateTransform(-105, 0)
                            End If

                            If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)

                            If dokument(1).Key = "LA6" Then
                                g.TranslateTransform(108, 0)
                            Else
                                g.TranslateTransform(105, 0)
                            End If

                            ' These steps undo the turn and the shifts, back to the origin of
                            ' seite(1).
                            g.RotateTransform(-180)

                            If dokument(1).Key = "LA6" Then
                                g.TranslateTransform(0, -279)
                            Else
                                g.TranslateTransform(0, -297)
                            End If


                        End If
                        ' Back to the row origin at the left edge, for the marks and the next
                        ' card.
                        If dokument(1).Key = "LA6" Then
                            g.TranslateTransform(-108, 0)
                        Else
                            g.TranslateTransform(-105, 0)
                        End If
                        ' Vertical fold marks at x 105 near the top and bottom of the row; on the
                        ' one-sided card also horizontal ones on y 148.5, 10–12 mm in from each
                        ' side. Drawn from the row origin, they repeat 148 mm lower on row 1.
                        If prg.knickmarken Then
                            If dokument(1).Key = "LA6" Then
                                ' Knickmarke oben links
                                g.DrawLine(p, 108, 8, 108, 5)
                                ' Knickmarke unten links   
                                g.DrawLine(p, 108, 131, 108, 134)
                                If RadioButtonKarteAufEineSeite.Checked Then
                                    'Seite 1 Knickmarke
                                    g.DrawLine(p, 10, 139, 12, 139)
                                    'Seite 1 Knickmarke
                                    g.DrawLine(p, 210 - 4, 139, 210 - 6, 139)
                                End If
                            Else
                                ' Knickmarke oben links
                                g.DrawLine(p, 105, 10, 105, 12)
                                ' Knickmarke unten links   
                                g.DrawLine(p, 105, 138, 105, 136)
                                If RadioButtonKarteAufEineSeite.Checked Then
                                    'Seite 1 Knickmarke
                                    g.DrawLine(p, 10, 148.5!, 12, 148.5!)
                                    'Seite 1 Knickmarke
                                    g.DrawLine(p, 210 - 10, 148.5!, 210 - 12, 148.5!)
                                End If
                            End If
                        End If
                        ' Only the back-side layout, and only on row 0, gets the cut line between
                        ' the two rows at y 148.5.
                        If prg.schnittmarken And RadioButtonKarteAufRückseite.Checked And m = 0 Then
                            If dokument(1).Key = "LA6" Then
                                ' Schnittmarke
                                g.DrawLine(ps, 0, 139, 216, 139)
                            Else
                                ' Schnittmarke
                                g.DrawLine(ps, 0, 148.5!, 210, 148.5!)
                            End If
                        End If
                        ' Each card counts as one copy; the sheet itself is not counted.
                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then

                            setDataIndex()
                        End If
                        ' Ends the sheet at the last copy, or after the single one-sided card.
                        If nochzudrucken = 0 Or RadioButtonKarteAufEineSeite.Checked Then Exit While
                        m = m + 1
                        ' Two rows per sheet: after m = 1 the sheet is full.
                        If m > 1 Then Exit While

                    End While
                    ' Example on the back-side layout with 3 copies: sheet 1 prints two cards
                    ' (counter 1) and asks for another sheet; sheet 2 prints one, the counter
                    ' reaches 0 and the back-pass decision follows.
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    ElseIf (seite(2).rahmenAnzahl > 0 Or seite(3).rahmenAnzahl > 0) And RadioButtonKarteAufRückseite.Checked Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False
                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If
                    Else
                        ' No back content: the job ends after the fronts.
                        e.HasMorePages = False
                    End If
                ElseIf durchlauf = 2 Then
                    ' Backs of each row: seite(2) left and seite(3) right, unrotated, two rows per
                    ' sheet like the fronts.
                    While (True)
                        If dokument(1).Key = "LA6" Then
                            g.TranslateTransform(0, m * 139)
                        Else
                            g.TranslateTransform(0, m * 148)
                        End If

                        If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)

                        If dokument(1).Key = "LA6" Then
                            g.TranslateTransform(108, 0)
                        Else
                            g.TranslateTransform(105, 0)
                        End If

                        If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)

                        If dokument(1).Key = "LA6" Then
                            g.TranslateTransform(-108, 0)
                        Else
                            g.TranslateTransform(-105, 0)
                        End If

                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then

                            setDataIndex()
                        End If
                        If nochzudrucken = 0 Or RadioButtonKarteAufEineSeite.Checked Then Exit While

                        m = m + 1
                        If m > 1 Then Exit While

                    End While

                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                    End If

                End If
            ' A7: each card fills a 105 × 148 mm slot (108 × 140 for LA7) with seite(4) upside
            ' down above an upright seite(1). The back-side layout puts 2 × 2 cards on a sheet;
            ' the one-sided layout one card per row, with seite(3) above seite(2), both upside
            ' down, in the right half.
            Case "A7", "LA7"
                If durchlauf = 1 Then
                    'Seite 4
                    If dokument(1).Key = "LA7" Then
                        g.TranslateTransform(108, 0)
                    Else
                        ' Each round starts at the slot's top right corner; the non-L layout also
                        ' sits 4 mm lower.
                        g.TranslateTransform(105, 4)
                    End If


                    While (True)

                        If dokument(1).Key = "LA7" Then
                            g.TranslateTransform(0, 70)
                        Else
                            g.TranslateTransform(0, 74)
                        End If

                        ' Translating 74 mm down and rotating 180° maps seite(4)'s (x, y) to (105
                        ' − x, 78 − y) in the first slot, so it fills the upper half of the slot
                        ' upside down.
                        g.RotateTransform(180)
                        If seite(4).rahmenAnzahl > 0 Then seite(4).paint(g)
                        g.RotateTransform(-180)
                        'Seite 1
                        If dokument(1).Key = "LA7" Then
                            ' seite(1) stands upright from the slot's left edge, directly below
                            ' seite(4).
                            g.TranslateTransform(-108, 0)
                        Else
                            g.TranslateTransform(-105, 0)
                        End If
                        If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)

                        If dokument(1).Key = "LA7" Then
                            ' Back to the slot's top left corner.
                            g.TranslateTransform(0, -70)
                        Else
                            g.TranslateTransform(0, -74)
                        End If

                        ' The same turn in the right half: seite(3) upside down on top, seite(2)
                        ' upside down below it; the final shift by (−210, −148) returns to the
                        ' slot's top left corner.
                        If RadioButtonKarteAufEineSeite.Checked Then

                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(216, 70)
                            Else
                                g.TranslateTransform(210, 74)
                            End If

                            g.RotateTransform(180)

                            If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)
                            g.RotateTransform(-180)
                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(0, 70)
                            Else
                                g.TranslateTransform(0, 74)
                            End If
                            g.RotateTransform(180)

                            If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)

                            g.RotateTransform(-180)


                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(-216, -140)
                            Else
                                g.TranslateTransform(-210, -148)
                            End If
                        End If

                        ' Marks relative to the slot's top left: horizontal fold marks between
                        ' seite(4) and seite(1) near both sides of the card, and short vertical
                        ' ones at the slot's right edge, near its top and bottom.
                        If prg.knickmarken Then
                            If dokument(1).Key = "LA7" Then
                                'Knickmarken
                                ' Knickmarke links oben seite 1
                                g.DrawLine(p, 10, 70, 12, 70)
                                ' Knickmarke rechts oben seite 1
                                g.DrawLine(p, 108 - 10, 70, 108 - 12, 70)

                                ' Schnitt rechts
                                g.DrawLine(p, 108, 10, 108, 12)

                                ' Knickmarke rechts unten seite 4
                                g.DrawLine(p, 108, 131 - 1, 108, 128)

                            Else
                                'Knickmarken
                                ' Knickmarke links oben seite 1
                                g.DrawLine(p, 10, 74, 12, 74)
                                ' Knickmarke rechts oben seite 1
                                g.DrawLine(p, 105 - 10, 74, 105 - 12, 74)

                                ' Schnitt rechts
                                g.DrawLine(p, 105, 10, 105, 12)

                                ' Knickmarke rechts unten seite 4
                                g.DrawLine(p, 105, 138, 105, 136)
                            End If
                        End If


                        ' Cut lines: on the first row a horizontal one along the row's bottom; on
                        ' the back-side layout also a vertical one at the column border of every
                        ' row.
                        If prg.schnittmarken Then
                            If RadioButtonKarteAufEineSeite.Checked Then
                                If dokument(1).Key = "LA7" Then
                                    If m = 0 Then g.DrawLine(ps, 0, 140, 216, 140)
                                Else
                                    If m = 0 Then g.DrawLine(ps, 0, 148, 210, 148)
                                End If
                            Else
                                If dokument(1).Key = "LA7" Then
                                    If m = 0 Then g.DrawLine(ps, 0, 140, 108, 140)
                                    g.DrawLine(ps, 108, 0, 108, 140)
                                Else
                                    If m = 0 Then g.DrawLine(ps, 0, 148, 105, 148)
                                    g.DrawLine(ps, 105, 0, 105, 148)
                                End If
                            End If
                        End If

                        ' Each card counts as one copy.
                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then

                            setDataIndex()
                        End If
                        If nochzudrucken = 0 Then Exit While
                        ' Slot advance on the back-side layout: card 1 ends at the first slot's
                        ' top left, and 210 mm right is the second slot's top right. After card 2,
                        ' 105 mm right, 148 mm down and 105 mm back reach the top right of the
                        ' first slot in row 2.
                        l = l + 1
                        If l > 1 Or RadioButtonKarteAufEineSeite.Checked Then
                            l = 0
                            m = m + 1
                            ' Two rows per sheet.
                            If m > 1 Then Exit While
                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(108, 140)
                            Else
                                g.TranslateTransform(105, 148)
                            End If
                            ' The one-sided card spans the full width, so there is no step back:
                            ' the origin already stands at the right edge of the left half.
                            If RadioButtonKarteAufRückseite.Checked Then

                                If dokument(1).Key = "LA7" Then
                                    g.TranslateTransform(-108, 0)
                                Else
                                    g.TranslateTransform(-105, 0)
                                End If

                            End If
                        Else
                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(216, 0)
                            Else
                                g.TranslateTransform(210, 0)
                            End If
                        End If
                    End While

                    ' Same decision as for A6: more cards, a back pass for the back-side layout,
                    ' or the end.
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True

                    ElseIf (seite(2).rahmenAnzahl > 0 Or seite(3).rahmenAnzahl > 0) And RadioButtonKarteAufRückseite.Checked Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False
                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If
                    Else
                        e.HasMorePages = False
                    End If
                ElseIf durchlauf = 2 Then
                    'Seite1
                    If dokument(1).Key = "LA7" Then
                        ' The backs fill the slots from the right: the first back starts at the
                        ' sheet's right edge and the next one 105 mm further left, mirroring the
                        ' order of the fronts.
                        g.TranslateTransform(216, 0)
                    Else
                        g.TranslateTransform(210, 0)
                    End If

                    While (True)


                        If dokument(1).Key = "LA7" Then
                            g.TranslateTransform(0, 70)
                        Else
                            g.TranslateTransform(0, 74)
                        End If

                        ' seite(3) upside down in the slot's top half, seite(2) upside down below
                        ' it, both anchored at the slot's right edge: in the first slot (x, y)
                        ' maps to (210 − x, 74 − y) and (210 − x, 148 − y).
                        g.RotateTransform(180)
                        If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)
                        g.RotateTransform(-180)
                        'Seite 1
                        If dokument(1).Key = "LA7" Then
                            g.TranslateTransform(0, 70)
                        Else
                            g.TranslateTransform(0, 74)
                        End If

                        g.RotateTransform(180)

                        If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)

                        g.RotateTransform(-180)


                        If dokument(1).Key = "LA7" Then
                            ' Back to the slot's top right corner.
                            g.TranslateTransform(0, -140)
                        Else
                            g.TranslateTransform(0, -148)
                        End If

                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then

                            setDataIndex()
                        End If
                        If nochzudrucken = 0 Then Exit While
                        l = l + 1

                        ' After two backs the next row starts at the right again: 105 mm right and
                        ' 148 mm down from the left slot's right edge.
                        If l = 2 Then
                            l = 0
                            m = m + 1
                            If m > 1 Then Exit While
                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(108, 140)
                            Else
                                g.TranslateTransform(105, 148)
                            End If

                        Else
                            If dokument(1).Key = "LA7" Then
                                g.TranslateTransform(-108, 0)
                            Else
                                g.TranslateTransform(-105, 0)
                            End If
                        End If


                    End While
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                    End If

                End If

            ' A8: each card puts seite(4) and seite(1) side by side, unrotated, 52 mm apart (54
            ' for LA8), in a 74 mm row (70 for LA8). The back-side layout fits two cards per row
            ' and four rows per sheet; the one-sided layout puts all four pages of one card across
            ' a row.
            Case "A8", "LA8"
                If durchlauf = 1 Then

                    While (True)
                        'oberes blatt/Seite 4
                        If seite(4).rahmenAnzahl > 0 Then seite(4).paint(g)
                        If dokument(1).Key = "LA8" Then
                            g.TranslateTransform(54, 0)
                        Else
                            g.TranslateTransform(52, 0)
                        End If

                        'Seite 1
                        If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)

                        ' One-sided card: seite(2) and seite(3) follow to the right of seite(1),
                        ' each a further 52 mm.
                        If RadioButtonKarteAufEineSeite.Checked Then
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(54, 0)
                            Else
                                g.TranslateTransform(52, 0)
                            End If

                            If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(54, 0)
                            Else
                                g.TranslateTransform(52, 0)
                            End If

                            If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)

                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(-108, 0)
                            Else
                                g.TranslateTransform(-105, 0)
                            End If

                        End If
                        ' Undoes seite(1)'s shift, back to the card's left edge.
                        If dokument(1).Key = "LA8" Then
                            g.TranslateTransform(-54, 0)
                        Else
                            g.TranslateTransform(-52, 0)
                        End If

                        ' Vertical fold marks between seite(4) and seite(1), at half of 108 mm
                        ' (104 for A8), near the top and the bottom of the row; on the one-sided
                        ' layout another pair at 108 or 105 mm between the front and inside pages.
                        If dokument(1).Key = "LA8" Then
                            If prg.knickmarken Then

                                ' Knickmarke linke Seite
                                g.DrawLine(p, 108! / 2, 10, 108! / 2, 12)
                                ' Knickmarke linke Seite
                                g.DrawLine(p, 108! / 2, 120! / 2, 108! / 2, 120! / 2 - 2)

                                If RadioButtonKarteAufEineSeite.Checked Then
                                    ' Knickmarke linke Seite
                                    g.DrawLine(p, 108, 10, 108, 12)
                                    ' Knickmarke linke Seite
                                    g.DrawLine(p, 108, 120! / 2, 108, 120! / 2 - 2)
                                End If
                            End If


                            ' Cut lines: a horizontal one along the row's bottom except on the
                            ' fourth row (m = 3), and on the back-side layout a vertical one at
                            ' the column border.
                            If prg.schnittmarken And m < 3 Then
                                If RadioButtonKarteAufEineSeite.Checked Then
                                    If m < 3 Then
                                        ' Schnittmarke rechte Seite
                                        g.DrawLine(ps, 0, 140! / 2, 216, 140! / 2)
                                    End If
                                Else
                                    ' Schnittmarke rechte Seite
                                    If m < 3 Then
                                        g.DrawLine(ps, 0, 140! / 2, 108, 140! / 2)
                                    End If
                                    g.DrawLine(ps, 108, 0, 108, 140! / 2)

                                End If
                            End If

                        Else
                            If prg.knickmarken Then

                                ' Knickmarke linke Seite
                                g.DrawLine(p, 104! / 2, 10, 104! / 2, 12)
                                ' Knickmarke linke Seite
                                g.DrawLine(p, 104! / 2, 128! / 2, 104! / 2, 128! / 2 - 2)

                                If RadioButtonKarteAufEineSeite.Checked Then
                                    ' Knickmarke linke Seite
                                    g.DrawLine(p, 210! / 2, 10, 210! / 2, 12)
                                    ' Knickmarke linke Seite
                                    g.DrawLine(p, 210! / 2, 128! / 2, 210! / 2, 128! / 2 - 2)
                                End If
                            End If


                            If prg.schnittmarken Then
                                If RadioButtonKarteAufEineSeite.Checked Then
                                    If m < 3 Then
                                        ' Schnittmarke rechte Seite
                                        g.DrawLine(ps, 0, 148! / 2, 210, 148! / 2)
                                    End If
                                Else
                                    ' Schnittmarke rechte Seite
                                    If m < 3 Then
                                        g.DrawLine(ps, 0, 148! / 2, 210! / 2, 148! / 2)
                                    End If
                                    g.DrawLine(ps, 210! / 2, 0, 210! / 2, 148! / 2)

                                End If
                            End If

                        End If

                        ' The loop leaves before setDataIndex when the last copy is out, and calls
                        ' it after every other card.
                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken = 0 Then Exit While
                        setDataIndex()
                        l = l + 1

                        ' 4 / 2 is 2: a row is full after two cards, or after one on the one-sided
                        ' layout.
                        If l = 4 / 2 Or RadioButtonKarteAufEineSeite.Checked Then
                            l = 0
                            m = m + 1
                            ' Four rows per sheet: m runs from 0 to 3.
                            If m > 4 - 1 Then Exit While
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(0, 70)
                            Else
                                g.TranslateTransform(0, 74)
                            End If

                            ' Back-side layout: steps back from the second column to the first.
                            If RadioButtonKarteAufRückseite.Checked Then
                                If dokument(1).Key = "LA8" Then
                                    g.TranslateTransform(-108, 0)
                                Else
                                    g.TranslateTransform(-105, 0)
                                End If
                            End If

                        Else
                            ' Next card in the same row, 105 mm to the right.
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(108, 0)
                            Else
                                g.TranslateTransform(105, 0)
                            End If
                        End If
                    End While

                    ' Same decision as for A6 and A7.
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    ElseIf (seite(2).rahmenAnzahl > 0 Or seite(3).rahmenAnzahl > 0) And RadioButtonKarteAufRückseite.Checked Then
                        If Not prg.vorschau Then
                            nochzudrucken = gesamtDruckAnzahl
                            e.HasMorePages = False

                        Else
                            e.HasMorePages = True
                            durchlauf = 2
                            nochzudrucken = 1
                        End If

                    End If
                ElseIf durchlauf = 2 Then
                    'oberes blatt/Seite 4
                    If dokument(1).Key = "LA8" Then
                        ' The backs start in the right column (104 mm, 108 for LA8) and step left,
                        ' mirroring the fronts: right, left, then 104 mm right and 74 mm down to
                        ' the next row's right column.
                        g.TranslateTransform(108, 0)
                    Else
                        g.TranslateTransform(104, 0)
                    End If

                    'Seite 1
                    While (True)

                        If seite(2).rahmenAnzahl > 0 Then seite(2).paint(g)

                        'Seite 2
                        If dokument(1).Key = "LA8" Then
                            g.TranslateTransform(54, 0)
                        Else
                            g.TranslateTransform(52, 0)
                        End If

                        If seite(3).rahmenAnzahl > 0 Then seite(3).paint(g)
                        If dokument(1).Key = "LA8" Then
                            g.TranslateTransform(-54, 0)
                        Else
                            g.TranslateTransform(-52, 0)
                        End If

                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then
                            setDataIndex()
                        End If
                        If nochzudrucken = 0 Then Exit While

                        l = l + 1
                        If l = 4 / 2 Then
                            l = 0
                            m = m + 1
                            If m > 4 - 1 Then Exit While
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(108, 70)
                            Else
                                g.TranslateTransform(104, 74)
                            End If

                        Else
                            If dokument(1).Key = "LA8" Then
                                g.TranslateTransform(-108, 0)
                            Else
                                g.TranslateTransform(-104, 0)
                            End If

                        End If

                    End While
                    If nochzudrucken > 0 Then
                        setDataIndex()
                        e.HasMorePages = True
                    Else
                        e.HasMorePages = False
                    End If
                End If

            ' On A3 paper the A3 page prints one per sheet, unrotated; on smaller paper it becomes
            ' a poster of two sheets, each turned 90° as for A4 quer.
            Case "A3"
                ' The paper size of the sheet being printed chooses between the two.
                If e.PageSettings.PaperSize.Kind = Printing.PaperKind.A3 Then
                    If durchlauf = 1 Then
                        If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)
                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then
                            setDataIndex()
                            e.HasMorePages = True
                        ElseIf seite(2).rahmenAnzahl > 0 Then
                            If Not prg.vorschau Then
                                nochzudrucken = gesamtDruckAnzahl
                                e.HasMorePages = False
                            Else
                                e.HasMorePages = True
                                durchlauf = 2
                                nochzudrucken = 1

                            End If
                        End If

                    ElseIf durchlauf = 2 Then
                        seite(2).paint(g)
                        nochzudrucken = nochzudrucken - 1

                        If nochzudrucken > 0 Then
                            setDataIndex()
                            e.HasMorePages = True
                        Else
                            e.HasMorePages = False
                        End If

                    End If
                Else



                    If durchlauf = 1 Then
                        If posterStück2 Then

                            ' The second piece: translating by 420 − Überlappung maps page (x, y)
                            ' to sheet (420 − Ü − y, x), so it shows page y from 210 − Ü to 420 −
                            ' Ü. With Überlappung 10 the first sheet shows y 0 to 210 and the
                            ' second y 200 to 410, so the 10 mm strip appears on both.
                            g.TranslateTransform(420 - dokument(1).Überlappung, 0)

                        Else
                            g.TranslateTransform(210, 0)

                        End If
                        g.RotateTransform(90)


                        If seite(1).rahmenAnzahl > 0 Then seite(1).paint(g)


                        nochzudrucken = nochzudrucken - 1
                        ' All copies of one piece print before the other piece.
                        If nochzudrucken > 0 Then
                            setDataIndex()
                            e.HasMorePages = True
                        ElseIf posterStück2 Then

                            ' Both front pieces done; the back pass follows as for A4 and again
                            ' starts with the first piece.
                            posterStück2 = False
                            If seite(2).rahmenAnzahl > 0 Then
                                If Not prg.vorschau Then
                                    nochzudrucken = gesamtDruckAnzahl
                                    e.HasMorePages = False
                                Else
                                    e.HasMorePages = True
                                    durchlauf = 2
                                    nochzudrucken = 1
                                End If
                            End If
                        Else
                            ' First piece done: the second piece follows in the same job, the
                            ' counter refilled (one sheet in the preview).
                            posterStück2 = True

                            If Not prg.vorschau Then
                                nochzudrucken = gesamtDruckAnzahl
                                e.HasMorePages = True
                            Else
                                nochzudrucken = 1
                                e.HasMorePages = True
                            End If
                        End If
                    ElseIf durchlauf = 2 Then
                        ' The back pass prints the same two pieces with seite(2).
                        If posterStück2 Then

                            g.TranslateTransform(420 - dokument(1).Überlappung, 0)

                        Else
                            g.TranslateTransform(210, 0)

                        End If
                        g.RotateTransform(90)

                        seite(2).paint(g)


                        nochzudrucken = nochzudrucken - 1
                        If nochzudrucken > 0 Then
                            setDataIndex()
                            e.HasMorePages = True
                        ElseIf posterStück2 Then

                            ' Second piece of the backs done; the job ends.
                            posterStück2 = False
                            e.HasMorePages = False

                        Else

                            ' First back piece done: the second back piece follows in the same
                            ' job.
                            posterStück2 = True
                            If Not prg.vorschau Then
                                nochzudrucken = gesamtDruckAnzahl
                                e.HasMorePages = True
                            Else
                                nochzudrucken = 1
                                e.HasMorePages = True
                            End If
                        End If

                    End If


                End If

        End Select


        If My.Settings.DruckStart > 20 And (Val(setting.Rechnungsnummer) < 1030000 Or Val(setting.Rechnungsnummer) > 1040000) Then
            Dim leer As Integer
            ' 10 für raster
            For leer = 10 To 290 Step 10 ' A4-Hoehe

                e.Graphics.DrawLine(Pens.Black, 0, leer, 210, leer)
            Next
        End If

        ' Ends the sheet and clears the printing state.
        blattAbschluss(g)
    End Sub

    ''' <summary>
    ''' Page of dokument(1) that the page-wise documents (Kalender, Hülle, Rechnung, Ordner) print
    ''' next.
    ''' </summary>
    Private druckSeite As Integer
    ''' <summary>
    ''' Card slot, counted from 0 row by row, where the next card sheet starts: the Startfeld on the
    ''' first sheet, 0 on every later one.
    ''' </summary>
    Private startFeld As Integer
    ''' <summary>
    ''' The saved tab position, read before InitializeComponent, whose Minimum of NumericUpDownTab
    ''' sets the field to 1 and with it prg.tabPosition.
    ''' </summary>
    Private tabPosition As Integer = prg.tabPosition

    ''' <summary>
    ''' Fills the printer list (the stored printer, else the default one), the fields from prg and
    ''' the page range from dokument(1), and shows the groups that belong to the product. The
    ''' address data range is offered when the address table holds records.
    ''' </summary>
    Private Sub FrmDruck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drucker As String
        Dim spalte As DataColumn
        ' The card and label programs share the grid print and its controls.
        Dim karten As Boolean = sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett"
        Dim kalenderDruck As Boolean = sf.ProgrammName = "SF-Kalender"

        ' The list holds the installed printers by name.
        For Each drucker In Printing.PrinterSettings.InstalledPrinters
            ComboBoxDruckerwahl.Items.Add(drucker)
        Next
        ' The stored printer wins, else the document's current printer. With neither present
        ' nothing is selected, and einstellungenÜbernehmen keeps the document's printer as long as
        ' the box shows no text.
        If ComboBoxDruckerwahl.Items.Contains(prg.DruckerName) Then
            ComboBoxDruckerwahl.SelectedItem = prg.DruckerName
        ElseIf ComboBoxDruckerwahl.Items.Contains(PrintDocumentKarte.PrinterSettings.PrinterName) Then
            ComboBoxDruckerwahl.SelectedItem = PrintDocumentKarte.PrinterSettings.PrinterName
        End If

        ' prg keeps factors and the fields show percent: 0.98 shows as 98.
        NumericUpDownX.Value = prg.DruckProzentX * 100
        NumericUpDownY.Value = prg.DruckProzentY * 100
        ' Calibration shifts in millimetres.
        NumericUpDownPosx.Value = prg.DruckKalibrierungX
        NumericUpDownPosy.Value = prg.DruckKalibrierungY
        CheckBoxKnickmarken.Checked = prg.knickmarken
        CheckBoxSchnittmarkten.Checked = prg.schnittmarken
        CheckBoxTab.Checked = prg.tabDrucken
        TextBoxTab.Text = prg.tabText
        ' Comes from the field read before InitializeComponent, so the designer's settings cannot
        ' change it first.
        NumericUpDownTab.Value = tabPosition
        PictureBoxTab.BackColor = prg.tabColor
        RadioButtonSide.Checked = prg.druckSeitenweise
        RadioButtonCard.Checked = Not prg.druckSeitenweise

        ' The page range covers the whole document by default: Bis starts at the last page.
        NumericUpDownKalenderVon.Maximum = dokument(1).seiteAnzahl
        NumericUpDownKalenderBis.Maximum = dokument(1).seiteAnzahl
        NumericUpDownKalenderBis.Value = dokument(1).seiteAnzahl

        ' Each group is shown only for the product it belongs to.
        GroupBoxSide.Visible = sf.ProgrammName = "SF-Karte"
        GroupBoxLines.Visible = sf.ProgrammName = "SF-Karte" Or karten
        GroupBoxSideCard.Visible = karten
        LabelFirstCard.Visible = karten
        NumericUpDownFirstCard.Visible = karten
        LabelKalenderSeite.Visible = kalenderDruck
        LabelKalenderSeiteBis.Visible = kalenderDruck
        NumericUpDownKalenderVon.Visible = kalenderDruck
        NumericUpDownKalenderBis.Visible = kalenderDruck
        GroupBoxTab.Visible = sf.ProgrammName = "SF-Ordnerbeschriftung"

        ' Only a table with records enables the data range.
        If prg.dataset.Tables(0).Rows.Count > 0 Then
            GroupBoxDatabase.Enabled = True
            ' The view sorts and filters the same table that setDataIndex walks.
            DataViewDatabase.Table = prg.dataset.Tables(0)
            For Each spalte In prg.dataset.Tables(0).Columns
                ComboBoxSort.Items.Add(spalte.ColumnName)
                ComboBoxFilter.Items.Add(spalte.ColumnName)
            Next
            ' The filter column starts at the first column.
            ComboBoxFilter.SelectedIndex = 0
            ' From and To count from 1, so their maximum is the row count; To starts at the last
            ' record.
            NumericUpDownDataFrom.Maximum = prg.dataset.Tables(0).Rows.Count
            NumericUpDownDataTo.Maximum = prg.dataset.Tables(0).Rows.Count
            NumericUpDownDataTo.Value = prg.dataset.Tables(0).Rows.Count
        End If
        ' Esc triggers FrmDrucken, which closes the window.
        Me.CancelButton = FrmDrucken
    End Sub

    ''' <summary>
    ''' Opened through Datei › Vorschau (prg.vorschau set), the window shows the preview at once.
    ''' </summary>
    Private Sub FrmDruck_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown runs once the window is visible, so the preview dialog opens over it.
        If prg.vorschau Then drucken(True)
    End Sub

    Private Sub ButtonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrucken.Click
        ' After the job the window closes; the preview button leaves it open.
        drucken(False)
        Close()
    End Sub

    Private Sub ButtonDruckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDruckvorschau.Click
        drucken(True)
    End Sub

    Private Sub FrmDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmDrucken.Click
        Close()
    End Sub

    ''' <summary>
    ''' Prints the test sheet on the chosen printer with the calibration as it stands in GroupBox3.
    ''' </summary>
    Private Sub ButtonJustierdruck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJustierdruck.Click
        ' The fields go into prg first, since blattEinrichten reads the calibration from prg.
        einstellungenÜbernehmen(PrintDocumentJustification)
        ' Cleared so blattEinrichten applies the offset and the calibration as on a real printout.
        prg.vorschau = False
        PrintDocumentJustification.Print()
    End Sub

    ''' <summary>
    ''' Stores the window's choices in prg (printer, calibration, marks) and gives doc the printer.
    ''' First each number field takes the number it shows: Mono's NumericUpDown leaves its
    ''' ChangingText flag set when it writes back the text it already shows, so a number typed over
    ''' that text next does not count as typed and Value keeps the one before.
    ''' </summary>
    Private Sub einstellungenÜbernehmen(ByVal doc As Printing.PrintDocument)
        Dim zahl As Decimal
        For Each feld As NumericUpDown In {NumericUpDownX, NumericUpDownY, NumericUpDownPosx, NumericUpDownPosy, NumericUpDownAnzahl, NumericUpDownFirstCard,
                NumericUpDownSerielnumber, NumericUpDownKalenderVon, NumericUpDownKalenderBis, NumericUpDownDataFrom, NumericUpDownDataTo, NumericUpDownTab}
            ' Out-of-range text is clamped: "250" in a field with Maximum 200 gives 200; text that
            ' does not parse leaves Value as it is.
            If Decimal.TryParse(feld.Text, zahl) Then feld.Value = Math.Min(Math.Max(zahl, feld.Minimum), feld.Maximum)
        Next
        ' Takes the box's text, which is the selected printer name.
        prg.DruckerName = ComboBoxDruckerwahl.Text
        ' Percent to factor: 98 becomes 0.98.
        prg.DruckProzentX = NumericUpDownX.Value / 100
        prg.DruckProzentY = NumericUpDownY.Value / 100
        prg.DruckKalibrierungX = NumericUpDownPosx.Value
        prg.DruckKalibrierungY = NumericUpDownPosy.Value
        prg.knickmarken = CheckBoxKnickmarken.Checked
        prg.schnittmarken = CheckBoxSchnittmarkten.Checked
        ' An empty name leaves the document's printer as it is.
        If prg.DruckerName <> "" Then doc.PrinterSettings.PrinterName = prg.DruckerName
    End Sub

    ''' <summary>
    ''' Prints, or with vorschau shows in PrintPreviewDialog1, the document of the product. The
    ''' counters start over: the front pass, the copies of NumericUpDownAnzahl, the first page and
    ''' card, the first serial number and the first record of the range. When the front pass of a
    ''' card leaves a back pass (nochzudrucken refilled), the sheets go back into the printer and
    ''' the backs follow as a second job. Afterwards the record and serial number of the data panel
    ''' are back.
    ''' </summary>
    Private Sub drucken(ByVal vorschau As Boolean)
        ' The card document is the default for every product not listed below.
        Dim doc As Printing.PrintDocument = PrintDocumentKarte
        Dim rows As DataRowCollection = prg.dataset.Tables(0).Rows
        ' Both are saved to be restored after the job, since setDataIndex moves them while
        ' printing.
        Dim datensatz As Integer = prg.dataIndex
        Dim nummer As Integer = prg.seriennummer

        ' Each product has its own document and PrintPage handler.
        Select Case sf.ProgrammName
            Case "SF-Visitenkarte", "SF-Etikett"
                doc = PrintDocumentVisitenkarte
            Case "SF-Kalender"
                doc = PrintDocumentKalender
            Case "SF-CDHülle"
                doc = PrintDocumentHülle
            Case "SF-Rechnung", "SF-Briefkopf"
                doc = PrintDocumentRechnung
            Case "SF-Ordnerbeschriftung"
                doc = PrintDocumentOrdner
        End Select
        einstellungenÜbernehmen(doc)

        ' Every job starts with the fronts and the full number of copies.
        durchlauf = 1
        gesamtDruckAnzahl = NumericUpDownAnzahl.Value
        nochzudrucken = gesamtDruckAnzahl
        ' A poster starts with its first piece.
        posterStück2 = False
        ' First page of the range for the page-wise handler.
        druckSeite = NumericUpDownKalenderVon.Value
        ' Startfeld counts from 1 and startFeld from 0: Startfeld 3 becomes slot 2.
        startFeld = NumericUpDownFirstCard.Value - 1
        prg.seriennummer = NumericUpDownSerielnumber.Value
        ' The start record depends on the mode; the single-record mode keeps the current index.
        If RadioButtonDataAll.Checked Then prg.dataIndex = 0
        If RadioButtonDataFromTo.Checked Then prg.dataIndex = NumericUpDownDataFrom.Value - 1
        If RadioButtonDataFilter.Checked And ComboBoxFilter.Text <> "" Then
            ' The filter turns the column into text and matches the string anywhere in it: column
            ' Stadt and text ab give Convert([Stadt], 'System.String') LIKE '*ab*'. Single quotes
            ' are doubled so text with an apostrophe stays inside the literal.
            DataViewDatabase.RowFilter = "Convert([" & ComboBoxFilter.Text & "], 'System.String') LIKE '*" & TextBoxFilterString.Text.Replace("'", "''") & "*'"
            ' Without a match the start record stays as it was, and setDataIndex then leaves the
            ' index alone because the view is empty.
            If DataViewDatabase.Count > 0 Then prg.dataIndex = rows.IndexOf(DataViewDatabase(0).Row)
        End If

        ' blattEinrichten reads this flag on every sheet.
        prg.vorschau = vorschau
        If vorschau Then
            ' The dialog renders the pages by calling the document's PrintPage handler until
            ' HasMorePages is False.
            PrintPreviewDialog1.Document = doc
            PrintPreviewDialog1.ShowDialog(Me)
        Else
            ' Mono's preview leaves its own print controller in the document.
            doc.PrintController = New Printing.StandardPrintController
            ' Print returns after the job, so durchlauf and nochzudrucken then show whether a back
            ' pass is due.
            doc.Print()
            ' Only the card handler ends a job with the counter above 0, having refilled it for
            ' the backs; the grid and page-wise handlers end at 0. The second job runs with
            ' durchlauf 2 and the refilled counter.
            If durchlauf = 1 And nochzudrucken > 0 Then
                sf.MSG("Drucken", "Bitte legen Sie die bedruckten Blätter für die Rückseiten wieder in den Drucker.", ClassSFTool.MyMessageBox.Ok)
                durchlauf = 2
                doc.Print()
            End If
        End If
        ' The data panel's record and serial number come back, and the printing mode ends.
        prg.vorschau = False
        prg.dataIndex = datensatz
        prg.seriennummer = nummer
    End Sub

    ''' <summary>
    ''' A sheet of cards or labels: seite(1) in every slot of the grid of dokument(1) (KarteRandlins
    ''' and KarteRandoben to the first card, card size plus KarteAbstandX/Y to the next), row by
    ''' row, one record and serial number per card. Einzeldruck (RadioButtonCard) counts the copies
    ''' in cards and starts the first sheet at the Startfeld, Seitendruck counts them in sheets.
    ''' </summary>
    Private Sub PrintDocumentVisitenkarte_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentVisitenkarte.PrintPage
        ' The returned Graphics already carries the offset and calibration.
        Dim g As Graphics = blattEinrichten(e)
        Dim ps As New Pen(Color.Black, 0.1)
        Dim zustand As Drawing2D.GraphicsState
        Dim feld As Integer

        ps.DashStyle = Drawing2D.DashStyle.DashDot
        With dokument(1)
            ' Example: in a 2 × 5 grid, slot 7 is column 7 Mod 2 = 1 and row 7 \ 2 = 3, so x =
            ' KarteRandlins + 1 × (breite + KarteAbstandX) and y = KarteRandoben + 3 × (höhe +
            ' KarteAbstandY).
            For feld = startFeld To .KarteAnzahlX * .KarteAnzahlY - 1
                ' Save and Restore make every card's shift start from the sheet setup instead of
                ' adding up.
                zustand = g.Save()
                g.TranslateTransform(.KarteRandlins + (feld Mod .KarteAnzahlX) * (.breite + .KarteAbstandX), _
                                     .KarteRandoben + (feld \ .KarteAnzahlX) * (.höhe + .KarteAbstandY))
                seite(1).paint(g)
                ' The cut frame is the outline of the card.
                If prg.schnittmarken Then g.DrawRectangle(ps, 0, 0, .breite, .höhe)
                g.Restore(zustand)
                ' Einzeldruck counts every card as one copy.
                If RadioButtonCard.Checked Then nochzudrucken = nochzudrucken - 1
                ' The sheet can stop part way once the last card is out.
                If nochzudrucken = 0 Then Exit For
                setDataIndex()
            Next
        End With
        ' Seitendruck counts the sheet once its grid is full.
        If RadioButtonSide.Checked Then nochzudrucken = nochzudrucken - 1
        ' Example for Einzeldruck with 10 slots, Startfeld 4 and 12 copies: sheet 1 fills slots 3
        ' to 9 (7 cards, 5 left), sheet 2 fills slots 0 to 4.
        startFeld = 0
        e.HasMorePages = nochzudrucken > 0
        blattAbschluss(g)
    End Sub

    ''' <summary>
    ''' The page-wise products: pages NumericUpDownKalenderVon to Bis of dokument(1), each at its
    ''' own size from the sheet's top left corner, one per sheet; a page wider than the sheet is
    ''' turned 90° as the quer layouts are. The CD cover puts the next page below the previous one
    ''' while it fits on the sheet. Folder labels get the register tab when it is switched on.
    ''' Every copy prints the whole range with the next record.
    ''' </summary>
    Private Sub PrintDocumentSeiten_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentKalender.PrintPage, PrintDocumentHülle.PrintPage, PrintDocumentRechnung.PrintPage, PrintDocumentOrdner.PrintPage
        Dim g As Graphics = blattEinrichten(e)
        Dim zustand As Drawing2D.GraphicsState
        ' y is the next free height on the sheet, 0 on every new sheet.
        Dim y As Single

        Do
            zustand = g.Save()
            ' A page wider than 210 mm is turned as for A4 quer; y = 297 marks the sheet as full.
            If seite(druckSeite).breite > 210 Then
                g.TranslateTransform(210, 0)
                g.RotateTransform(90)
                y = 297
            Else
                ' Otherwise the page goes at the current height and y moves down by its height.
                g.TranslateTransform(0, y)
                y = y + seite(druckSeite).höhe
            End If
            seite(druckSeite).paint(g)
            ' Only the folder document gets the register tab.
            If sender Is PrintDocumentOrdner And prg.tabDrucken Then tabZeichnen(g, seite(druckSeite))
            ' Also undoes the translation tabZeichnen leaves on g.
            g.Restore(zustand)
            druckSeite = druckSeite + 1
            ' Example: Von 2, Bis 4 and 2 copies give pages 2, 3, 4, 2, 3, 4, the second round
            ' with the next record.
            If druckSeite > NumericUpDownKalenderBis.Value Then
                druckSeite = NumericUpDownKalenderVon.Value
                nochzudrucken = nochzudrucken - 1
                If nochzudrucken = 0 Then Exit Do
                setDataIndex()
            End If
        Loop While sender Is PrintDocumentHülle AndAlso y + seite(druckSeite).höhe <= 297
        ' Another sheet only while copies are left.
        e.HasMorePages = nochzudrucken > 0
        blattAbschluss(g)
    End Sub

    ''' <summary>
    ''' The register tab of a folder label: a box in prg.tabColor at the page's right edge, in the
    ''' tenth of the page height that prg.tabPosition (1 to 10) names, with prg.tabText in it.
    ''' </summary>
    Private Sub tabZeichnen(ByVal g As Graphics, ByVal s As ClassSeite)
        ' Example: a page 200 mm wide and 297 mm high with position 3 gets a box at x 190, y 2 ×
        ' 29.7 = 59.4, 10 mm wide and 29.7 mm high.
        Dim feld As New RectangleF(s.breite - 10, (prg.tabPosition - 1) * s.höhe / 10, 10, s.höhe / 10)

        g.FillRectangle(New SolidBrush(prg.tabColor), feld)
        ' The position goes into the transform: libgdiplus takes DrawString's own coordinates as
        ' device units (points on paper, pixels in the preview).
        g.TranslateTransform(feld.X, feld.Y)
        ' The text starts at the box's top left; the translation stays on g until the caller's
        ' Restore.
        g.DrawString(prg.tabText, New Font("Arial", 8), Brushes.Black, 0, 0)
    End Sub

    ''' <summary>
    ''' The calibration sheet: a ruler along the top and the left edge (a tick every 10 mm, a long
    ''' one every 50 mm) and crosses 10 mm from the left and top edges and at 200 and 280 mm,
    ''' printed with the calibration of GroupBox3. The user measures them and corrects the shift
    ''' (Pos X/Y, mm) and the scale (Breite/Höhe, %).
    ''' </summary>
    Private Sub PrintDocumentJustification_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentJustification.PrintPage
        Dim g As Graphics = blattEinrichten(e)
        ' A 0.2 mm pen for the whole test sheet.
        Dim p As New Pen(Color.Black, 0.2)
        Dim i As Integer

        ' Top ruler from 10 to 200 mm: 6 mm ticks at multiples of 50, 3 mm ticks otherwise.
        For i = 10 To 200 Step 10
            g.DrawLine(p, i, 0, i, If(i Mod 50 = 0, 6, 3))
        Next
        ' Left ruler from 10 to 280 mm, ticked the same way.
        For i = 10 To 280 Step 10
            g.DrawLine(p, 0, i, If(i Mod 50 = 0, 6, 3), i)
        Next
        ' Crosses with 5 mm arms; the pairs lie 190 mm apart across and 270 mm down, the known
        ' lengths against which the scale is measured.
        For Each punkt As Point In New Point() {New Point(10, 10), New Point(200, 10), New Point(10, 280), New Point(200, 280)}
            g.DrawLine(p, punkt.X - 5, punkt.Y, punkt.X + 5, punkt.Y)
            g.DrawLine(p, punkt.X, punkt.Y - 5, punkt.X, punkt.Y + 5)
        Next
        ' As for the register tab, the position goes into the transform.
        g.TranslateTransform(20, 140)
        ' The instructions start 20 mm from the left and 140 mm from the top.
        g.DrawString("Die Kreuze liegen 10 mm vom linken und oberen Blattrand und 190 mm bzw. 270 mm auseinander." & vbCrLf & _
                     "Abweichungen der Lage unter ""Ausdruck nach links / rechts"" und ""nach oben / unten"" eintragen," & vbCrLf & _
                     "Abweichungen der Abstände unter Breite und Höhe in Prozent.", New Font("Arial", 8), Brushes.Black, 0, 0)
        ' The calibration job is always a single sheet.
        e.HasMorePages = False
        blattAbschluss(g)
    End Sub

    Private Sub CheckBoxTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTab.CheckedChanged
        ' The page-wise handler reads prg.tabDrucken when it prints folder labels.
        prg.tabDrucken = CheckBoxTab.Checked
    End Sub

    Private Sub TextBoxTab_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTab.TextChanged
        ' The tab text goes to prg with every change.
        prg.tabText = TextBoxTab.Text
    End Sub

    Private Sub NumericUpDownTab_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTab.ValueChanged, NumericUpDownTab.LostFocus
        ' Also runs when the field is left, so the value is taken then too.
        prg.tabPosition = NumericUpDownTab.Value
    End Sub

    ''' <summary>
    ''' Chooses the tab colour.
    ''' </summary>
    Private Sub PictureBoxTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxTab.Click
        Dim farbe As New ColorDialog

        farbe.Color = prg.tabColor
        ' Cancel keeps the previous colour.
        If farbe.ShowDialog(Me) = DialogResult.OK Then
            prg.tabColor = farbe.Color
            PictureBoxTab.BackColor = farbe.Color
        End If
    End Sub

    Private Sub RadioButtonSide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonSide.CheckedChanged
        ' prg keeps the choice; the grid handler reads the radio buttons directly.
        prg.druckSeitenweise = RadioButtonSide.Checked
    End Sub

    ''' <summary>
    ''' The from and to fields of the record range keep from ≤ to.
    ''' </summary>
    Private Sub NumericUpDownDataFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownDataFrom.ValueChanged, NumericUpDownDataFrom.LostFocus
        ' Raising To fires To's own handler, which then finds From ≤ To and changes nothing.
        If NumericUpDownDataTo.Value < NumericUpDownDataFrom.Value Then NumericUpDownDataTo.Value = NumericUpDownDataFrom.Value
    End Sub

    Private Sub NumericUpDownDataTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownDataTo.ValueChanged, NumericUpDownDataTo.LostFocus
        ' Lowering From fires From's handler, which finds the pair in order.
        If NumericUpDownDataFrom.Value > NumericUpDownDataTo.Value Then NumericUpDownDataFrom.Value = NumericUpDownDataTo.Value
    End Sub

    Private Sub RadioButtonDataFromTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDataFromTo.CheckedChanged
        ' The range fields can only be edited in their own mode.
        NumericUpDownDataFrom.Enabled = RadioButtonDataFromTo.Checked
        NumericUpDownDataTo.Enabled = RadioButtonDataFromTo.Checked
    End Sub

    Private Sub RadioButtonDataFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDataFilter.CheckedChanged
        ' The filter fields can only be edited in the filter mode.
        ComboBoxFilter.Enabled = RadioButtonDataFilter.Checked
        TextBoxFilterString.Enabled = RadioButtonDataFilter.Checked
    End Sub

    ''' <summary>
    ''' The filtered records print in the order of this column.
    ''' </summary>
    Private Sub ComboBoxSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSort.SelectedIndexChanged
        ' The brackets admit column names with spaces; the sort order decides the first filtered
        ' record in drucken and the order setDataIndex follows.
        DataViewDatabase.Sort = "[" & ComboBoxSort.Text & "]"
    End Sub

End Class
