Imports CALVILIN.ModInit

''' <summary>
''' The open document: format, print key and sheet layout. dokument(0) manages the array through
''' clear and add, and the open document is dokument(1). Its pages live in seite(), their frames in
''' rahmen() and the contents in formen(), schrift(), kalender() and rtf(). All sizes are in
''' millimetres.
''' </summary>
Public Class ClassDokument

    Private Shared i21 As Integer
    Private Shared i22 As Integer

    Private i1 As Integer
    Private i2 As Integer
    Private i3 As Integer
    Private i4 As Integer
    Private i5 As Single
    Private i6 As Single
    Private i7 As Single
    Private i8 As Single
    Private i9 As Single
    Private i10 As Single
    Private i11 As Single
    Private i12 As Single
    Private i13 As Single
    Private i14 As Single
    Private i15 As Single
    Private s1 As String = ""
    Private bool1, bool2, bool3 As Boolean

    ''' <summary>
    ''' Highest used slot in dokument. The constructor leaves it alone.
    ''' </summary>
    Shared Property count() As Integer
        Get
            Return i22
        End Get
        Set(ByVal value As Integer)
            i22 = value
        End Set
    End Property

    Shared Property index() As Integer
        Get
            Return i21
        End Get
        Set(ByVal value As Integer)
            i21 = value
        End Set
    End Property

    ''' <summary>
    ''' Product or print type, e.g. "CD-Standard", "Visitenkarte" or the FrmDruck layouts "A4", "A5".
    ''' </summary>
    Property Key() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    ''' <summary>
    ''' Current page, 1 to seiteAnzahl, equal to the page id. ClassSeite.index and
    ''' anzeige.Seiten_id follow it, because most code reads those. No frame is current after a
    ''' page change, so the position page edits no frame of another page.
    ''' </summary>
    Property seiteIndex() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
            ClassSeite.index = value
            anzeige.Seiten_id = value
            ClassRahmen.index = 0
        End Set
    End Property

    ReadOnly Property seiteAnzahl() As Integer
        Get
            Return i2
        End Get
    End Property

    Property KarteAnzahlX() As Integer
        Get
            Return i3
        End Get
        Set(ByVal value As Integer)
            i3 = value
        End Set
    End Property

    Property KarteAnzahlY() As Integer
        Get
            Return i4
        End Get
        Set(ByVal value As Integer)
            i4 = value
        End Set
    End Property

    ''' <summary>
    ''' Document format and the template for new pages. For cards and labels it is the size of one
    ''' card.
    ''' </summary>
    Property breite() As Single
        Get
            Return i5
        End Get
        Set(ByVal value As Single)
            i5 = value
        End Set
    End Property

    Property höhe() As Single
        Get
            Return i6
        End Get
        Set(ByVal value As Single)
            i6 = value
        End Set
    End Property

    Property randlinks() As Single
        Get
            Return i7
        End Get
        Set(ByVal value As Single)
            i7 = value
        End Set
    End Property

    Property randoben() As Single
        Get
            Return i8
        End Get
        Set(ByVal value As Single)
            i8 = value
        End Set
    End Property

    Property randrechts() As Single
        Get
            Return i9
        End Get
        Set(ByVal value As Single)
            i9 = value
        End Set
    End Property

    Property randunten() As Single
        Get
            Return i10
        End Get
        Set(ByVal value As Single)
            i10 = value
        End Set
    End Property

    ''' <summary>
    ''' Gap between cards on the sheet.
    ''' </summary>
    Property KarteAbstandX() As Single
        Get
            Return i11
        End Get
        Set(ByVal value As Single)
            i11 = value
        End Set
    End Property

    Property KarteAbstandY() As Single
        Get
            Return i12
        End Get
        Set(ByVal value As Single)
            i12 = value
        End Set
    End Property

    ''' <summary>
    ''' Left sheet margin before the first card. Every caller spells it this way.
    ''' </summary>
    Property KarteRandlins() As Single
        Get
            Return i13
        End Get
        Set(ByVal value As Single)
            i13 = value
        End Set
    End Property

    Property KarteRandoben() As Single
        Get
            Return i14
        End Get
        Set(ByVal value As Single)
            i14 = value
        End Set
    End Property

    ''' <summary>
    ''' Overlap of the two A4 halves when an A3 page is printed as a poster.
    ''' </summary>
    Property Überlappung() As Single
        Get
            Return i15
        End Get
        Set(ByVal value As Single)
            i15 = value
        End Set
    End Property

    ''' <summary>
    ''' Landscape flag only; it is copied to new pages.
    ''' </summary>
    Property querformat() As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property

    Property karteRund() As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal value As Boolean)
            bool2 = value
        End Set
    End Property

    Property benutzeRückseite() As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal value As Boolean)
            bool3 = value
        End Set
    End Property

    ''' <summary>
    ''' Removes the documents and everything they hold: pages, frames, shapes, texts, calendars,
    ''' RTF items and groups. Called on dokument(0); add then creates dokument(1). The address
    ''' table and the shared calendar appointments stay.
    ''' </summary>
    Sub clear()
        count = 0
        ReDim dokument(count)
        dokument(count) = New ClassDokument

        ClassSeite.count = 0
        ClassSeite.index = 0
        ReDim seite(0)
        seite(0) = New ClassSeite

        rahmen(0).clear()
        formen(0).clear()
        schrift(0).clear()
        kalender(0).clear()
        rtf(0).clear()

        ClassGruppe.count = 0
        ReDim gruppe(0)
        gruppe(0) = New ClassGruppe
    End Sub

    ''' <summary>
    ''' Appends a new, empty document in the A4 format of seite_std. After clear it is dokument(1).
    ''' </summary>
    Sub add()
        count = count + 1
        ReDim Preserve dokument(count)
        dokument(count) = New ClassDokument
        With dokument(count)
            .breite = seite_std.breite
            .höhe = seite_std.höhe
            .querformat = seite_std.querformat
            .randlinks = seite_std.randlinks
            .randoben = seite_std.randoben
            .randrechts = seite_std.randrechts
            .randunten = seite_std.randunten
        End With
    End Sub

    ''' <summary>
    ''' Appends a page with the document's format and margins and returns its slot, which is also
    ''' its id. The current page does not change.
    ''' </summary>
    Function addSeite(ByVal p_bezeichnung As String) As Integer
        ClassSeite.count = ClassSeite.count + 1
        ReDim Preserve seite(ClassSeite.count)
        seite(ClassSeite.count) = New ClassSeite
        With seite(ClassSeite.count)
            .id = ClassSeite.count
            .bezeichnung = p_bezeichnung
            .breite = breite
            .höhe = höhe
            .querformat = querformat
            .randlinks = randlinks
            .randoben = randoben
            .randrechts = randrechts
            .randunten = randunten
        End With
        i2 += 1
        Return ClassSeite.count
    End Function

    ''' <summary>
    ''' Writes the document to file number 1, which ClassDaten.speichern has open: the document
    ''' record, then the pages, frames, shapes, texts, calendars and the RTF record, each list
    ''' headed by its count. load reads the same sequence.
    ''' </summary>
    Sub save()
        Dim i As Integer

        WriteLine(1, "Dokument")
        WriteLine(1, Key)
        WriteLine(1, breite)
        WriteLine(1, höhe)
        WriteLine(1, querformat)
        WriteLine(1, randlinks)
        WriteLine(1, randoben)
        WriteLine(1, randrechts)
        WriteLine(1, randunten)
        WriteLine(1, KarteAnzahlX)
        WriteLine(1, KarteAnzahlY)
        WriteLine(1, KarteAbstandX)
        WriteLine(1, KarteAbstandY)
        WriteLine(1, KarteRandlins)
        WriteLine(1, KarteRandoben)
        WriteLine(1, karteRund)
        WriteLine(1, benutzeRückseite)
        WriteLine(1, Überlappung)
        WriteLine(1, seiteAnzahl)
        WriteLine(1, seiteIndex)
        reserveSchreiben()

        WriteLine(1, ClassSeite.count)
        For i = 1 To ClassSeite.count
            seite(i).save()
        Next i
        WriteLine(1, ClassRahmen.count)
        For i = 1 To ClassRahmen.count
            rahmen(i).save()
        Next i
        WriteLine(1, ClassForm.count)
        For i = 1 To ClassForm.count
            formen(i).save()
        Next i
        WriteLine(1, ClassSchrift.count)
        For i = 1 To ClassSchrift.count
            schrift(i).save()
        Next i
        WriteLine(1, ClassKalender.count)
        For i = 1 To ClassKalender.count
            kalender(i).save()
        Next i
        ' The month pictures are shared by all calendars.
        For i = 1 To 12
            WriteLine(1, sf.stringSave(ClassKalender.pictureMonat(i)))
        Next i
        rtf(0).save()
    End Sub

    ''' <summary>
    ''' Reads what save wrote and rebuilds every list with a blank slot 0. It stops right before
    ''' "DatenbankTitel". Form and font records overwrite their shared count, so every count is set
    ''' again after its list.
    ''' </summary>
    Sub load()
        Dim i As Integer
        Dim n As Integer
        Dim kennung As String = ""

        Input(1, kennung)
        Input(1, s1)
        Input(1, i5)
        Input(1, i6)
        Input(1, bool1)
        Input(1, i7)
        Input(1, i8)
        Input(1, i9)
        Input(1, i10)
        Input(1, i3)
        Input(1, i4)
        Input(1, i11)
        Input(1, i12)
        Input(1, i13)
        Input(1, i14)
        Input(1, bool2)
        Input(1, bool3)
        Input(1, i15)
        Input(1, i2)
        ' Through the setter, so ClassSeite.index and the display follow.
        Input(1, n)
        seiteIndex = n
        reserveLesen()

        Input(1, n)
        ReDim seite(n)
        seite(0) = New ClassSeite
        For i = 1 To n
            seite(i) = New ClassSeite
            seite(i).load()
        Next i
        ClassSeite.count = n

        Input(1, n)
        ReDim rahmen(n)
        rahmen(0) = New ClassRahmen
        For i = 1 To n
            rahmen(i) = New ClassRahmen
            rahmen(i).load()
        Next i
        ClassRahmen.count = n

        Input(1, n)
        ReDim formen(n)
        formen(0) = New ClassForm
        For i = 1 To n
            formen(i) = New ClassForm
            formen(i).load()
        Next i
        ClassForm.count = n

        Input(1, n)
        ReDim schrift(n)
        schrift(0) = New ClassSchrift
        For i = 1 To n
            schrift(i) = New ClassSchrift
            schrift(i).load()
        Next i
        ClassSchrift.count = n

        Input(1, n)
        ReDim kalender(n)
        kalender(0) = New ClassKalender
        For i = 1 To n
            kalender(i) = New ClassKalender
            kalender(i).load()
        Next i
        ClassKalender.count = n
        For i = 1 To 12
            Input(1, ClassKalender.pictureMonat(i))
        Next i

        ' The RTF record holds only the count; its items carry no data.
        rtf(0).load()
        ReDim Preserve rtf(ClassRTF.count)
        For i = 1 To ClassRTF.count
            rtf(i) = New ClassRTF
        Next i
    End Sub

    ''' <summary>
    ''' The reserve block that ends the document and page records, as in the sibling records:
    ''' 10 × "", 10 × Single 0, 10 × False and 3 × Color.Black.
    ''' </summary>
    Friend Shared Sub reserveSchreiben()
        Dim i As Integer
        Dim leer As Single = 0

        For i = 1 To 10
            WriteLine(1, "")
        Next i
        For i = 1 To 10
            WriteLine(1, leer)
        Next i
        For i = 1 To 10
            WriteLine(1, False)
        Next i
        For i = 1 To 3
            WriteLine(1, Color.Black.ToArgb)
        Next i
    End Sub

    ''' <summary>
    ''' Reads the reserve block into throw-away locals.
    ''' </summary>
    Friend Shared Sub reserveLesen()
        Dim i As Integer
        Dim s As String = ""
        Dim f As Single
        Dim b As Boolean
        Dim c As Integer

        For i = 1 To 10
            Input(1, s)
        Next i
        For i = 1 To 10
            Input(1, f)
        Next i
        For i = 1 To 10
            Input(1, b)
        Next i
        For i = 1 To 3
            Input(1, c)
        Next i
    End Sub

End Class
