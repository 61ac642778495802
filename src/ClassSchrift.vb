' Holds the styling of one text element and draws it with GDI+ into the frame of the rahmen array
' whose entry has the same id. The styling covers font, fill, outline and shadow brushes, pattern
' pictures, alignment, rotation and data binding. All instances live in the shared schrift array,
' whose top index is the shared count; neu, delete, clear and getIndex manage that array and can
' be called through any element, as in schrift(0).getIndex. paint first resolves the text from a
' data row or from date and serial tokens and turns it into a GraphicsPath inside the rotated,
' clipped frame. It then fills the shadow, fills the glyphs and strokes their outlines, in that
' order. save and load move every property through file number 1 in one fixed sequence, and the
' shared Ausrichten repositions the Data frames of the current page by preset layouts.
Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Imaging
''' <summary>
''' Instance members describe one text element, while the shared count and index and the methods
''' that touch the schrift array act on the collection as a whole. The cached pattern pictures in
''' image1 to image3 belong to the instance that loaded them and are freed by imageDisponse or by
''' the pattern-number and file setters.
''' </summary>
Public Class ClassSchrift

    ''' <summary>
    ''' Backing fields for the numeric properties below; each property only reads or writes its
    ''' field, except the pattern-number setters, which also drop a cached picture.
    ''' </summary>
    Protected i1 As Integer 'id
    Protected i2 As Integer
    Protected i3 As Integer 'Size
    Protected i4 As Integer
    ''' <summary>
    ''' Single, because neu stores 0.2 here; paint hands it with p_gr to sf.stiftBreite for the
    ''' outline pen width.
    ''' </summary>
    Protected i5 As Single 'rahmenStärke
    Protected i6 As Integer 'rahmenBrush
    Protected i7 As Integer 'rahmenFarbart
    ''' <summary>
    ''' paint casts this straight to DashStyle for the outline pen, so it must hold a DashStyle
    ''' value; neu's default 0 is DashStyle.Solid.
    ''' </summary>
    Protected i8 As Integer 'rahmenLinienart
    Protected i9 As Integer 'rahmenColorWinkel
    Protected i10 As Integer 'rahmenHatchmuster
    Protected i11 As Integer 'rahmenBildmuster
    Protected i12 As Single 'rahmenBildmusterGamma
    Protected i13 As Integer 'füllungFarbart
    Protected i14 As Integer 'füllungLinienart
    Protected i15 As Integer 'füllungColorWinkel
    ''' <summary>
    ''' Cast straight to HatchStyle when füllungFarbart is 6, so it must be a HatchStyle value; the
    ''' outline and shadow hatch fields i10 and i22 are used the same way.
    ''' </summary>
    Protected i16 As Integer 'füllungHatchmuster
    Protected i17 As Integer 'füllungBildmuster
    Protected i18 As Single 'füllungBildmusterGamma
    Protected i19 As Integer 'schattenFarbart
    Protected i20 As Integer 'schattenLinienart
    Protected i21 As Integer 'schattenColorWinkel
    Protected i22 As Integer 'schattenHatchmuster
    Protected i23 As Integer 'schattenBildmuster
    Protected i24 As Single 'schattenBildmusterGamma
    Protected i25 As Single 'SchattenStärke
    Protected i26 As Integer 'SchattenRichtung
    ''' <summary>
    ''' Degrees; paint rotates about the frame centre only when this is above 0 and drehung90 is 0,
    ''' so a negative angle draws the text unrotated.
    ''' </summary>
    Protected i27 As Integer 'Winkel
    ''' <summary>
    ''' 0 means unbound; a positive value n makes paint read column n - 1 of table 0 in prg.dataset,
    ''' so 3 reads the third column.
    ''' </summary>
    Protected i28 As Integer 'DataBind
    Protected i29 As Integer 'DataTable
    ''' <summary>
    ''' Only 90, 180 and 270 turn the text; any other positive value takes the same branch in paint
    ''' and only moves the origin to the frame corner. Any positive value makes paint ignore winkel.
    ''' </summary>
    Protected i30 As Integer 'drehung 90
    '### Text Speichern
    Private s1 As String 'rahmenBildmusterFile
    Private s2 As String 'füllungBildmusterFile
    Private s3 As String 'schattenBildmusterFile
    Private s4 As String 'fontName
    Private s5 As String 'text
    ''' <summary>
    ''' Backing fields of the Boolean properties below, in declaration order from Sichtbar (bool1)
    ''' to stretchHeight (bool19).
    ''' </summary>
    Private bool1 As Boolean
    Private bool2 As Boolean
    Private bool3 As Boolean
    Private bool4 As Boolean
    Private bool5 As Boolean
    Private bool6 As Boolean
    Private bool7 As Boolean
    Private bool8 As Boolean
    Private bool9 As Boolean
    Private bool10 As Boolean
    Private bool11 As Boolean
    Private bool12 As Boolean
    Private bool13 As Boolean
    Private bool14 As Boolean
    Private bool15 As Boolean
    Private bool16 As Boolean
    Private bool17 As Boolean
    Private bool18 As Boolean
    Private bool19 As Boolean
    ''' <summary>
    ''' paint replaces the alpha of all nine colours with the frame's transparency while drawing and
    ''' sets it to 255 again at its end, so outside paint they are held opaque and any alpha a
    ''' caller sets is lost after the next paint.
    ''' </summary>
    Private col1 As System.Drawing.Color 'rahmenColor1
    Private col2 As System.Drawing.Color 'rahmenColor2
    Private col3 As System.Drawing.Color 'rahmenColor3
    Private col4 As System.Drawing.Color 'füllungColor1
    Private col5 As System.Drawing.Color 'füllungColor2
    Private col6 As System.Drawing.Color 'füllungColor3
    Private col7 As System.Drawing.Color 'schattenColor1
    Private col8 As System.Drawing.Color 'schattenColor2
    Private col9 As System.Drawing.Color 'schattenColor3
    ''' <summary>
    ''' count is the highest used index of schrift, not its length: clear makes it 0 with a
    ''' placeholder element at index 0, and each neu raises it by one and stores the new element at
    ''' that index. With count 3 the array holds indices 0 to 3, and getIndex scans all four.
    ''' </summary>
    Private Shared share1 As Integer 'count
    ''' <summary>
    ''' Written by save and read back by load with each record; no other code in this class reads
    ''' it.
    ''' </summary>
    Private Shared share2 As Integer 'index
    Private Shared share3 As Integer
    ''' <summary>
    ''' Back StringformatAlignment and StringformatLinealignment; paint copies them into its
    ''' StringFormat, and circular text sets both to Near on the element itself.
    ''' </summary>
    Private alignment1 As StringAlignment
    Private alignment2 As StringAlignment
    ''' <summary>
    ''' Cached pattern pictures: image1 for the fill, image2 for the shadow, image3 for the outline.
    ''' paint loads each on first use with brush kind 7 and reuses it on later paints; the setters
    ''' and imageDisponse dispose it and set it to Nothing so the next paint reloads.
    ''' </summary>
    Private image1 As Bitmap
    Private image2 As Bitmap
    Private image3 As Bitmap
    ''' <summary>
    ''' paint finds this element's frame with rahmen(rahmen(0).getIndex(id)), so id must match an
    ''' existing frame's id before paint runs; Ausrichten goes the other way, from a frame's id to
    ''' its text element.
    ''' </summary>
    Public Property id() As Integer
        Get
            Return i1
        End Get
        Set(ByVal Value As Integer)
            i1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Point size before zoom: paint multiplies it by anzeige.zoom for the Font, Ausrichten derives
    ''' frame heights from it, and setStretchHeight overwrites it when stretchHeight is on.
    ''' </summary>
    Public Property Size() As Integer
        Get
            Return i3
        End Get
        Set(ByVal Value As Integer)
            i3 = Value
        End Set
    End Property
    Public Property fontName() As String
        Get
            Return s4
        End Get
        Set(ByVal Value As String)
            s4 = Value
        End Set
    End Property
    Public Property text() As String
        Get
            Return s5
        End Get
        Set(ByVal Value As String)
            s5 = Value
        End Set
    End Property

    Public Property rahmenStärke() As Single
        Get
            Return i5
        End Get
        Set(ByVal Value As Single)
            i5 = Value
        End Set
    End Property

    Public Property rahmenBrush() As Integer
        Get
            Return i6
        End Get
        Set(ByVal Value As Integer)
            i6 = Value
        End Set
    End Property

    Public Property rahmenFarbart() As Integer
        Get
            Return i7
        End Get
        Set(ByVal Value As Integer)
            i7 = Value
        End Set
    End Property

    Public Property rahmenLinienart() As Integer
        Get
            Return i8
        End Get
        Set(ByVal Value As Integer)
            i8 = Value
        End Set
    End Property

    Public Property rahmenColorWinkel() As Integer
        Get
            Return i9
        End Get
        Set(ByVal Value As Integer)
            i9 = Value
        End Set
    End Property

    Public Property rahmenHatchmuster() As Integer
        Get
            Return i10
        End Get
        Set(ByVal Value As Integer)
            i10 = Value
        End Set
    End Property

    Public Property rahmenBildmuster() As Integer
        Get
            Return i11
        End Get
        Set(ByVal Value As Integer)
            i11 = Value
            ' Disposing and clearing the cached outline picture makes the next paint load the
            ' picture for the new number; assigning the same number again still forces that
            ' reload.
            If Not IsNothing(imagerahmen) Then
                imagerahmen.Dispose()
            End If
            imagerahmen = Nothing
        End Set
    End Property

    Public Property rahmenBildmusterGamma() As Single
        Get
            Return i12
        End Get
        Set(ByVal Value As Single)
            i12 = Value
        End Set
    End Property

    Public Property füllungFarbart() As Integer
        Get
            Return i13
        End Get
        Set(ByVal Value As Integer)
            i13 = Value
        End Set
    End Property

    Public Property füllungLinienart() As Integer
        Get
            Return i14
        End Get
        Set(ByVal Value As Integer)
            i14 = Value
        End Set
    End Property

    Public Property füllungColorWinkel() As Integer
        Get
            Return i15
        End Get
        Set(ByVal Value As Integer)
            i15 = Value
        End Set
    End Property

    Public Property füllungHatchmuster() As Integer
        Get
            Return i16
        End Get
        Set(ByVal Value As Integer)
            i16 = Value
        End Set
    End Property

    Public Property füllungBildmuster() As Integer
        Get
            Return i17
        End Get
        Set(ByVal Value As Integer)
            i17 = Value
            ' Same reset for the fill picture: through the image property the Bitmap in image1 is
            ' disposed and the reference cleared, so paint loads the picture for the new number.
            If Not IsNothing(image) Then
                image.dispose()
            End If
            image = Nothing
        End Set
    End Property

    Public Property füllungBildmusterGamma() As Single
        Get
            Return i18
        End Get
        Set(ByVal Value As Single)
            i18 = Value
        End Set
    End Property
    Public Property rahmenBildmusterFile() As String
        Get
            Return s1
        End Get
        Set(ByVal Value As String)
            s1 = Value
            ' Changing the file name also invalidates the cached outline picture, so the new file
            ' is read on the next paint even while the pattern number stays 0.
            If Not IsNothing(imagerahmen) Then
                imagerahmen.Dispose()
            End If
            imagerahmen = Nothing
        End Set
    End Property
    Public Property füllungBildmusterFile() As String
        Get
            Return s2
        End Get
        Set(ByVal Value As String)
            s2 = Value
            ' Same invalidation for the fill picture when its file name changes.
            If Not IsNothing(image) Then
                image.dispose()
            End If
            image = Nothing
        End Set
    End Property
    Public Property schattenFarbart() As Integer
        Get
            Return i19
        End Get
        Set(ByVal Value As Integer)
            i19 = Value
        End Set
    End Property

    Public Property schattenLinienart() As Integer
        Get
            Return i20
        End Get
        Set(ByVal Value As Integer)
            i20 = Value
        End Set
    End Property

    Public Property schattenColorWinkel() As Integer
        Get
            Return i21
        End Get
        Set(ByVal Value As Integer)
            i21 = Value
        End Set
    End Property

    Public Property schattenHatchmuster() As Integer
        Get
            Return i22
        End Get
        Set(ByVal Value As Integer)
            i22 = Value
        End Set
    End Property

    Public Property schattenBildmuster() As Integer
        Get
            Return i23
        End Get
        Set(ByVal Value As Integer)
            i23 = Value
            ' Same invalidation for the cached shadow picture when the shadow pattern number
            ' changes.
            If Not IsNothing(imageSchatten) Then
                imageSchatten.dispose()
            End If
            imageSchatten = Nothing
        End Set
    End Property

    Public Property schattenBildmusterGamma() As Single
        Get
            Return i24
        End Get
        Set(ByVal Value As Single)
            i24 = Value
        End Set
    End Property
    Public Property schattenStärke() As Single
        Get
            Return i25
        End Get
        Set(ByVal Value As Single)
            i25 = Value
        End Set
    End Property
    Public Property schattenRichtung() As Integer
        Get
            Return i26
        End Get
        Set(ByVal Value As Integer)
            i26 = Value
        End Set
    End Property
    Public Property winkel() As Integer
        Get
            Return i27
        End Get
        Set(ByVal Value As Integer)
            i27 = Value
        End Set
    End Property
    Public Property dataBind() As Integer
        Get
            Return i28
        End Get
        Set(ByVal Value As Integer)
            i28 = Value
        End Set
    End Property
    Public Property dataTable() As Integer
        Get
            Return i29
        End Get
        Set(ByVal Value As Integer)
            i29 = Value
        End Set
    End Property
    Public Property drehung90() As Integer
        Get
            Return i30
        End Get
        Set(ByVal Value As Integer)
            i30 = Value
        End Set
    End Property

    Public Property schattenBildmusterFile() As String
        Get
            Return s3
        End Get
        Set(ByVal Value As String)
            s3 = Value
            ' The shadow file setter clears the shadow cache in the same way as
            ' schattenBildmuster.
            If Not IsNothing(imageSchatten) Then
                imageSchatten.Dispose()
            End If
            imageSchatten = Nothing
        End Set
    End Property
    Public Property rahmenColor1() As System.Drawing.Color
        Get
            Return col1
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col1 = Value
        End Set
    End Property
    Public Property rahmenColor2() As System.Drawing.Color
        Get
            Return col2
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col2 = Value
        End Set
    End Property
    Public Property rahmenColor3() As System.Drawing.Color
        Get
            Return col3
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col3 = Value
        End Set
    End Property
    Public Property füllungColor1() As System.Drawing.Color
        Get
            Return col4
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col4 = Value
        End Set
    End Property
    Public Property füllungColor2() As System.Drawing.Color
        Get
            Return col5
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col5 = Value
        End Set
    End Property
    Public Property füllungColor3() As System.Drawing.Color
        Get
            Return col6
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col6 = Value
        End Set
    End Property
    Public Property schattenColor1() As System.Drawing.Color
        Get
            Return col7
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col7 = Value
        End Set
    End Property
    Public Property schattenColor2() As System.Drawing.Color
        Get
            Return col8
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col8 = Value
        End Set
    End Property
    Public Property schattenColor3() As System.Drawing.Color
        Get
            Return col9
        End Get
        Set(ByVal Value As System.Drawing.Color)
            col9 = Value
        End Set
    End Property
    Public Property Sichtbar() As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal Value As Boolean)
            bool1 = Value
        End Set
    End Property
    Public Property rahmenSichtbar() As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal Value As Boolean)
            bool2 = Value
        End Set
    End Property
    Public Property füllungSichtbar() As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal Value As Boolean)
            bool3 = Value
        End Set
    End Property
    Public Property schattenSichtbar() As Boolean
        Get
            Return bool4
        End Get
        Set(ByVal Value As Boolean)
            bool4 = Value
        End Set
    End Property
    Public Property Underline() As Boolean
        Get
            Return bool5
        End Get
        Set(ByVal Value As Boolean)
            bool5 = Value
        End Set
    End Property
    Public Property Italic() As Boolean
        Get
            Return bool6
        End Get
        Set(ByVal Value As Boolean)
            bool6 = Value
        End Set
    End Property

    Public Property Bold() As Boolean
        Get
            Return bool7
        End Get
        Set(ByVal Value As Boolean)
            bool7 = Value
        End Set
    End Property
    Public Property Strike() As Boolean
        Get
            Return bool8
        End Get
        Set(ByVal Value As Boolean)
            bool8 = Value
        End Set
    End Property
    Public Property schattenVerlauf() As Boolean
        Get
            Return bool9
        End Get
        Set(ByVal Value As Boolean)
            bool9 = Value
        End Set
    End Property
    Public Property kreisförmig() As Boolean
        Get
            Return bool10
        End Get
        Set(ByVal Value As Boolean)
            bool10 = Value
        End Set
    End Property
    Public Property dreiD() As Boolean
        Get
            Return bool11
        End Get
        Set(ByVal Value As Boolean)
            bool11 = Value
        End Set
    End Property
    Public Property gefüllt() As Boolean
        Get
            Return bool12
        End Get
        Set(ByVal Value As Boolean)
            bool12 = Value
        End Set
    End Property
    Public Property transparent() As Boolean
        Get
            Return bool13
        End Get
        Set(ByVal Value As Boolean)
            bool13 = Value
        End Set
    End Property
    Public Property stretch() As Boolean
        Get
            Return bool14
        End Get
        Set(ByVal Value As Boolean)
            bool14 = Value
        End Set
    End Property
    Public Property rahmenTransparent() As Boolean
        Get
            Return bool15
        End Get
        Set(ByVal Value As Boolean)
            bool15 = Value
        End Set
    End Property
    Public Property rahmenStretch() As Boolean
        Get
            Return bool16
        End Get
        Set(ByVal Value As Boolean)
            bool16 = Value
        End Set
    End Property
    Public Property SchattenTransparent() As Boolean
        Get
            Return bool17
        End Get
        Set(ByVal Value As Boolean)
            bool17 = Value
        End Set
    End Property
    Public Property SchattenStretch() As Boolean
        Get
            Return bool18
        End Get
        Set(ByVal Value As Boolean)
            bool18 = Value
        End Set
    End Property
    Public Property stretchHeight() As Boolean
        Get
            Return bool19
        End Get
        Set(ByVal Value As Boolean)
            bool19 = Value
        End Set
    End Property
    Public Property StringformatAlignment As StringAlignment
        Get
            StringformatAlignment = alignment1
        End Get
        Set(ByVal Value As StringAlignment)
            alignment1 = Value
        End Set
    End Property
    Public Property StringformatLinealignment As StringAlignment
        Get
            StringformatLinealignment = alignment2
        End Get
        Set(ByVal Value As StringAlignment)
            alignment2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Image although the field is a Bitmap; under Option Strict Off the setter narrows
    ''' the value at run time, so only Bitmap instances or Nothing can be stored.
    ''' </summary>
    Public Property image() As Image
        Get
            image = image1
        End Get
        Set(ByVal Value As Image)
            image1 = Value
        End Set
    End Property
    Public Property imageSchatten() As Image
        Get
            imageSchatten = image2
        End Get
        Set(ByVal Value As Image)
            image2 = Value
        End Set
    End Property
    Public Property imagerahmen() As Image
        Get
            imagerahmen = image3
        End Get
        Set(ByVal Value As Image)
            image3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared, so every instance sees the same value; load overwrites it with the value stored in
    ''' each record it reads.
    ''' </summary>
    Public Shared Property count() As Integer
        Get
            Return share1
        End Get
        Set(ByVal Value As Integer)
            share1 = Value
        End Set
    End Property

    Public Shared Property index() As Integer
        Get
            Return share2
        End Get
        Set(ByVal Value As Integer)
            share2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Linear search from index 0 to count inclusive that returns the first position whose id
    ''' equals p_id, or -1. It reads only the shared array, so any element can run it. Example: ids
    ''' 0, 5 and 9 at indices 0 to 2 with count 2 give getIndex(9) = 2 and getIndex(7) = -1. The
    ''' placeholder at index 0 is scanned too, so an id equal to its id returns 0.
    ''' </summary>
    Public Function getIndex(ByVal p_id As Integer) As Integer
        Dim i As Integer = 0
        For i = 0 To count
            If schrift(i).id = p_id Then
                Return i
            End If
        Next
        Return -1 ' nicht gefunden
    End Function
    ''' <summary>
    ''' Removes the element with id p_id by copying each later element one slot down and then
    ''' shrinking the array by one. Example: count 3 and the target at index 1: schrift(1) receives
    ''' a copy of schrift(2), schrift(2) a copy of schrift(3), count becomes 2 and the array keeps
    ''' indices 0 to 2. When the target is the last element nothing is copied. Shifted elements are
    ''' new instances made by copy, so they start with empty picture caches.
    ''' </summary>
    Public Sub delete(ByVal p_id As Integer)
        Dim j As Integer
        Dim i As Integer
        j = getIndex(p_id)
        If j < count Then
            For i = j To count - 1
                schrift(i) = copy(schrift(i + 1))
            Next i
        End If
        ' The ReDim Preserve drops the top slot after the shift has moved its contents down.
        count = count - 1
        ReDim Preserve schrift(count)
    End Sub
    ''' <summary>
    ''' Builds a new instance and copies every stored property through its setter. The picture
    ''' caches are not copied, and the pattern setters run on the fresh instance, so the copy loads
    ''' its own pictures on its next paint. Inside this function the parameter schrift hides the
    ''' shared array of the same name.
    ''' </summary>
    Public Function copy(ByVal schrift As ClassSchrift) As ClassSchrift
        copy = New ClassSchrift ' Neue Instanz bereitstellen
        copy.StringformatAlignment = schrift.StringformatAlignment
        copy.StringformatLinealignment = schrift.StringformatLinealignment
        copy.Bold = schrift.Bold
        copy.fontName = schrift.fontName

        ' Pattern number and file both go through setters that clear the cache; on the fresh
        ' instance that cache is already empty, so their order makes no difference.
        copy.füllungBildmuster = schrift.füllungBildmuster
        copy.füllungBildmusterFile = schrift.füllungBildmusterFile
        copy.füllungBildmusterGamma = schrift.füllungBildmusterGamma
        copy.füllungColor1 = schrift.füllungColor1
        copy.füllungColor2 = schrift.füllungColor2
        copy.füllungColor3 = schrift.füllungColor3
        copy.füllungColorWinkel = schrift.füllungColorWinkel
        copy.füllungFarbart = schrift.füllungFarbart
        copy.füllungHatchmuster = schrift.füllungHatchmuster
        copy.füllungLinienart = schrift.füllungLinienart
        copy.füllungSichtbar = schrift.füllungSichtbar
        copy.Italic = schrift.Italic
        ' The id is copied too, so the copy still belongs to the same frame and getIndex finds it
        ' there.
        copy.id = schrift.id


        copy.rahmenBildmuster = schrift.rahmenBildmuster
        copy.rahmenBildmusterFile = schrift.rahmenBildmusterFile
        copy.rahmenBildmusterGamma = schrift.rahmenBildmusterGamma
        copy.rahmenBrush = schrift.rahmenBrush
        copy.rahmenColor1 = schrift.rahmenColor1
        copy.rahmenColor2 = schrift.rahmenColor2
        copy.rahmenColor3 = schrift.rahmenColor3
        copy.rahmenColorWinkel = schrift.rahmenColorWinkel
        copy.rahmenFarbart = schrift.rahmenFarbart
        copy.rahmenHatchmuster = schrift.rahmenHatchmuster
        copy.rahmenLinienart = schrift.rahmenLinienart
        copy.rahmenSichtbar = schrift.rahmenSichtbar
        copy.rahmenStärke = schrift.rahmenStärke

        copy.schattenBildmuster = schrift.schattenBildmuster
        copy.schattenBildmusterFile = schrift.schattenBildmusterFile
        copy.schattenBildmusterGamma = schrift.schattenBildmusterGamma
        copy.schattenColor1 = schrift.schattenColor1
        copy.schattenColor2 = schrift.schattenColor2
        copy.schattenColor3 = schrift.schattenColor3
        copy.schattenColorWinkel = schrift.schattenColorWinkel
        copy.schattenFarbart = schrift.schattenFarbart
        copy.schattenHatchmuster = schrift.schattenHatchmuster
        copy.schattenLinienart = schrift.schattenLinienart
        copy.schattenRichtung = schrift.schattenRichtung
        copy.schattenSichtbar = schrift.schattenSichtbar
        copy.schattenStärke = schrift.schattenStärke
        copy.schattenVerlauf = schrift.schattenVerlauf
        copy.Sichtbar = schrift.Sichtbar
        copy.kreisförmig = schrift.kreisförmig
        copy.Size = schrift.Size
        copy.Strike = schrift.Strike
        copy.text = schrift.text
        copy.Underline = schrift.Underline
        copy.winkel = schrift.winkel
        copy.drehung90 = schrift.drehung90
        copy.dreiD = schrift.dreiD
        copy.gefüllt = schrift.gefüllt
        copy.transparent = schrift.transparent
        copy.stretch = schrift.stretch

        copy.rahmenTransparent = schrift.rahmenTransparent
        copy.rahmenStretch = schrift.rahmenStretch

        copy.SchattenTransparent = schrift.SchattenTransparent
        copy.SchattenStretch = schrift.SchattenStretch
        copy.dataBind = schrift.dataBind
        copy.dataTable = schrift.dataTable
        copy.stretchHeight = schrift.stretchHeight
    End Function
    ''' <summary>
    ''' Appends a new element with default styling at index count + 1 and links it to the frame
    ''' whose id is p_id. Defaults: fill visible in solid black, outline and shadow hidden, pattern
    ''' 1 with gamma 1 for all three parts, outline width 0.2, shadow offset 1 in direction 1, no
    ''' data binding and the text Text.
    ''' </summary>
    Public Sub neu(ByVal p_id As Integer)
        Dim ref As ClassSchrift
        ' count is raised before the ReDim so the array grows to indices 0 to count and the new
        ' element lands in the last slot.
        count = count + 1
        ReDim Preserve schrift(count)
        schrift(count) = New ClassSchrift
        ref = schrift(count)
        ref.StringformatAlignment = StringAlignment.Near
        ref.StringformatLinealignment = StringAlignment.Near
        ref.id = p_id
        ref.füllungColor1 = System.Drawing.Color.Black
        ref.füllungColor2 = System.Drawing.Color.Gray
        ref.füllungColor3 = System.Drawing.Color.White
        ref.füllungSichtbar = True
        ref.füllungBildmusterGamma = 1
        ref.füllungBildmusterFile = ""
        ref.füllungBildmuster = 1
        ref.füllungColorWinkel = 0
        ref.füllungFarbart = 1
        ref.füllungSichtbar = True
        ref.rahmenColor1 = System.Drawing.Color.Black
        ref.rahmenColor2 = System.Drawing.Color.Gray
        ref.rahmenColor3 = System.Drawing.Color.White
        ref.rahmenBrush = 0
        ref.rahmenColorWinkel = 0
        ref.rahmenFarbart = 1
        ref.rahmenLinienart = 0
        ref.rahmenSichtbar = False
        ref.rahmenBildmusterGamma = 1
        ref.rahmenBildmusterFile = ""
        ref.rahmenBildmuster = 1
        ref.rahmenStärke = 0.2
        ref.schattenFarbart = 1
        ref.schattenStärke = 1
        ref.schattenColor1 = System.Drawing.Color.LightGray
        ref.schattenColor2 = System.Drawing.Color.Black
        ref.schattenColor3 = System.Drawing.Color.White
        ref.schattenBildmuster = 1
        ref.schattenBildmusterGamma = 1
        ref.schattenBildmusterFile = ""
        ref.schattenColorWinkel = 0
        ref.schattenRichtung = 1
        ref.schattenSichtbar = False
        ref.kreisförmig = False
        ref.stretchHeight = False
        ref.fontName = "Times New Roman"
        ' The default size depends on sf.ProgrammName: 8 for one program name, 12 for all others.
        If sf.ProgrammName = "SF-Etikett" Then
            ref.Size = 8
        Else
            ref.Size = 12
        End If
        ref.text = "Text"
        ref.gefüllt = False
        ref.dataBind = 0
        ref.dataTable = 0
        ' Only the local reference is cleared; the element stays in schrift.
        ref = Nothing

    End Sub
    ''' <summary>
    ''' Draws this text element onto p_gr. It resolves the text, builds the font and applies the
    ''' frame transparency to the colours. Then it moves and rotates the graphics to the frame,
    ''' clips, and builds the glyph path. It draws shadow, fill and outline, and finally undoes the
    ''' transforms and restores opaque colours. On return p_gr's transform is back where it was, but
    ''' its clip has changed, and setStretchHeight may have changed its PageUnit.
    ''' </summary>
    Public Sub paint(ByVal p_gr As System.Drawing.Graphics)

        ' Works on a local copy so token and data substitutions never change the stored text.
        Dim txt As String = text

        Dim winke1 As Single, winke2 As Single
        Dim o_font As Font
        Dim m_transform As Matrix
        Dim m_transformMuster As Matrix
        Dim m_transformSchatten As Matrix
        Dim m_verformung As Matrix
        Dim m_verformungRahmen As Matrix
        Dim gp As GraphicsPath
        Dim gp_transform As Matrix
        Dim roundPath As GraphicsPath
        Dim transformSchatten As Matrix
        Dim r As RectangleF
        Dim rBuffer As RectangleF
        Dim st_f As System.Drawing.FontStyle
        Dim strFormat As StringFormat
        Dim idex As Integer
        Dim alphaBuffer As Integer
        Dim avt As String
        Dim avi As Int16
        Dim av_rx As Single
        Dim av_ry As Single
        Dim av_dx As Single
        Dim av_dy As Single
        Dim av_region As Region
        Dim r1 As RectangleF, r2 As RectangleF
        Dim av_dh As Single
        Dim u_b As RectangleF
        Dim av_Path As GraphicsPath
        Dim origPoints(), newPoints() As PointF
        Dim newPath As GraphicsPath
        Dim av_matrix As Matrix

        Dim av_dr, av_dv, av_cx, av_cy, av_h As Single
        Dim av_tumfang As Single
        Dim av_i4 As Integer
        Dim av_brush As Brush
        Dim av_maxStaerke As Single
        Dim av_matrixSchatten As Matrix
        Dim av_pathSchatten As GraphicsPath
        Dim av_brushSchatten As Brush
        Dim av_lineGradientBruschSchatten As LinearGradientBrush
        Dim av_lineGradientBruschSchattenV As LinearGradientBrush
        Dim av_lineGradientBruschSchattend1 As LinearGradientBrush
        Dim av_lineGradientBruschSchattend2 As LinearGradientBrush
        Dim av_ia As ImageAttributes
        Dim av_brushImageSchatten As TextureBrush
        Dim av_faktorSchatten As Decimal
        Dim av_str As String
        Dim av_e As Exception
        Dim av_bm As Bitmap
        Dim av_m As ColorMatrix
        Dim av_pathGradientBruschSchatten As PathGradientBrush
        Dim av_hatchBrushSchatten As HatchBrush
        Dim av_bruschSchattenÜbergang As Integer
        Dim av_bruschSchattenÜbergangStep As Single
        Dim av_roundPathSchatten As GraphicsPath
        Dim av_lbs As Integer
        Dim av_lbe As Integer
        Dim av_lbSchatten As SolidBrush
        Dim av_r, av_g, av_b, av_z As Integer
        Dim av_maxzoom As Single
        Dim av_maxCount As Integer
        Dim av_f As Color
        Dim av_t As Integer

        Dim av_brushFüllung As Brush
        Dim av_lineGradientBruschFüllung As LinearGradientBrush
        Dim av_lineGradientBruschFüllungV As LinearGradientBrush
        Dim av_lineGradientBruschFüllungd1 As LinearGradientBrush
        Dim av_lineGradientBruschFüllungd2 As LinearGradientBrush
        Dim av_str1 As String
        Dim av_e1 As Exception
        Dim av_ia1 As ImageAttributes
        Dim av_brushImageFüllung As TextureBrush
        Dim av_faktorFüllung As Decimal
        Dim av_bm1 As Bitmap
        Dim av_m1 As ColorMatrix
        Dim av_pathGradientBruschFüllung As PathGradientBrush
        Dim av_hatchBrushFüllung As HatchBrush
        Dim av_penRahmen As Pen
        Dim av_ia2 As ImageAttributes
        Dim av_brushImageRahmen As TextureBrush
        Dim av_faktorRahmen As Decimal
        Dim av_str2 As String
        Dim av_e2 As Exception

        Dim av_bm2 As Bitmap
        Dim av_m2 As ColorMatrix
        Dim av_pathGradientBruschRahmen As PathGradientBrush
        Dim av_hatchBrushRahmen As HatchBrush
        '# Daten Bindung
        Dim av_time1, av_time2 As System.DateTime
        Dim av_i1 As Integer
        Dim av_i2 As Int16
        Dim av_c1 As Color
        Dim av_rahmen As ClassRahmen
        Dim av_gf1 As PointF
        Dim av_gf2 As SizeF
        Dim av_gf3 As PointF
        Dim av_i3 As Integer
        Dim av_grectf1 As RectangleF
        Dim av_grectf2 As RectangleF
        Dim av_gf4 As PointF
        Dim av_gf5 As PointF
        Dim av_grectf3 As RectangleF
        Dim av_i5 As Integer
        Dim av_i6 As Integer
        Dim av_rect1 As Rectangle
        Dim av_c2() As Color
        Dim av_rahmen1 As ClassRahmen
        Dim av_i7 As Integer
        Dim av_i8 As Integer
        Dim av_i9 As Integer
        Dim av_c3 As Color
        Dim av_i10 As Integer
        Dim av_i11 As Integer

        Dim av_i12 As Integer
        Dim av_i13 As Integer
        Dim av_p1() As PointF


        '##########################################################################




        If text = "test" Then
            text = text
        End If
        ' A bound element draws a data value or a placeholder. When printing, or under one of the
        ' listed program names, it reads row prg.dataIndex of column dataBind - 1. Otherwise it
        ' shows #Data, the column name and #, so dataBind 2 over a column named Name shows
        ' #DataName#.
        If dataBind > 0 Then
            If prg.drucken Or sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Or sf.ProgrammName = "SF-Rechnung" Or sf.programmname = "SF-Ordnerbeschriftung" Or sf.programmname = "SF-Briefkopf" Then
                ' With no rows the text stays empty: the ? mark further down is only for unbound
                ' elements, and shadow and fill are skipped for empty text.
                If prg.dataset.Tables(0).Rows.Count > 0 Then
                    txt = CStr(prg.dataset.Tables(0).Rows.Item(prg.dataIndex).Item(dataBind - 1))
                    ' An empty value is replaced by the column placeholder only on screen and only
                    ' while the setting AnsichtLeerfeldbezeichungVisiten is on; when printing it
                    ' stays empty.
                    If txt = "" And Not prg.drucken And My.Settings.AnsichtLeerfeldbezeichungVisiten Then
                        txt = "#Data" + prg.dataset.Tables(0).Columns(dataBind - 1).ColumnName + "#"
                    End If
                Else
                    txt = ""
                End If
            Else
                txt = "#Data" + prg.dataset.Tables(0).Columns(dataBind - 1).ColumnName + "#"
            End If
        Else
            '#############################################################################################
            '## Globale Sprachelemente übersetzen

            avt = "#" + sprache.GetString("Datum") + "#"
            ' Unbound text gets token substitution. Each token is # plus sprache.GetString(key)
            ' plus #, looked up by a case-sensitive InStr; a position above 0 means found, and
            ' Replace swaps every occurrence. Example: if GetString returns Jahr for the key Jahr,
            ' the text Stand #Jahr# becomes Stand followed by the current year.
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                av_time1 = Date.Today
                av_time2 = av_time1.Date()
                ' ToShortDateString follows the current culture, so the same document shows a
                ' different date layout on differently configured machines.
                txt = Replace(txt, avt, av_time2.ToShortDateString)
            End If
            avt = "#" + sprache.GetString("Tag") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                av_time1 = Date.Today
                av_i1 = av_time1.Day
                txt = Replace(txt, avt, av_i1.ToString)
            End If
            avt = "#" + sprache.GetString("Monat") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                av_time1 = Today
                av_time2 = av_time1.Date()
                txt = Replace(txt, avt, av_time2.ToString("MMMM"))
            End If
            avt = "#" + sprache.GetString("Jahr") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                av_time1 = Date.Today
                av_i1 = av_time1.Year
                txt = Replace(txt, avt, av_i1.ToString)
            End If
            avt = "#" + sprache.GetString("Zeit") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                ' Now rather than Today, because the time part is needed; t is the short time
                ' pattern of the current culture.
                av_time1 = Now
                txt = Replace(txt, avt, av_time1.ToString("t"))
            End If
            avt = "#" + sprache.GetString("Wochentag") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then

                av_time1 = Date.Today
                ' "dddd" gives the full day name in the current culture, as "MMMM" the month name.
                txt = Replace(txt, avt, av_time1.ToString("dddd"))
            End If
            avt = "#" + sprache.GetString("Seriennummer") + "#"
            av_dh = InStr(txt, avt, CompareMethod.Binary)
            If av_dh > 0 Then
                txt = Replace(txt, avt, CStr(prg.seriennummer))
            End If
            ' When printing, each #Data token made from a column name in free text is replaced by
            ' that column's value in row prg.dataIndex, so unbound text can mix fixed words and
            ' data; on screen the tokens stay visible.
            If prg.drucken Then
                For avi = 0 To prg.dataset.Tables(0).Columns.Count - 1
                    avt = "#Data" + prg.dataset.Tables(0).Columns(avi).ColumnName + "#"
                    av_dh = InStr(txt, avt, CompareMethod.Binary)
                    If av_dh > 0 Then
                        txt = Replace(txt, avt, CStr(prg.dataset.Tables(0).Rows.Item(prg.dataIndex).Item(avi)))
                    End If
                Next avi
            End If
            '#############################################################################################
        End If
        r = New RectangleF
        st_f = New System.Drawing.FontStyle
        ' Styles combine bitwise starting from Regular, which is 0; Bold together with Italic
        ' gives Bold Or Italic.
        st_f = Drawing.FontStyle.Regular
        If Italic Then
            st_f = st_f Or Drawing.FontStyle.Italic
        End If

        If Bold Then
            st_f = st_f Or Drawing.FontStyle.Bold
        End If

        If Underline Then
            st_f = st_f Or Drawing.FontStyle.Underline
        End If
        If Strike Then
            st_f = st_f Or Drawing.FontStyle.Strikeout
        End If
        ' Runs before the font is made, so the Size it derives from the frame height is the one
        ' drawn; the new Size stays on the element and is saved with it.
        If stretchHeight Then
            setStretchHeight(p_gr, rahmen(rahmen(0).getIndex(id)).höhe)
        End If
        '--- Font erzeugen
        o_font = New System.Drawing.Font(fontName, Size * anzeige.zoom, st_f)

        m_transform = New Matrix
        m_transformMuster = New Matrix
        m_transformSchatten = New Matrix
        m_verformung = New Matrix
        ' alphaBuffer is the frame's transparenz, or 255 when its effects are off; transparenz
        ' 128, for example, gives every colour below alpha 128 for this paint.
        alphaBuffer = rahmen(rahmen(0).getIndex(id)).transparenz
        If Not rahmen(rahmen(0).getIndex(id)).effekteSichtbar Then
            alphaBuffer = 255
        End If
        ' FromArgb(alpha, colour) keeps the RGB values and replaces only the alpha; the result is
        ' written back into the property, so every brush built below picks it up.
        füllungColor1 = System.Drawing.Color.FromArgb(alphaBuffer, füllungColor1)
        füllungColor2 = System.Drawing.Color.FromArgb(alphaBuffer, füllungColor2)
        füllungColor3 = System.Drawing.Color.FromArgb(alphaBuffer, füllungColor3)

        rahmenColor1 = System.Drawing.Color.FromArgb(alphaBuffer, rahmenColor1)
        rahmenColor2 = System.Drawing.Color.FromArgb(alphaBuffer, rahmenColor2)
        rahmenColor3 = System.Drawing.Color.FromArgb(alphaBuffer, rahmenColor3)

        schattenColor1 = System.Drawing.Color.FromArgb(alphaBuffer, schattenColor1)
        schattenColor2 = System.Drawing.Color.FromArgb(alphaBuffer, schattenColor2)
        schattenColor3 = System.Drawing.Color.FromArgb(alphaBuffer, schattenColor3)

        gp_transform = New Matrix
        ' r is the frame rectangle in the caller's coordinates; the rotation branches below move
        ' the origin onto the frame and set r's position to 0, 0.
        r = rahmen(rahmen(0).getIndex(id)).rect
        rBuffer = r
        ' The quarter-turn setting wins over winkel: with drehung90 above 0 the winkel branch is
        ' skipped both here and at the end of paint.
        If drehung90 > 0 Then
            p_gr.TranslateTransform(r.X, r.Y)
            ' A quarter turn lays the text along the frame, so its box has the frame's height as
            ' width and the frame's width as height.
            If drehung90 = 90 Or drehung90 = 270 Then r.Size = New SizeF(r.Height, r.Width)
            ' Translate by the frame width (the turned box's height), then rotate 90 degrees: the
            ' rotated content's top-left lands on the frame's top-right corner, so turned text still
            ' sits inside the frame. For 180 the offset is width and height; for 270 it is the
            ' frame height along y.
            If drehung90 = 90 Then
                p_gr.TranslateTransform(r.Height, 0)
                p_gr.RotateTransform(90)

            Else
                If drehung90 = 180 Then
                    p_gr.TranslateTransform(r.Width, r.Height)
                    p_gr.RotateTransform(180)
                Else
                    If drehung90 = 270 Then
                        p_gr.TranslateTransform(0, r.Width)
                        p_gr.RotateTransform(270)
                    End If

                End If
            End If
            ' From here on r is expressed in the moved and rotated coordinates, with its corner at
            ' the new origin.
            r.X = 0
            r.Y = 0
        Else
            ' Rotates by -winkel about the frame centre. av_rx and av_ry are where the centre
            ' offset (half width, half height) lands after the rotation, and av_dx, av_dy shift it
            ' back. Example: frame 40 by 20 and winkel 90 give av_rx = 10 and av_ry = -20, so
            ' av_dx = 10 and av_dy = 30; the rotated centre (10, -20) plus (10, 30) is again (20,
            ' 10).
            If winkel > 0 Then
                winke1 = r.Width / 2
                winke2 = r.Height / 2

                av_rx = winke1 * Math.Cos(Math.PI * winkel / 180) + winke2 * Math.Sin(Math.PI * winkel / 180)
                av_ry = winke1 * Math.Sin(Math.PI * -winkel / 180) + winke2 * Math.Cos(Math.PI * -winkel / 180)
                av_dx = (r.Width / 2) - av_rx
                av_dy = (r.Height / 2) - av_ry
                p_gr.TranslateTransform(r.X, r.Y)
                p_gr.TranslateTransform(av_dx, av_dy)
                ' Graphics transforms prepend, so points are rotated first, then shifted by av_dx,
                ' av_dy and then by the frame position; the end of paint undoes these three steps
                ' in reverse.
                p_gr.RotateTransform(-winkel)
                r.X = 0
                r.Y = 0
            End If
        End If

        gp = New GraphicsPath

        gp_transform = New Matrix

        ' Intersect keeps any clip the caller set and adds the frame box in the current
        ' coordinates.
        p_gr.SetClip(r, System.Drawing.Drawing2D.CombineMode.Intersect)

        ' A clip shape cuts a hole into the text: the clip path is cloned, scaled to clipProzente
        ' percent of the frame and placed by clipPosition on a 3 by 3 grid. On that grid 2, 5 and
        ' 8 centre horizontally, 3, 6 and 9 sit right, 4, 5 and 6 centre vertically, and 7, 8 and
        ' 9 sit at the bottom.
        With rahmen(rahmen(0).getIndex(id))
            If .clipProzente > 0 Then
                ' Cloning leaves the shared prg.pathClip entry untouched when gp is transformed
                ' below.
                gp = CType(prg.pathClip(.clipPath).Clone, GraphicsPath)

                gp_transform.Translate(r.X, r.Y)
                ' Matrix Translate and Scale prepend as well, so the path is scaled first and
                ' these offsets stay in frame units. Example: breite 50, clipProzente 40 and
                ' clipPosition 3 give a scale of 50 / 100 / 100 × 40 = 0.2 and an offset of 50 -
                ' 20 + 1 = 31, so a path 100 units wide ends up 20 wide starting 31 units from r's
                ' left edge.
                If .clipPosition = 2 Or .clipPosition = 5 Or .clipPosition = 8 Then
                    gp_transform.Translate(.breite / 2 - ((.breite / 100) * .clipProzente / 2), 0)
                End If
                If .clipPosition = 4 Or .clipPosition = 5 Or .clipPosition = 6 Then
                    gp_transform.Translate(0, .höhe / 2 - ((.höhe / 100) * .clipProzente / 2))
                End If
                If .clipPosition = 3 Or .clipPosition = 6 Or .clipPosition = 9 Then
                    gp_transform.Translate(.breite - ((.breite / 100) * .clipProzente) + 1, 0)
                End If
                If .clipPosition = 7 Or .clipPosition = 8 Or .clipPosition = 9 Then
                    gp_transform.Translate(0, .höhe - ((.höhe / 100) * .clipProzente) + 1)
                End If
                gp_transform.Scale(((.breite / 100) / 100) * .clipProzente, ((.höhe / 100) / 100) * .clipProzente)

                gp.Transform(gp_transform)
                av_region = New Region
                av_region.Exclude(gp)
                av_region.Complement(r)
                ' Exclude removes the placed shape from the clip, so glyph parts under it are not
                ' drawn.
                p_gr.SetClip(gp, System.Drawing.Drawing2D.CombineMode.Exclude)
            End If
        End With
        ' Only unbound elements on screen get the ? mark; a bound element without data and every
        ' printed element stay empty.
        If txt = "" And Not prg.drucken And dataBind = 0 Then

            txt = "?"
        End If

        ' Rectangle of the frame, used as the shape of the path-gradient brushes for fill and
        ' outline (kind 8), so those gradients centre on the frame rather than on the glyphs.
        av_Path = New GraphicsPath

        roundPath = New GraphicsPath
        av_Path.AddRectangle(r)
        gp = New GraphicsPath
        strFormat = New StringFormat()
        strFormat.Alignment = StringformatAlignment
        strFormat.LineAlignment = StringformatLinealignment
        ' Printing cuts overflowing text at a character; the screen shows an ellipsis instead.
        If prg.drucken Then
            strFormat.Trimming = StringTrimming.Character
        Else
            strFormat.Trimming = StringTrimming.EllipsisCharacter
        End If

        ' NoClip lets glyphs run past the layout box while the graphics clip to r still applies;
        ' filled and height-stretched text keep the default clipping.
        If Not gefüllt And Not stretchHeight Then
            strFormat.FormatFlags = StringFormatFlags.NoClip
        End If
        ' For gefüllt the text is laid out in a box of its own measured size at r's corner, so the
        ' glyph bounds follow the text and can be stretched onto r further down.
        If gefüllt Then
            rBuffer = New RectangleF
            rBuffer.Location = r.Location
            rBuffer.Size = p_gr.MeasureString(txt, o_font)
            ' The em size is the zoomed font size converted by sf.ZollinMM and then divided by
            ' anzeige.zoom, which cancels the zoom applied to o_font, so the path is built
            ' unzoomed; em size and box are multiplied by 100 for the reason noted below.
            gp.AddString(txt, o_font.FontFamily, o_font.Style, sf.ZollinMM(o_font.Size * 0.013888888888888888) / anzeige.zoom * 100, New RectangleF(rBuffer.X * 100, rBuffer.Y * 100, rBuffer.Width * 100, rBuffer.Height * 100), strFormat)
        Else
            ' Unfilled text is laid out in the frame box r itself, at the same hundredfold scale.
            gp.AddString(txt, o_font.FontFamily, o_font.Style, sf.ZollinMM(o_font.Size * 0.013888888888888888) / anzeige.zoom * 100, New RectangleF(r.X * 100, r.Y * 100, r.Width * 100, r.Height * 100), strFormat)
        End If
        ' libgdiplus (Mono) rounds the letter steps of a path to whole units of its em size, so at
        ' an em of a few millimetres the letters run into each other. The text is therefore laid
        ' out 100 times as large and scaled back.
        gp.Transform(New Matrix(0.01!, 0, 0, 0.01!, 0, 0))


        ' For strings, > "" holds for any non-empty text; empty text skips shadow and fill, and
        ' the outline then strokes an empty path.
        If txt > "" Then
            ' Circular text: the line is laid out at the origin, then every point is bent onto a
            ' circle, x becoming an angle and y a distance inward from the outer rim. The result
            ' is scaled so the circle's bounding square fills the frame, which makes it an ellipse
            ' in a frame that is not square.
            If kreisförmig Then
                roundPath.AddString(txt, o_font.FontFamily, o_font.Style, sf.ZollinMM(o_font.Size * 0.013888888888888888) / anzeige.zoom * 100, New PointF(0, 0), New StringFormat())
                roundPath.Transform(New Matrix(0.01!, 0, 0, 0.01!, 0, 0))
                ' These assignments change the stored properties, so the element keeps Near
                ' alignment after paint and save writes it that way.
                StringformatAlignment = StringAlignment.Near
                StringformatLinealignment = StringAlignment.Near

                u_b = roundPath.GetBounds
                origPoints = roundPath.PathPoints
                av_dr = u_b.Width + u_b.X
                av_dv = u_b.Height + u_b.Y
                ' av_dr, the right edge of the text, serves as the circumference: av_dr / 2 / π is
                ' the inner radius, and adding the text height av_dv gives the outer radius
                ' av_tumfang. Example: text 62.8 wide and 10 high gives inner radius 10, outer
                ' radius 20 and centre (20, 20).
                av_tumfang = (av_dr / 2) / Math.PI + av_dv
                av_cx = av_tumfang
                av_cy = av_tumfang
                For av_i4 = 0 To origPoints.GetUpperBound(0)
                    ' The angle grows linearly over one full turn from the text start to av_dr,
                    ' plus a constant 180 added before Cos and Sin, which work in radians; the
                    ' radius av_tumfang - y puts glyph tops at y 0 on the outer rim.
                    av_h = origPoints(av_i4).X * 2 * Math.PI / av_dr + 180
                    origPoints(av_i4).X = av_cx + ((av_tumfang - origPoints(av_i4).Y) * Math.Cos(av_h))
                    origPoints(av_i4).Y = av_cy + ((av_tumfang - origPoints(av_i4).Y) * Math.Sin(av_h))
                Next av_i4
                newPath = New GraphicsPath(origPoints, gp.PathTypes)
                av_matrix = New Matrix
                av_matrix.Translate(r.X, r.Y)
                ' The circle spans 2 × av_tumfang, so dividing frame width and height by that maps
                ' it onto the frame; av_tumfang 20 in a frame 60 by 40 gives factors 1.5 and 1.
                av_matrix.Scale(rahmen(rahmen(0).getIndex(id)).rect.Width / (2 * av_tumfang), rahmen(rahmen(0).getIndex(id)).rect.Height / (2 * av_tumfang))
                newPath.Transform(av_matrix)
                gp = CType(newPath.Clone, GraphicsPath)
            End If


            ' Stretches the glyphs to fill r: Matrix(rect, points) maps the path bounds' top-left,
            ' top-right and bottom-left corners onto those of r, ignoring the aspect ratio.
            ' Example: bounds 30 by 5 in a frame 60 by 20 are scaled by 2 across and 4 down.
            If gefüllt Then
                av_p1 = New PointF(2) {}
                av_p1(0) = New PointF(r.X, r.Y)
                av_p1(1) = New PointF(r.X + r.Width, r.Y)
                av_p1(2) = New PointF(r.X, r.Y + r.Height)
                gp.Transform(New Matrix(gp.GetBounds, av_p1))
            End If

            '##############################################################################################################################
            '### Einstellen des Maximum

            r1 = gp.GetBounds
            av_maxStaerke = rahmen(rahmen(0).getIndex(id)).verformungStärke
            av_maxStaerke = 5
            '#########################################################################################
            '### Schatten
            If schattenSichtbar Then
                'https://www.experts-exchange.com/questions/23653740/C-and-GDI-graphicspath-shadow-effect.html
                av_pathSchatten = New GraphicsPath
                ' Shadow: a copy of the glyph path is offset by schattenStärke towards
                ' schattenRichtung, with y growing downward: 1 down right, 2 down left, 3 up left,
                ' 4 up right, 5 right, 6 down, 7 left, 8 up; other values leave it in place. A
                ' graded shadow (schattenVerlauf) skips this offset and moves one copy per step
                ' further down.
                av_pathSchatten = CType(gp.Clone, GraphicsPath)

                transformSchatten = New Matrix
                If Not schattenVerlauf Then
                    Select Case schattenRichtung
                        Case 1
                            transformSchatten.Translate(schattenStärke, schattenStärke)
                            rBuffer.X += schattenStärke
                            rBuffer.Y += schattenStärke
                        Case 2
                            transformSchatten.Translate(-schattenStärke, schattenStärke)
                            rBuffer.X -= schattenStärke
                            rBuffer.Y += schattenStärke
                        Case 3
                            transformSchatten.Translate(-schattenStärke, -schattenStärke)
                            rBuffer.X -= schattenStärke
                            rBuffer.Y -= schattenStärke
                        Case 4
                            transformSchatten.Translate(schattenStärke, -schattenStärke)
                            rBuffer.X += schattenStärke
                            rBuffer.Y -= schattenStärke
                        Case 5
                            transformSchatten.Translate(schattenStärke, 0)
                            rBuffer.X += schattenStärke
                        Case 6
                            transformSchatten.Translate(0, schattenStärke)
                            rBuffer.Y += schattenStärke
                        Case 7
                            transformSchatten.Translate(-schattenStärke, 0)
                            rBuffer.X -= schattenStärke
                        Case 8
                            transformSchatten.Translate(0, -schattenStärke)
                            rBuffer.Y -= schattenStärke


                    End Select
                    av_pathSchatten.Transform(transformSchatten)
                End If


                ' Brush kinds shared by shadow, fill and outline: 1 solid, 2 to 5 linear gradient
                ' horizontal, vertical, forward and backward diagonal, 6 hatch, 7 picture, 8 path
                ' gradient. Any other kind, or a picture that cannot be loaded, leaves
                ' Brushes.Black. Shadow gradients span the bounds of the shadow path.
                av_brushSchatten = Brushes.Black
                Select Case schattenFarbart
                    Case 1
                        av_brushSchatten = New SolidBrush(schattenColor1)
                    Case 2
                        av_lineGradientBruschSchatten = New LinearGradientBrush(CType(av_pathSchatten, Drawing2D.GraphicsPath).GetBounds(), schattenColor1, schattenColor2, Drawing2D.LinearGradientMode.Horizontal)
                        av_brushSchatten = av_lineGradientBruschSchatten
                    Case 3
                        av_lineGradientBruschSchattenV = New LinearGradientBrush(CType(av_pathSchatten, Drawing2D.GraphicsPath).GetBounds(), schattenColor1, schattenColor2, Drawing2D.LinearGradientMode.Vertical)
                        av_brushSchatten = av_lineGradientBruschSchattenV
                    Case 4
                        av_lineGradientBruschSchattend1 = New LinearGradientBrush(CType(av_pathSchatten, Drawing2D.GraphicsPath).GetBounds(), schattenColor1, schattenColor2, Drawing2D.LinearGradientMode.ForwardDiagonal)
                        av_brushSchatten = av_lineGradientBruschSchattend1
                    Case 5
                        av_lineGradientBruschSchattend2 = New LinearGradientBrush(CType(av_pathSchatten, Drawing2D.GraphicsPath).GetBounds(), schattenColor1, schattenColor2, Drawing2D.LinearGradientMode.BackwardDiagonal)
                        av_brushSchatten = av_lineGradientBruschSchattend2
                    Case 7
                        Try

                            ' Picture source: pattern number 0 with an existing file loads that
                            ' file; otherwise, while nothing is cached, a numbered pattern file is
                            ' used. When printing the picture is loaded at full size, on screen
                            ' through sf.bildVerkleinern with r. The result is cached in
                            ' imageSchatten, so this load runs only while that cache is empty.
                            If schattenBildmuster = 0 And IO.File.Exists(schattenBildmusterFile) And IsNothing(Me.imageSchatten) Then
                                If prg.drucken Then
                                    Me.imageSchatten = Image.FromFile(sf.datei(schattenBildmusterFile))
                                Else
                                    Me.imageSchatten = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(schattenBildmusterFile)), r)
                                End If
                            Else
                                If IsNothing(Me.imageSchatten) Then
                                    ' A missing user file or a number above prg.countMuster falls
                                    ' back to pattern 1, and this number is stored on the element
                                    ' and saved with it.
                                    If schattenBildmuster = 0 Or schattenBildmuster > prg.countMuster Then
                                        schattenBildmuster = 1
                                    End If

                                    ' The number is zero-padded to four digits, so 7 gives
                                    ' SF_Muster0007.jpg under prg.pfadMuster.
                                    av_str = CStr(schattenBildmuster)
                                    Do While Len(av_str) < 4
                                        av_str = "0" + av_str
                                    Loop
                                    av_str = "\SF_Muster" + av_str + ".jpg"
                                    If IO.File.Exists(prg.pfadMuster + av_str) Then
                                        If prg.drucken Then
                                            Me.imageSchatten = Image.FromFile(sf.datei(prg.pfadMuster + av_str))
                                        Else
                                            Me.imageSchatten = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(prg.pfadMuster + av_str)), r)
                                        End If
                                    End If
                                End If
                            End If
                        Catch av_e

                        End Try
                        ' Any exception while loading is swallowed by the empty Catch above;
                        ' without a cached picture the brush stays black.
                        If Not IsNothing(Me.imageSchatten) Then
                            av_ia = New ImageAttributes()
                            ' Gamma comes from schattenBildmusterGamma; neu's default of 1 leaves
                            ' the picture's tones unchanged.
                            av_ia.SetGamma(schattenBildmusterGamma)
                            ' The colour of the top-left pixel becomes transparent wherever it
                            ' occurs in the picture; a temporary Bitmap copy is made to read that
                            ' pixel and disposed right after.
                            If SchattenTransparent Then
                                av_bm = New Bitmap(Me.imageSchatten)
                                av_ia.SetColorKey(av_bm.GetPixel(0, 0),
                                        av_bm.GetPixel(0, 0))
                                av_bm.Dispose()

                            End If
                            If rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255 Then

                                av_m = New ColorMatrix()
                                ' Matrix33 scales the picture's alpha by 1 - (255 - alpha) / 256,
                                ' so alpha 128 gives about 0.50 and 255 gives 1; this runs only
                                ' while the frame's effects are on and its transparenz is below
                                ' 255.
                                av_m.Matrix33 = CSng(1 - (255 - alphaBuffer) / 256)

                                av_ia.SetColorMatrix(av_m)

                            End If
                            '############################

                            av_brushImageSchatten = New TextureBrush(Me.imageSchatten, New Rectangle(0, 0, Me.imageSchatten.Width, Me.imageSchatten.Height), av_ia)

                            ' Cover scaling takes the larger of the width ratio and the height
                            ' ratio, so one tile is at least as large as the text in both
                            ' directions. Example: text 60 by 10 and a picture 30 by 30 give
                            ' ratios 2 and 0.33, factor 2, tile 60 by 60. The width comes from gp
                            ' and the height from the shadow path, which have the same size.
                            av_faktorSchatten = CType(CType(gp.GetBounds.Width, Single) / CType(Me.imageSchatten.Width, Single), Decimal)

                            If CType(av_faktorSchatten, Single) < CType(av_pathSchatten.GetBounds.Height / CType(Me.imageSchatten.Height, Single), Single) Then
                                av_faktorSchatten = CType(CType(av_pathSchatten.GetBounds.Height, Single) / CType(Me.imageSchatten.Height, Single), Decimal)

                            End If
                            ' The tile starts at the path's top-left corner; since Matrix calls
                            ' prepend, the scale acts before this shift. With SchattenStretch the
                            ' picture is instead stretched to the frame size, each axis on its
                            ' own.
                            m_transformSchatten.Translate(av_pathSchatten.GetBounds.X, av_pathSchatten.GetBounds.Y)
                            If SchattenStretch Then
                                m_transformSchatten.Scale((CType(r.Width, Single) / CType(Me.imageSchatten.Width, Single)), (CType(r.Height, Single) / CType(Me.imageSchatten.Height, Single)))
                            Else
                                m_transformSchatten.Scale(CType(av_faktorSchatten, Single), CType(av_faktorSchatten, Single))
                            End If
                            av_brushImageSchatten.Transform = sf.pinselMatrix(m_transformSchatten, p_gr)

                            av_brushSchatten = av_brushImageSchatten
                        End If

                    Case 8
                        ' Path gradient from schattenColor1 at the centre of the shadow glyphs to
                        ' schattenColor2 along their outline.
                        av_pathGradientBruschSchatten = New PathGradientBrush(av_pathSchatten)
                        av_pathGradientBruschSchatten.CenterColor() = schattenColor1
                        av_pathGradientBruschSchatten.WrapMode = WrapMode.Tile
                        av_pathGradientBruschSchatten.SurroundColors() = New Color() {schattenColor2}
                        av_brushSchatten = CType(av_pathGradientBruschSchatten, Brush)
                    Case 6
                        ' Hatch lines in schattenColor1 over a schattenColor2 background.
                        av_hatchBrushSchatten = New HatchBrush(CType(schattenHatchmuster, System.Drawing.Drawing2D.HatchStyle), schattenColor1, schattenColor2)
                        av_brushSchatten = CType(av_hatchBrushSchatten, Brush)
                End Select
                If TypeOf av_brushSchatten Is LinearGradientBrush Then CType(av_brushSchatten, LinearGradientBrush).Transform = sf.pinselMatrix(CType(av_brushSchatten, LinearGradientBrush).Transform, p_gr)
                av_rahmen = rahmen(rahmen(0).getIndex(id))
                If Not IsNothing(av_brushSchatten) Then
                    ' The clip moves by the same offset as the shadow, so the shadow is cut at the
                    ' shifted frame edge rather than at the original one.
                    Select Case schattenRichtung
                        Case 1
                            p_gr.TranslateClip(schattenStärke, schattenStärke)
                        Case 2
                            p_gr.TranslateClip(-schattenStärke, schattenStärke)
                        Case 3
                            p_gr.TranslateClip(-schattenStärke, -schattenStärke)
                        Case 4
                            p_gr.TranslateClip(schattenStärke, -schattenStärke)
                        Case 5
                            p_gr.TranslateClip(schattenStärke, 0)
                        Case 6
                            p_gr.TranslateClip(0, schattenStärke)
                        Case 7
                            p_gr.TranslateClip(-schattenStärke, 0)
                        Case 8
                            p_gr.TranslateClip(0, -schattenStärke)
                    End Select

                    ' A plain shadow is one fill; a graded shadow is a series of fills, each moved
                    ' a step closer to the glyphs.
                    If Not schattenVerlauf Then
                        sf.pfadFüllen(av_brushSchatten, av_pathSchatten, p_gr)
                    Else
                        ' In graded mode only kinds 1 and 2 are honoured; larger kinds are set to
                        ' 2 on the element itself, so the change stays and is saved.
                        If schattenFarbart > 2 Then
                            schattenFarbart = 2
                        End If
                        ' The step count is 1 plus schattenStärke converted by sf.MMinZoll, times
                        ' the larger of p_gr.DpiX and DpiY, times anzeige.zoom, rounded when it is
                        ' assigned to the Integer; the step width below is the offset covered by
                        ' one step.
                        av_bruschSchattenÜbergang = 1 + (sf.MMinZoll(schattenStärke) * Math.Max(p_gr.DpiX, p_gr.DpiY)) * anzeige.zoom
                        av_bruschSchattenÜbergangStep = schattenStärke / av_bruschSchattenÜbergang
                        av_roundPathSchatten = CType(av_pathSchatten.Clone, GraphicsPath)
                        ' The path is cloned afresh and the matrix reset on every step, so offsets
                        ' never add up across steps. Later fills paint over earlier ones, so the
                        ' copy on the glyphs ends on top.
                        For av_lbs = 0 To av_bruschSchattenÜbergang
                            av_pathSchatten = CType(av_roundPathSchatten.Clone, GraphicsPath)
                            transformSchatten.Reset()
                            Select Case schattenRichtung
                                Case 1
                                    transformSchatten.Translate(schattenStärke, schattenStärke)
                                    ' Each case applies the full offset and then moves back
                                    ' towards the glyphs by av_lbs steps; strength 2 with 4 steps
                                    ' gives offsets 2, 1.5, 1, 0.5 and 0 for direction 5.
                                    transformSchatten.Translate(-(av_bruschSchattenÜbergangStep * av_lbs), -(av_bruschSchattenÜbergangStep * av_lbs))
                                Case 2
                                    transformSchatten.Translate(-schattenStärke, schattenStärke)
                                    transformSchatten.Translate((av_bruschSchattenÜbergangStep * av_lbs), -av_bruschSchattenÜbergangStep * av_lbs)
                                Case 3
                                    transformSchatten.Translate(-schattenStärke, -schattenStärke)
                                    transformSchatten.Translate(av_bruschSchattenÜbergangStep * av_lbs, av_bruschSchattenÜbergangStep * av_lbs)
                                Case 4
                                    transformSchatten.Translate(schattenStärke, -schattenStärke)
                                    transformSchatten.Translate(-av_bruschSchattenÜbergangStep * av_lbs, av_bruschSchattenÜbergangStep * av_lbs)
                                Case 5
                                    transformSchatten.Translate(schattenStärke, 0)
                                    transformSchatten.Translate(-av_bruschSchattenÜbergangStep * av_lbs, 0)
                                Case 6
                                    transformSchatten.Translate(0, schattenStärke)
                                    transformSchatten.Translate(0, -av_bruschSchattenÜbergangStep * av_lbs)
                                Case 7
                                    transformSchatten.Translate(-schattenStärke, 0)
                                    transformSchatten.Translate(av_bruschSchattenÜbergangStep * av_lbs, 0)
                                Case 8
                                    transformSchatten.Translate(0, -schattenStärke)
                                    transformSchatten.Translate(0, av_bruschSchattenÜbergangStep * av_lbs)
                            End Select
                            av_pathSchatten.Transform(transformSchatten)
                            ' Kind 2 blends from schattenColor2 at step 0 to schattenColor1 at the
                            ' last step: channel = c1 + (c2 - c1) / steps × (steps - av_lbs).
                            ' Example: 4 steps, red 200 in colour 1 and 0 in colour 2 give 0, 50,
                            ' 100, 150 and 200. Alpha is fixed at 255 here, so the frame
                            ' transparency does not reach these step colours; kind 1 reuses its
                            ' solid brush on every step.
                            If schattenFarbart = 2 Then
                                av_r = schattenColor1.R
                                av_z = schattenColor2.R
                                av_r = av_r + (((av_z - av_r) / av_bruschSchattenÜbergang) * (av_bruschSchattenÜbergang - av_lbs))
                                av_g = schattenColor1.G
                                av_z = schattenColor2.G
                                av_g = av_g + (((av_z - av_g) / av_bruschSchattenÜbergang) * (av_bruschSchattenÜbergang - av_lbs))
                                av_b = schattenColor1.B
                                av_z = schattenColor2.B
                                av_b = av_b + (((av_z - av_b) / av_bruschSchattenÜbergang) * (av_bruschSchattenÜbergang - av_lbs))
                                av_f = Color.FromArgb(255, av_r, av_g, av_b)
                                av_lbSchatten = New SolidBrush(av_f)
                                av_brushSchatten = av_lbSchatten
                            End If

                            sf.pfadFüllen(av_brushSchatten, av_pathSchatten, p_gr)
                        Next av_lbs
                    End If
                    ' SetClip(r) replaces the moved clip with the frame box alone, so fill and
                    ' outline are clipped to r without the caller's earlier clip or the clip-shape
                    ' hole.
                    p_gr.SetClip(r)
                End If
            End If
            '#########################################################################################
            '### Füllung


            If füllungSichtbar Then

                ' The fill uses the same brush kinds as the shadow; its gradients and picture
                ' scaling use the bounds of the glyph path, and kind 8 uses the frame rectangle
                ' av_Path.
                av_brushFüllung = Brushes.Black
                Select Case füllungFarbart
                    Case 1
                        av_brushFüllung = New SolidBrush(füllungColor1)
                    Case 2
                        av_lineGradientBruschFüllung = New LinearGradientBrush(gp.GetBounds(), füllungColor1, füllungColor2, Drawing2D.LinearGradientMode.Horizontal)
                        av_brushFüllung = av_lineGradientBruschFüllung
                    Case 3
                        av_lineGradientBruschFüllungV = New LinearGradientBrush(gp.GetBounds(), füllungColor1, füllungColor2, Drawing2D.LinearGradientMode.Vertical)
                        av_brushFüllung = av_lineGradientBruschFüllungV
                    Case 4
                        av_lineGradientBruschFüllungd1 = New LinearGradientBrush(gp.GetBounds(), füllungColor1, füllungColor2, Drawing2D.LinearGradientMode.ForwardDiagonal)
                        av_brushFüllung = av_lineGradientBruschFüllungd1
                    Case 5
                        av_lineGradientBruschFüllungd2 = New LinearGradientBrush(gp.GetBounds(), füllungColor1, füllungColor2, Drawing2D.LinearGradientMode.BackwardDiagonal)
                        av_brushFüllung = av_lineGradientBruschFüllungd2
                    Case 7
                        Try

                            ' The fill picture is loaded from the user file or a numbered pattern
                            ' and cached in image in the same way as the shadow picture, with
                            ' transparent, stretch and füllungBildmusterGamma in place of the
                            ' shadow settings.
                            If füllungBildmuster = 0 And IO.File.Exists(füllungBildmusterFile) And IsNothing(Me.image) Then
                                If prg.drucken Then
                                    Me.image = Image.FromFile(sf.datei(füllungBildmusterFile))
                                Else
                                    Me.image = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(füllungBildmusterFile)), r)
                                End If
                            Else
                                If IsNothing(Me.image) Then
                                    If füllungBildmuster = 0 Or füllungBildmuster > prg.countMuster Then
                                        füllungBildmuster = 1
                                    End If

                                    av_str1 = CStr(füllungBildmuster)
                                    Do While Len(av_str1) < 4
                                        av_str1 = "0" + av_str1
                                    Loop
                                    av_str1 = "\SF_Muster" + av_str1 + ".jpg"
                                    If IO.File.Exists(prg.pfadMuster + av_str1) Then
                                        If prg.drucken Then
                                            Me.image = Image.FromFile(sf.datei(prg.pfadMuster + av_str1))
                                        Else
                                            Me.image = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(prg.pfadMuster + av_str1)), r)
                                        End If
                                    End If
                                End If
                            End If
                        Catch av_e1

                        End Try
                        If Not IsNothing(Me.image) Then
                            av_ia1 = New ImageAttributes()
                            av_ia1.SetGamma(Me.füllungBildmusterGamma)
                            If transparent Then
                                av_bm1 = New Bitmap(Me.image)
                                av_ia1.SetColorKey(av_bm1.GetPixel(0, 0),
                                        av_bm1.GetPixel(0, 0))
                                av_bm1.Dispose()
                            End If
                            If rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255 Then

                                av_m1 = New ColorMatrix()
                                av_m1.Matrix33 = CSng(1 - (255 - alphaBuffer) / 256)
                                av_ia1.SetColorMatrix(av_m1)
                            End If
                            '############################

                            av_brushImageFüllung = New TextureBrush(Me.image, New Rectangle(0, 0, Me.image.Width, Me.image.Height), av_ia1)

                            ' Cover scaling as for the shadow, here from gp's own width and
                            ' height; with stretch the picture follows the frame size instead.
                            av_faktorFüllung = CType(CType(gp.GetBounds.Width, Single) / CType(Me.image.Width, Single), Decimal)
                            If CType(av_faktorFüllung, Single) < CType(gp.GetBounds.Height / CType(Me.image.Height, Single), Single) Then
                                av_faktorFüllung = CType(CType(gp.GetBounds.Height, Single) / CType(Me.image.Height, Single), Decimal)
                            End If
                            m_transformMuster.Translate(gp.GetBounds.X, gp.GetBounds.Y)
                            If stretch Then
                                m_transformMuster.Scale((CType(r.Width, Single) / CType(Me.image.Width, Single)), (CType(r.Height, Single) / CType(Me.image.Height, Single)))
                            Else
                                m_transformMuster.Scale(CType(av_faktorFüllung, Single), CType(av_faktorFüllung, Single))
                            End If
                            av_brushImageFüllung.Transform = sf.pinselMatrix(m_transformMuster, p_gr)

                            av_brushFüllung = av_brushImageFüllung
                        End If
                    Case 8
                        ' Built on av_Path, so the colour runs from füllungColor1 at the frame
                        ' centre to füllungColor2 at the frame edge.
                        av_pathGradientBruschFüllung = New PathGradientBrush(av_Path)
                        av_pathGradientBruschFüllung.CenterColor() = füllungColor1
                        av_pathGradientBruschFüllung.WrapMode = WrapMode.Tile
                        av_pathGradientBruschFüllung.SurroundColors() = New Color() {füllungColor2}
                        av_brushFüllung = CType(av_pathGradientBruschFüllung, Brush)
                    Case 6
                        av_hatchBrushFüllung = New HatchBrush(CType(füllungHatchmuster, System.Drawing.Drawing2D.HatchStyle), füllungColor1, füllungColor2)
                        av_brushFüllung = CType(av_hatchBrushFüllung, Brush)
                End Select

                If TypeOf av_brushFüllung Is LinearGradientBrush Then CType(av_brushFüllung, LinearGradientBrush).Transform = sf.pinselMatrix(CType(av_brushFüllung, LinearGradientBrush).Transform, p_gr)
                If füllungSichtbar And Not IsNothing(av_brushFüllung) Then
                    ' On screen, a bound element whose text is still a #Data placeholder is filled
                    ' light grey instead of with its own brush, which marks a field without data.
                    If dataBind > 0 And Not prg.drucken And Left(txt, 5) = "#Data" Then
                        sf.pfadFüllen(Brushes.LightGray, gp, p_gr)
                    Else
                        sf.pfadFüllen(av_brushFüllung, gp, p_gr)
                    End If
                End If

            End If
        End If
        '#########################################################################################
        '### Rahmen

        If rahmenSichtbar Then

            ' The outline strokes the glyph path gp, so the letters get outlined, not the frame.
            ' The pen starts solid in rahmenColor1; kinds 2 to 8 replace its brush, and kind 1 or
            ' any other value keeps the solid colour.
            av_penRahmen = New Pen(rahmenColor1)


            Select Case rahmenFarbart
                Case 2
                    ' Outline gradients span the frame rectangle r rather than the glyph bounds.
                    av_penRahmen.Brush() = New LinearGradientBrush(r, rahmenColor1, rahmenColor2, Drawing2D.LinearGradientMode.Horizontal)
                Case 3
                    av_penRahmen.Brush() = New LinearGradientBrush(r, rahmenColor1, rahmenColor2, Drawing2D.LinearGradientMode.Vertical)
                Case 4
                    av_penRahmen.Brush() = New LinearGradientBrush(r, rahmenColor1, rahmenColor2, Drawing2D.LinearGradientMode.ForwardDiagonal)
                Case 5
                    av_penRahmen.Brush() = New LinearGradientBrush(r, rahmenColor1, rahmenColor2, Drawing2D.LinearGradientMode.BackwardDiagonal)
                Case 7
                    Try
                        ' The outline picture is loaded and cached in imagerahmen as in the shadow
                        ' case, with rahmenTransparent, rahmenStretch and rahmenBildmusterGamma.
                        If rahmenBildmuster = 0 And IO.File.Exists(rahmenBildmusterFile) And IsNothing(Me.imagerahmen) Then
                            If prg.drucken Then
                                Me.imagerahmen = Image.FromFile(sf.datei(rahmenBildmusterFile))
                            Else
                                Me.imagerahmen = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(rahmenBildmusterFile)), r)
                            End If
                        Else

                            If IsNothing(Me.imagerahmen) Then

                                If rahmenBildmuster = 0 Or rahmenBildmuster > prg.countMuster Then
                                    rahmenBildmuster = 1
                                End If

                                av_str2 = CStr(rahmenBildmuster)
                                Do While Len(av_str2) < 4
                                    av_str2 = "0" + av_str2
                                Loop
                                av_str2 = "\SF_Muster" + av_str2 + ".jpg"
                                If IO.File.Exists(prg.pfadMuster + av_str2) Then
                                    If prg.drucken Then
                                        Me.imagerahmen = Image.FromFile(sf.datei(prg.pfadMuster + av_str2))
                                    Else
                                        Me.imagerahmen = sf.bildVerkleinern(Drawing.Bitmap.FromFile(sf.datei(prg.pfadMuster + av_str2)), r)
                                    End If
                                End If
                            End If
                        End If
                    Catch av_e2

                    End Try
                    If Not IsNothing(Me.imagerahmen) Then
                        av_ia2 = New ImageAttributes()
                        av_ia2.SetGamma(Me.rahmenBildmusterGamma)
                        If rahmenTransparent Then
                            av_bm2 = New Bitmap(Me.imagerahmen)
                            av_ia2.SetColorKey(av_bm2.GetPixel(0, 0),
                                    av_bm2.GetPixel(0, 0))
                            av_bm2.Dispose()

                        End If
                        If rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255 Then

                            av_m2 = New ColorMatrix()
                            av_m2.Matrix33 = CSng(1 - (255 - alphaBuffer) / 256)
                            av_ia2.SetColorMatrix(av_m2)

                        End If

                        '############################


                        av_brushImageRahmen = New TextureBrush(Me.imagerahmen, New Rectangle(0, 0, Me.imagerahmen.Width, Me.imagerahmen.Height), av_ia2)

                        av_faktorRahmen = CType(CType(gp.GetBounds.Width, Single) / CType(Me.imagerahmen.Width, Single), Decimal)

                        If CType(av_faktorRahmen, Single) < CType(gp.GetBounds.Height / CType(Me.imagerahmen.Height, Single), Single) Then
                            av_faktorRahmen = CType(CType(gp.GetBounds.Height, Single) / CType(Me.imagerahmen.Height, Single), Decimal)

                        End If
                        m_verformung.Translate(gp.GetBounds.X, gp.GetBounds.Y)
                        If rahmenStretch Then
                            m_verformung.Scale((CType(r.Width, Single) / CType(Me.imagerahmen.Width, Single)), (CType(r.Height, Single) / CType(Me.imagerahmen.Height, Single)))
                        Else
                            m_verformung.Scale(CType(av_faktorRahmen, Single), CType(av_faktorRahmen, Single))
                        End If
                        av_brushImageRahmen.Transform = sf.pinselMatrix(m_verformung, p_gr)


                        av_penRahmen.Brush() = av_brushImageRahmen
                    End If

                Case 8
                    av_pathGradientBruschRahmen = New PathGradientBrush(av_Path)
                    av_pathGradientBruschRahmen.CenterColor() = rahmenColor1
                    av_pathGradientBruschRahmen.WrapMode = WrapMode.Tile
                    av_pathGradientBruschRahmen.SurroundColors() = New Color() {rahmenColor2}
                    av_penRahmen.Brush() = CType(av_pathGradientBruschRahmen, Brush)

                Case 6
                    av_hatchBrushRahmen = New HatchBrush(CType(rahmenHatchmuster, System.Drawing.Drawing2D.HatchStyle), rahmenColor1, rahmenColor2)
                    av_penRahmen.Brush() = CType(av_hatchBrushRahmen, Brush)
            End Select

            ' Inset alignment keeps the stroke inside closed figures; the width is taken from
            ' sf.stiftBreite with rahmenStärke and p_gr, and rahmenLinienart is cast to DashStyle.
            av_penRahmen.Alignment = System.Drawing.Drawing2D.PenAlignment.Inset
            av_penRahmen.Width = sf.stiftBreite(rahmenStärke, p_gr)
            av_penRahmen.DashStyle = CType(rahmenLinienart, System.Drawing.Drawing2D.DashStyle)
            If rahmenSichtbar Then
                p_gr.DrawPath(av_penRahmen, gp)
            End If
        End If
        ' Undoes the quarter-turn setup in reverse order. r's size was swapped, so r.Height here
        ' is the frame width again, matching the forward step. The last shift uses the frame rect
        ' rather than r, because r's position was set to 0, 0.
        If drehung90 > 0 Then
            If drehung90 = 90 Then
                p_gr.RotateTransform(-90)
                p_gr.TranslateTransform(-r.Height, 0)
            Else
                If drehung90 = 180 Then
                    p_gr.RotateTransform(-180)
                    p_gr.TranslateTransform(-r.Width, -r.Height)
                Else
                    If drehung90 = 270 Then
                        p_gr.RotateTransform(-270)
                        p_gr.TranslateTransform(0, -r.Width)
                    End If
                End If
            End If
            p_gr.TranslateTransform(-rahmen(rahmen(0).getIndex(id)).rect.X, -rahmen(rahmen(0).getIndex(id)).rect.Y)
        Else
            ' Undoes the winkel rotation: rotate back first, then the two shifts, whose order does
            ' not matter because translations commute.
            If winkel > 0 Then
                p_gr.RotateTransform(winkel)
                p_gr.TranslateTransform(-rahmen(rahmen(0).getIndex(id)).rect.X, -rahmen(rahmen(0).getIndex(id)).rect.Y)
                p_gr.TranslateTransform(-av_dx, -av_dy)
            End If
        End If
        ' Restores full alpha on all nine colours so the values held and saved between paints are
        ' opaque again.
        füllungColor1 = System.Drawing.Color.FromArgb(255, füllungColor1)
        füllungColor2 = System.Drawing.Color.FromArgb(255, füllungColor2)
        füllungColor3 = System.Drawing.Color.FromArgb(255, füllungColor3)

        rahmenColor1 = System.Drawing.Color.FromArgb(255, rahmenColor1)
        rahmenColor2 = System.Drawing.Color.FromArgb(255, rahmenColor2)
        rahmenColor3 = System.Drawing.Color.FromArgb(255, rahmenColor3)

        schattenColor1 = System.Drawing.Color.FromArgb(255, schattenColor1)
        schattenColor2 = System.Drawing.Color.FromArgb(255, schattenColor2)
        schattenColor3 = System.Drawing.Color.FromArgb(255, schattenColor3)
    End Sub
    ''' <summary>
    ''' Empties the collection: ReDim without Preserve discards every element and leaves one
    ''' placeholder at index 0 with count 0, so the next neu writes to index 1.
    ''' </summary>
    Public Sub clear()
        count = 0
        ReDim schrift(count)
        schrift(count) = New ClassSchrift
    End Sub
    ''' <summary>
    ''' Writes this element as one record to file number 1, which the caller must have opened for
    ''' output. WriteLine writes comma-delimited values with strings quoted, and load reads them
    ''' back with Input in exactly this order. Any field added, removed or moved must therefore
    ''' change both methods in the same way. Colours are written as ARGB integers.
    ''' </summary>
    Public Sub save()
        Dim i As Single
        Dim j As Integer
        j = 1
        i = 0

        WriteLine(j, Bold)

        ' The shared count and index are written into every record, and load sets the shared
        ' values from each record it reads.
        WriteLine(j, count)
        WriteLine(j, fontName)
        WriteLine(j, füllungBildmuster)
        WriteLine(j, füllungBildmusterFile)
        WriteLine(j, füllungBildmusterGamma)
        WriteLine(j, füllungColor1.ToArgb())
        WriteLine(j, füllungColor2.ToArgb())
        WriteLine(j, füllungColor3.ToArgb())
        WriteLine(j, füllungColorWinkel)
        WriteLine(j, füllungFarbart)
        WriteLine(j, füllungHatchmuster)
        WriteLine(j, füllungLinienart)
        WriteLine(j, füllungSichtbar)
        WriteLine(j, id)
        WriteLine(j, index)
        WriteLine(j, Italic)

        WriteLine(j, rahmenBildmuster)
        WriteLine(j, rahmenBildmusterFile)
        WriteLine(j, rahmenBildmusterGamma)
        WriteLine(j, rahmenBrush)
        WriteLine(j, rahmenColor1.ToArgb())
        WriteLine(j, rahmenColor2.ToArgb())
        WriteLine(j, rahmenColor3.ToArgb())
        WriteLine(j, rahmenColorWinkel)
        WriteLine(j, rahmenFarbart)
        WriteLine(j, rahmenHatchmuster)
        WriteLine(j, rahmenLinienart)
        WriteLine(j, rahmenSichtbar)
        WriteLine(j, rahmenStärke)

        WriteLine(j, schattenBildmuster)
        WriteLine(j, schattenBildmusterFile)
        WriteLine(j, schattenBildmusterGamma)
        WriteLine(j, schattenColor1.ToArgb())
        WriteLine(j, schattenColor2.ToArgb())
        WriteLine(j, schattenColor3.ToArgb())
        WriteLine(j, schattenColorWinkel)
        WriteLine(j, schattenFarbart)
        WriteLine(j, schattenHatchmuster)
        WriteLine(j, schattenLinienart)
        WriteLine(j, schattenRichtung)
        WriteLine(j, schattenSichtbar)
        WriteLine(j, schattenStärke)
        WriteLine(j, schattenVerlauf)
        WriteLine(j, Sichtbar)
        WriteLine(j, Size)
        WriteLine(j, Strike)
        WriteLine(j, StringformatAlignment)
        WriteLine(j, StringformatLinealignment)

        ' text passes through sf.stringSave on the way out, and load passes the value it reads
        ' through the same function.
        WriteLine(j, sf.stringSave(text))

        WriteLine(j, Underline)
        WriteLine(j, kreisförmig)
        WriteLine(j, winkel)
        WriteLine(j, gefüllt)
        WriteLine(j, transparent)
        WriteLine(j, stretch)

        WriteLine(j, rahmenTransparent)
        WriteLine(j, rahmenStretch)

        WriteLine(j, SchattenTransparent)
        WriteLine(j, SchattenStretch)
        WriteLine(j, dataBind)
        WriteLine(j, dataTable)
        WriteLine(j, stretchHeight)
        ' The record ends with ten empty strings, drehung90, nine zeros, ten False values and
        ' three black ARGB values. load reads the same number of each at the same positions,
        ' keeping only drehung90.
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")
        WriteLine(j, "")

        WriteLine(j, drehung90)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, i)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)

        WriteLine(j, False)
        WriteLine(j, Color.Black.ToArgb())
        WriteLine(j, Color.Black.ToArgb())
        WriteLine(j, Color.Black.ToArgb())

    End Sub
    ''' <summary>
    ''' Reads one record from file number 1 in the order save wrote it. Input with a property
    ''' argument assigns through the setter, so the pattern-number and file setters also drop any
    ''' cached pictures. Reading past the end of the file raises an error to the caller.
    ''' </summary>
    Public Sub load()
        Dim b As Boolean
        Dim c As Color
        Dim j As Int32
        Dim u As String
        Dim v As Object

        u = ""
        v = New Object
        Input(1, Bold)

        Input(1, count)
        Input(1, fontName)
        Input(1, füllungBildmuster)
        Input(1, füllungBildmusterFile)
        Input(1, füllungBildmusterGamma)
        ' Colours arrive as ARGB integers in j and are rebuilt with Color.FromArgb.
        Input(1, j)
        füllungColor1 = Color.FromArgb(j)
        Input(1, j)
        füllungColor2 = Color.FromArgb(j)
        Input(1, j)
        füllungColor3 = Color.FromArgb(j)
        Input(1, füllungColorWinkel)
        Input(1, füllungFarbart)
        Input(1, füllungHatchmuster)
        Input(1, füllungLinienart)
        Input(1, füllungSichtbar)

        Input(1, id)
        Input(1, index)
        Input(1, Italic)

        Input(1, rahmenBildmuster)
        Input(1, rahmenBildmusterFile)
        Input(1, rahmenBildmusterGamma)
        Input(1, rahmenBrush)
        Input(1, j)
        rahmenColor1 = Color.FromArgb(j)
        Input(1, j)
        rahmenColor2 = Color.FromArgb(j)
        Input(1, j)
        rahmenColor3 = Color.FromArgb(j)
        Input(1, rahmenColorWinkel)
        Input(1, rahmenFarbart)
        Input(1, rahmenHatchmuster)
        Input(1, rahmenLinienart)
        Input(1, rahmenSichtbar)
        Input(1, rahmenStärke)

        Input(1, schattenBildmuster)
        Input(1, schattenBildmusterFile)
        Input(1, schattenBildmusterGamma)
        Input(1, j)
        schattenColor1 = Color.FromArgb(j)
        Input(1, j)
        schattenColor2 = Color.FromArgb(j)
        Input(1, j)
        schattenColor3 = Color.FromArgb(j)
        Input(1, schattenColorWinkel)
        Input(1, schattenFarbart)
        Input(1, schattenHatchmuster)
        Input(1, schattenLinienart)
        Input(1, schattenRichtung)
        Input(1, schattenSichtbar)
        Input(1, schattenStärke)
        Input(1, schattenVerlauf)
        Input(1, Sichtbar)
        Input(1, Size)
        Input(1, Strike)

        Input(1, v)
        ' The alignments are read into an Object and assigned to the enum properties, a conversion
        ' Option Strict Off permits.
        StringformatAlignment() = v
        Input(1, v)
        StringformatLinealignment() = v
        Input(1, text)
        text = sf.stringSave(text)

        Input(1, Underline)
        Input(1, kreisförmig)
        Input(1, winkel)

        Input(1, gefüllt)
        Input(1, transparent)
        Input(1, stretch)
        Input(1, rahmenTransparent)
        Input(1, rahmenStretch)

        Input(1, SchattenTransparent)
        Input(1, SchattenStretch)
        Input(1, dataBind)
        Input(1, dataTable)
        Input(1, stretchHeight)
        ' Ten string slots that save writes empty.
        Input(1, u)

        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        Input(1, u)
        ' drehung90 is the only value kept from the trailing part of the record.
        Input(1, drehung90)
        ' Nine numeric slots, ten Boolean slots and three colour slots are read and discarded so
        ' the file position ends after this record.
        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)

        Input(1, j)
        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, b)

        Input(1, c.ToArgb())
        Input(1, c.ToArgb())
        Input(1, c.ToArgb())

    End Sub
    ''' <summary>
    ''' Releases all three cached pictures and clears the references, so a later paint with a
    ''' picture brush reloads them from disk.
    ''' </summary>
    Public Sub imageDisponse()
        If Not IsNothing(image) Then
            image.Dispose()
            image = Nothing
        End If
        If Not IsNothing(imagerahmen) Then
            imagerahmen.Dispose()
            imagerahmen = Nothing
        End If
        If Not IsNothing(imageSchatten) Then
            imageSchatten.Dispose()
            imageSchatten = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sets Size so that one line of text fills 80 percent of höhe. It takes the line height of a
    ''' 10 pt font in the page units of gr and scales 10 by the ratio. Example: höhe 10 and a line
    ''' height of 4 give Size = 8 / 4 × 10 = 20. Size is in unzoomed points, as paint uses it.
    ''' </summary>
    Public Sub setStretchHeight(ByVal gr As System.Drawing.Graphics, ByVal höhe As Single)
        Dim av_font As Font
        Dim av_SizeF1 As SizeF
        Dim av_SizeF As SizeF
        ' Removing a fifth leaves 80 percent of the frame height, so 12 becomes 9.6.
        höhe = höhe - (höhe / 5)
        ' Changes the caller's Graphics: when called from paint, p_gr stays in millimetre page
        ' units afterwards.
        gr.PageUnit = GraphicsUnit.Millimeter
        av_font = New Font(fontName, 10)
        av_SizeF1 = gr.MeasureString("f", av_font)
        ' GetHeight, unlike MeasureString under Mono, gives page units on every device and zoom.
        av_SizeF.Height = av_font.GetHeight(gr)
        ' Integer conversion rounds to the nearest whole point, with .5 going to the even
        ' neighbour: 9.6 over a line height of 4.5 gives 21.33 and Size 21.
        Size = CType(((höhe) / av_SizeF.Height) * 10, Integer)

    End Sub
    ''' <summary>
    ''' Applies layout preset nr, from 1 to 9, to every frame of the current page whose key starts
    ''' with Data, then repaints. Two program-name branches carry their own preset tables, and other
    ''' program names change nothing. Each affected frame gets undo entries and may be made visible.
    ''' It then receives x, y, width, height, text alignment and angle from the preset, and a final
    ''' pass stacks the lower frames one line under another.
    ''' </summary>
    Public Shared Sub Ausrichten(ByVal nr As Integer)
        Dim zeilenAbstand As Single
        Dim x As Single
        Dim y As Single
        Dim j As Integer
        Dim i As Integer
        Dim z As Integer
        Dim u As Integer
        Dim w As Integer
        Dim startDatarahmenBreite As Integer
        Dim std As Integer
        Dim std1 As Integer
        Dim std2 As Integer
        Dim HB1 As Integer
        Dim datenBlock As Integer
        Dim DataColStart As Integer
        Dim anzahldatenBlock As Integer
        Dim zeile As Integer
        Dim progName As String
        Dim feld As Integer
        Dim dataRahmenCount As Integer
        Dim rahmenSeite() As ClassRahmen
        Dim datarahmen As Integer
        Dim datacol As Integer
        Dim datenfeld As Integer
        Dim dataNr As Integer
        Dim dataNr0 As Integer
        Dim counterGleicheDaten As Integer
        Dim dataNr1 As Integer
        Dim dataNr2 As Integer
        Dim dataNr3 As Integer
        ' Values of nr outside 1 to 9 skip every change, but the repaint at the end still runs.
        If nr > 0 And nr <= 9 Then
            rahmen(0).selektierenAlleAus()
            progName = sf.ProgrammName

            If progName = "SF-Visitenkarte" Then
                For feld = 1 To ClassRahmen.count
                    ' Only frames on the current page, with idSeite equal to ClassSeite.index and
                    ' a key starting with Data, take part; the rest of the key is the data number,
                    ' so Data12 gives 12, and a non-numeric rest makes CInt throw.
                    If Left(rahmen(feld).key, 4) = "Data" And rahmen(feld).idSeite = ClassSeite.index Then
                        dataNr = CInt(Right(rahmen(feld).key, Len(rahmen(feld).key) - 4))
                        ' A frame is made visible when prg.dataColumnVisible returns True for its
                        ' number; a False result leaves its visibility as it was.
                        If prg.dataColumnVisible(dataNr) Then
                            rahmen(feld).sichtbar = True
                        End If
                        ' Undo entries for the frame and its text element are recorded before any
                        ' change is made.
                        prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, rahmen(feld).id, 0, 0)
                        prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, rahmen(feld).id, 0, 0)
                        ' Data 2 sits at the top at y 5. In presets 1 to 6, data 5 goes to y 20
                        ' and data 6 to 29 to y 26; in 7 to 9, all of 3 to 29 go to y 20. Presets
                        ' 1 and 2 swap Near and Far between the top line and the block, 3 centres
                        ' everything, 4 moves the block into the right half, and 5 narrows it to
                        ' the left half. Preset 6 turns data 2 by 90 degrees and starts the block
                        ' at x 30; 7, 8 and 9 align everything Near, Center and Far.
                        Select Case nr
                            Case 1
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        ' Frame height is one text line: 0.365 times Size plus a
                                        ' fifth of that, so Size 12 gives 4.38 and then 5.256;
                                        ' every preset frame below is sized by the same formula.
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 26
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 2
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 26
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 3
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 26
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 4
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        ' The width of seite(1) is used in every preset, whatever
                                        ' page is current; half of it puts the block's left edge
                                        ' at the page middle.
                                        rahmen(feld).x = seite(1).breite / 2
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite / 2 - 7
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = seite(1).breite / 2
                                        rahmen(feld).y = 26
                                        rahmen(feld).breite = seite(1).breite / 2 - 7
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 5
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite / 2 - 7
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 26
                                        rahmen(feld).breite = seite(1).breite / 2 - 7
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 6
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        ' With winkel 90 the text runs vertically, so the line
                                        ' length is taken from seite(1).höhe instead of the width.
                                        rahmen(feld).breite = seite(1).höhe - 14
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 90
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                    Case 5
                                        rahmen(feld).x = 30
                                        rahmen(feld).y = 15
                                        rahmen(feld).breite = seite(1).breite - 37
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                    Case 6 To 29
                                        rahmen(feld).x = 30
                                        rahmen(feld).y = 21
                                        rahmen(feld).breite = seite(1).breite - 37
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5

                                End Select
                            Case 7
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    Case 3 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                End Select
                            Case 8
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    Case 3 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                End Select
                            Case 9
                                Select Case dataNr
                                    Case 2
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 5
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    Case 3 To 29
                                        rahmen(feld).x = 7
                                        rahmen(feld).y = 20
                                        rahmen(feld).breite = seite(1).breite - 14
                                        rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                        rahmen(feld).höhe += rahmen(feld).höhe / 5
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                        schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                End Select
                        End Select
                    End If
                Next feld
                ' Stacking pass: frames are visited in data-number order from dataNr0 to 29. The
                ' first one found keeps its y, and each later one is placed below the previous
                ' frame by that frame's line height. Numbers without a frame leave no gap.
                zeile = 0
                ' Presets 1 to 6 start the stack at data 6, leaving data 5 on its own line at y
                ' 20; presets 7 to 9 start at data 5.
                dataNr0 = 5
                If nr < 7 Then
                    dataNr0 = 6
                End If
                For datarahmen = dataNr0 To 29
                    For j = 1 To ClassRahmen.count

                        If Left(rahmen(j).key, 4) = "Data" And rahmen(j).idSeite = ClassSeite.index Then
                            dataNr = CInt(Right(rahmen(j).key, Len(rahmen(j).key) - 4))
                            If datarahmen = dataNr Then
                                If zeile = 0 Then
                                    zeile = rahmen(j).y
                                Else
                                    ' zeile is an Integer, so each position is rounded: data 6 at
                                    ' y 26 with Size 10 gives a step of 4.38, and data 7 lands at
                                    ' 26 + 4.38 = 30.38, stored as 30.
                                    zeile += zeilenAbstand
                                    rahmen(j).y = zeile
                                End If
                                ' The step after a frame is that frame's own line height, so a
                                ' larger text pushes the next frame further down.
                                zeilenAbstand = 0.365 * schrift(schrift(0).getIndex(rahmen(j).id)).Size
                                zeilenAbstand += zeilenAbstand / 5
                            End If
                        End If
                    Next j
                Next datarahmen
            Else
                ' Same scheme for the second program-name branch, where all of data 3 to 29 form
                ' one block under data 2.
                If progName = "SF-Etikett" Then
                    For feld = 1 To ClassRahmen.count
                        If Left(rahmen(feld).key, 4) = "Data" And rahmen(feld).idSeite = ClassSeite.index Then
                            dataNr = CInt(Right(rahmen(feld).key, Len(rahmen(feld).key) - 4))
                            If prg.dataColumnVisible(dataNr) Then
                                rahmen(feld).sichtbar = True
                            End If
                            prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, rahmen(feld).id, 0, 0)
                            prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, rahmen(feld).id, 0, 0)
                            Select Case nr
                                Case 1
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                                Case 2

                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                                Case 3
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                                Case 4
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = seite(1).breite / 2
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite / 2 - 7
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                                Case 5
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite / 2 - 7
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                    End Select
                                Case 6
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).höhe - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5

                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 90
                                        Case 3 To 29
                                            rahmen(feld).x = 30
                                            rahmen(feld).y = 15
                                            rahmen(feld).breite = seite(1).breite - 37
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                    End Select
                                Case 7
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Near
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                                Case 8
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Center
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                    End Select
                                Case 9
                                    Select Case dataNr
                                        Case 2
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 5
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0

                                        Case 3 To 29
                                            rahmen(feld).x = 7
                                            rahmen(feld).y = 20
                                            rahmen(feld).breite = seite(1).breite - 14
                                            rahmen(feld).höhe = 0.365 * schrift(schrift(0).getIndex(rahmen(feld).id)).Size
                                            rahmen(feld).höhe += rahmen(feld).höhe / 5
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).StringformatAlignment = StringAlignment.Far
                                            schrift(schrift(0).getIndex(rahmen(feld).id)).winkel = 0
                                    End Select
                            End Select
                        End If
                    Next feld
                    zeile = 0
                    ' This stack starts at data 3.
                    For datarahmen = 3 To 29
                        For j = 1 To ClassRahmen.count

                            If Left(rahmen(j).key, 4) = "Data" And rahmen(j).idSeite = ClassSeite.index Then
                                dataNr = CInt(Right(rahmen(j).key, Len(rahmen(j).key) - 4))
                                If datarahmen = dataNr Then
                                    If zeile = 0 Then
                                        zeile = rahmen(j).y
                                    Else
                                        zeile += zeilenAbstand
                                        rahmen(j).y = zeile
                                    End If
                                    zeilenAbstand = 0.365 * schrift(schrift(0).getIndex(rahmen(j).id)).Size
                                    zeilenAbstand += zeilenAbstand / 5
                                End If
                            End If
                        Next j
                    Next datarahmen
                End If
            End If
        End If
        ' Repaints through anzeige.paint on every call, including calls that changed nothing.
        anzeige.paint()
    End Sub
End Class
