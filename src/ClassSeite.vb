Imports CALVILIN.ModInit
Imports System.Drawing.Drawing2D

''' <summary>
''' One page of the open document. The pages live in seite(1..count); seite(0) is a blank page that
''' is read while no document is open. A page's id equals its slot, and rahmen(k).idSeite stores
''' that id. Frame ids are kept in feld1 from slot 1 up to rahmenAnzahl in drawing order, as in
''' ClassGruppe. All sizes are in millimetres.
''' </summary>
Public Class ClassSeite

    Private Shared i21 As Integer
    Private Shared i22 As Integer
    Private Shared schrift1 As New Font("Arial", 10)
    ''' <summary>
    ''' True while FrmDruck draws a sheet for the printer, not for the preview.
    ''' </summary>
    Friend Shared aufDrucker As Boolean

    Private i1 As Integer
    Private i2 As Integer
    Private i3 As Single
    Private i4 As Single
    Private i5 As Single
    Private i6 As Single
    Private i7 As Single
    Private i8 As Single
    Private s1 As String = ""
    Private bool1 As Boolean

    Private feld1(0) As Integer
    ''' <summary>
    ''' Visibility of the data columns 0 to 50 on this page, as prg.dataColumnVisible.
    ''' </summary>
    Private feld2(50) As Boolean

    Property id() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property

    ''' <summary>
    ''' Number of frames on the page. 0 means an empty face, which printing skips.
    ''' </summary>
    ReadOnly Property rahmenAnzahl() As Integer
        Get
            Return i2
        End Get
    End Property

    Property breite() As Single
        Get
            Return i3
        End Get
        Set(ByVal value As Single)
            i3 = value
        End Set
    End Property

    Property höhe() As Single
        Get
            Return i4
        End Get
        Set(ByVal value As Single)
            i4 = value
        End Set
    End Property

    ''' <summary>
    ''' Only a flag: breite and höhe are not swapped (a DVD box is 273 × 185 and landscape).
    ''' </summary>
    Property querformat() As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property

    Property randlinks() As Single
        Get
            Return i5
        End Get
        Set(ByVal value As Single)
            i5 = value
        End Set
    End Property

    Property randoben() As Single
        Get
            Return i6
        End Get
        Set(ByVal value As Single)
            i6 = value
        End Set
    End Property

    Property randrechts() As Single
        Get
            Return i7
        End Get
        Set(ByVal value As Single)
            i7 = value
        End Set
    End Property

    Property randunten() As Single
        Get
            Return i8
        End Get
        Set(ByVal value As Single)
            i8 = value
        End Set
    End Property

    ''' <summary>
    ''' Resource key of the page name ("cover", "Vorderseite" ...). It starts as "" because
    ''' sprache.GetString(Nothing) throws.
    ''' </summary>
    Property bezeichnung() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    ''' <summary>
    ''' nr is a 1-based position in the drawing order; slot 0 is never used.
    ''' </summary>
    Default Property rahmenId(ByVal nr As Integer) As Integer
        Get
            Return feld1(nr)
        End Get
        Set(ByVal value As Integer)
            feld1(nr) = value
        End Set
    End Property

    ''' <summary>
    ''' The current page, used both as a slot in seite and as a page id. ClassDokument.seiteIndex
    ''' keeps it in step.
    ''' </summary>
    Shared Property index() As Integer
        Get
            Return i21
        End Get
        Set(ByVal value As Integer)
            i21 = value
        End Set
    End Property

    ''' <summary>
    ''' Highest used slot in seite. 0 means that no document is open.
    ''' </summary>
    Shared Property count() As Integer
        Get
            Return i22
        End Get
        Set(ByVal value As Integer)
            i22 = value
        End Set
    End Property

    ''' <summary>
    ''' Creates a frame and its content on this page and returns the frame id (not its slot). The
    ''' caller sets position and size through rahmen(rahmen(0).getIndex(id)).
    ''' </summary>
    Function addRahmen(ByVal p_typ As ClassRahmen.MyRahmentyp) As Integer
        Dim id1 As Integer

        id1 = rahmen(0).add(p_typ, id, 0)

        rahmenEinfügen(id1, rahmenAnzahl + 1)
        Return id1
    End Function

    ''' <summary>
    ''' Puts an existing frame id into the list at position p_platz (1 to rahmenAnzahl + 1); the
    ''' frames from there on move one place to the front.
    ''' </summary>
    Sub rahmenEinfügen(ByVal p_id As Integer, ByVal p_platz As Integer)
        i2 += 1
        ReDim Preserve feld1(rahmenAnzahl)
        For cx = rahmenAnzahl To p_platz + 1 Step -1
            feld1(cx) = feld1(cx - 1)
        Next
        feld1(p_platz) = p_id
    End Sub

    ''' <summary>
    ''' Takes the id off the list; the frames in front of it move one place back. An id the page
    ''' does not hold is left alone.
    ''' </summary>
    Sub rahmenEntfernen(ByVal p_id As Integer)
        If platz(p_id) = 0 Then Exit Sub
        reihenfolge().rahmenDeleteListe(p_id)
        i2 -= 1
        ReDim Preserve feld1(rahmenAnzahl)
    End Sub

    ''' <summary>
    ''' Position of the id in the drawing order, 0 when the page does not hold it.
    ''' </summary>
    Function platz(ByVal p_id As Integer) As Integer
        Return Math.Max(Array.IndexOf(feld1, p_id, 1), 0)
    End Function

    ''' <summary>
    ''' The frame list as a ClassGruppe that shares feld1, so its rahmenBringToFront, ToBack,
    ''' Forward, Backward and rahmenDeleteListe work on this page.
    ''' </summary>
    Function reihenfolge() As ClassGruppe
        reihenfolge = New ClassGruppe
        reihenfolge.liste = feld1
        reihenfolge.rahmenAnzahl = rahmenAnzahl
    End Function

    ''' <summary>
    ''' Stores for this page whether data column p_spalte is shown.
    ''' </summary>
    Sub addData(ByVal p_spalte As Integer, ByVal p_wert As CheckState)
        feld2(p_spalte) = (p_wert = CheckState.Checked)
    End Sub

    ''' <summary>
    ''' Paints the frames in list order, slot 1 first (back), in page millimetres from the current
    ''' origin. The caller sets the unit, any transform and prg.drucken and clears the background;
    ''' nothing screen-only is drawn here, because print and export use it too.
    ''' </summary>
    Sub paint(ByVal p_gr As Graphics)
        Dim intA As Integer
        Dim nr As Integer
        Dim st As GraphicsState

        If rahmenAnzahl > 0 Then
            ' Faces printed side by side must not bleed into each other. rahmen().paint restores
            ' the state each frame leaves behind.
            st = p_gr.Save()
            p_gr.IntersectClip(New RectangleF(0, 0, breite, höhe))
            For intA = 1 To rahmenAnzahl
                nr = rahmen(0).getIndex(rahmenId(intA))
                ' -1 means the id is gone. Slot 0 is the blank manager frame. An error from one
                ' frame is swallowed so the remaining frames still paint.
                If nr > 0 Then
                    Try
                        rahmen(nr).paint(p_gr)
                    Catch errx As Exception
                    End Try
                End If
            Next intA
            p_gr.Restore(st)
        End If
        ' The invoice, or the letter's recipient, is part of the document's first page.
        If id = 1 And (sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf") Then rechnungZeichnen(p_gr)
    End Sub

    ''' <summary>
    ''' The invoice data of the side panel and FrmRechnung in the places of a DIN letter: the
    ''' recipient in the address window, number and dates beside it, the lines with an item or a
    ''' price and their amounts, the net, VAT and gross totals (prg.ReSummen) and the remark. A
    ''' letterhead shows only the recipient.
    ''' </summary>
    Private Sub rechnungZeichnen(ByVal g As Graphics)
        Dim währung As String = " " & prg.ReWährung
        Dim summe() As Decimal
        Dim y As Single = 50
        Dim nr As Integer

        For Each zeile As String In New String() {prg.ReFirma, prg.ReName, prg.RePostfach, prg.ReStraße, prg.ReOrt}
            If zeile <> "" Then
                schreiben(g, zeile, 25, y)
                y = y + 5
            End If
        Next
        If sf.ProgrammName <> "SF-Rechnung" Then Exit Sub

        schreiben(g, "Rechnung Nr. " & prg.ReRechnungsnummer, 125, 50)
        schreiben(g, "Datum: " & formmain.DateTimePickerReDatum.Value.ToShortDateString, 125, 55)
        schreiben(g, "Lieferdatum: " & prg.ReLieferdatum.ToShortDateString, 125, 60)
        y = 105
        schreiben(g, "Pos.", 25, y)
        schreiben(g, "Artikel", 37, y)
        schreiben(g, "Menge", 130, y, True)
        schreiben(g, "Preis", 155, y, True)
        schreiben(g, "MwSt", 170, y, True)
        schreiben(g, "Betrag", breite - 20, y, True)
        g.DrawLine(New Pen(Color.Black, 0.2), 25, y + 5, breite - 20, y + 5)
        For nr = 1 To 20
            If prg.ReZeile(nr, 0) <> "" Or prg.ReZeile(nr, 2) <> "" Then
                y = y + 6
                schreiben(g, CStr(nr), 25, y)
                schreiben(g, prg.ReZeile(nr, 0), 37, y)
                schreiben(g, Format(prg.ReZahl(nr, 1), "0.##"), 130, y, True)
                schreiben(g, Format(prg.ReZahl(nr, 2), "0.00"), 155, y, True)
                schreiben(g, Format(prg.ReZahl(nr, 3), "0.#") & " %", 170, y, True)
                schreiben(g, Format(prg.ReZahl(nr, 1) * prg.ReZahl(nr, 2), "0.00") & währung, breite - 20, y, True)
            End If
        Next nr

        summe = prg.ReSummen()
        y = y + 8
        For nr = 0 To 2
            y = y + 5
            schreiben(g, New String() {"Netto", "MwSt", "Brutto"}(nr), 130, y)
            schreiben(g, Format(summe(nr), "0.00") & währung, breite - 20, y, True)
        Next nr
        schreiben(g, prg.ReBemerkung, 25, y + 15)
    End Sub

    ''' <summary>
    ''' Writes text in Arial 10 pt at x, y mm of the page, or ending at x if rechtsbündig. The
    ''' position goes into the transform, because libgdiplus (Mono) takes DrawString's own
    ''' coordinates as device pixels on millimetre pages.
    ''' </summary>
    Private Sub schreiben(ByVal g As Graphics, ByVal text As String, ByVal x As Single, ByVal y As Single, Optional ByVal rechtsbündig As Boolean = False)
        Dim st As GraphicsState = g.Save()
        Dim ausrichtung As New StringFormat

        If rechtsbündig Then ausrichtung.Alignment = StringAlignment.Far
        g.TranslateTransform(x, y)
        ' libgdiplus (Mono) sizes text in screen pixels, which the printer takes as points (72 to
        ' the inch), so printed text is scaled by 72 / screen dpi.
        If aufDrucker And Type.GetType("Mono.Runtime") IsNot Nothing Then g.ScaleTransform(72 / (anzeige.y_mm * 25.4!), 72 / (anzeige.y_mm * 25.4!))
        g.DrawString(text, schrift1, Brushes.Black, 0, 0, ausrichtung)
        g.Restore(st)
    End Sub

    ''' <summary>
    ''' Writes the page record to file number 1, which ClassDokument.save has open. load reads the
    ''' same sequence.
    ''' </summary>
    Sub save()
        Dim intA As Integer

        WriteLine(1, id)
        WriteLine(1, bezeichnung)
        WriteLine(1, breite)
        WriteLine(1, höhe)
        WriteLine(1, querformat)
        WriteLine(1, randlinks)
        WriteLine(1, randoben)
        WriteLine(1, randrechts)
        WriteLine(1, randunten)
        WriteLine(1, rahmenAnzahl)
        For intA = 1 To rahmenAnzahl
            WriteLine(1, feld1(intA))
        Next intA
        WriteLine(1, feld2.Length)
        For intA = 0 To feld2.Length - 1
            WriteLine(1, feld2(intA))
        Next intA
        ClassDokument.reserveSchreiben()
    End Sub

    ''' <summary>
    ''' Reads one page record in the order save writes it. The shared count is left to the caller.
    ''' </summary>
    Sub load()
        Dim intA As Integer
        Dim anzahl As Integer

        Input(1, i1)
        Input(1, s1)
        Input(1, i3)
        Input(1, i4)
        Input(1, bool1)
        Input(1, i5)
        Input(1, i6)
        Input(1, i7)
        Input(1, i8)
        Input(1, i2)
        ReDim feld1(rahmenAnzahl)
        For intA = 1 To rahmenAnzahl
            Input(1, feld1(intA))
        Next intA
        Input(1, anzahl)
        ReDim feld2(anzahl - 1)
        For intA = 0 To anzahl - 1
            Input(1, feld2(intA))
        Next intA
        ClassDokument.reserveLesen()
    End Sub

End Class
