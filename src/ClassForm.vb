' Keeps the drawing settings of one shape element, split into fill (füllung), frame (rahmen) and
' shadow (schatten), each with colours, a colour kind, a hatch and a picture pattern, and paints
' the element onto a Graphics. Instances sit in the shared array formen at indexes 0 through the
' shared count, which clear, neu and delete maintain, with getIndex and copy finding and moving
' entries by id. paint takes the element's rectangle, transparency and clip settings from the
' rahmen entry with the same id, scales the outline from prg.path(formtyp) into that rectangle,
' then draws shadow, fill and frame in that order before undoing its rotation and colour changes.
' save and load move every setting through file number 1 in one fixed order, so the two must
' change together. Picture patterns are cached in image, imageSchatten and imagerahmen; changing a
' pattern number or file empties the matching cache so the next paint reloads it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Every property stores into a protected or private field named by a letter and a number; only the
''' pattern number and pattern file setters do more, disposing the matching cached picture.
''' </summary>
Public Class ClassForm

    ''' <summary>
    ''' Fill kinds of füllungFarbart, with the values the fill Select Case in paint tests.
    ''' </summary>
    Public Enum MyFüllartTyp
        ''' <summary>
        ''' The shadow and frame Select Cases in paint test the same numbers. For the frame, 1 has
        ''' no Case of its own: the pen keeps its solid rahmenColor1, as it does for any number
        ''' outside 2 to 8; for fill and shadow an unmatched number leaves a black brush.
        ''' </summary>
        Farbe = 1
        VerlaufHorizontal = 2
        VerlaufVertikal = 3
        VerlaufDiagonal = 4
        VerlaufDiagonalRückwärts = 5
        ''' <summary>
        ''' The matching Hatchmuster integer is cast straight to Drawing2D.HatchStyle, so it must be
        ''' one of that enum's values.
        ''' </summary>
        Schraffur = 6
        ''' <summary>
        ''' Picture fill; with dataBind above 0 the fill picture comes from a file named in the
        ''' current data row rather than from the pattern number or file.
        ''' </summary>
        Bild = 7
        ''' <summary>
        ''' Path gradient: Color1 at the centre of the shape's own outline (or the shadow's outline)
        ''' fading to Color2 at its edge, with tiling wrap mode.
        ''' </summary>
        VerlaufPfad = 8
    End Enum

    ''' <summary>
    ''' Links this entry to the rahmen entry that paint reads rectangle, transparency and clip
    ''' settings from, and is the key that getIndex and delete search formen by.
    ''' </summary>
    Property id As Integer
        Get
            Return i1
        End Get
        Set(ByVal vart As Integer)
            i1 = vart
        End Set
    End Property

    ''' <summary>
    ''' Index into prg.path; the outline found there is cloned and scaled into the element's
    ''' rectangle at every paint, for the shape, the shadow and each stepped-shadow copy.
    ''' </summary>
    Property formtyp As Integer
        Get
            Return i4
        End Get
        Set(ByVal vart As Integer)
            i4 = vart
        End Set
    End Property

    ''' <summary>
    ''' Passed with the Graphics to sf.stiftBreite; the result is the pen width for the frame and
    ''' for outline-only shadows. neu starts it at 0.2.
    ''' </summary>
    Property rahmenStärke As Single
        Get
            Return i5
        End Get
        Set(ByVal vart As Single)
            i5 = vart
        End Set
    End Property

    Property rahmenBrush As Integer
        Get
            Return i6
        End Get
        Set(ByVal vart As Integer)
            i6 = vart
        End Set
    End Property

    Property rahmenFarbart As Integer
        Get
            Return i7
        End Get
        Set(ByVal vart As Integer)
            i7 = vart
        End Set
    End Property

    ''' <summary>
    ''' Cast to Drawing2D.DashStyle for the frame pen and for outline-only shadows; 0 is
    ''' DashStyle.Solid, the value neu sets.
    ''' </summary>
    Property rahmenLinienart As Integer
        Get
            Return i8
        End Get
        Set(ByVal vart As Integer)
            i8 = vart
        End Set
    End Property

    Property rahmenColorWinkel As Integer
        Get
            Return i9
        End Get
        Set(ByVal vart As Integer)
            i9 = vart
        End Set
    End Property

    Property rahmenHatchmuster As Integer
        Get
            Return i10
        End Get
        Set(ByVal vart As Integer)
            i10 = vart
        End Set
    End Property

    ''' <summary>
    ''' Number of a stock pattern file under prg.pfadMuster, padded to four digits: 7 becomes
    ''' \SF_Muster0007.jpg. 0 selects rahmenBildmusterFile instead when that file exists; numbers
    ''' above prg.countMuster fall back to 1 in paint. Every assignment, even of the same value,
    ''' disposes and clears the cached imagerahmen.
    ''' </summary>
    Property rahmenBildmuster As Integer
        Get
            Return i11
        End Get
        Set(ByVal vart As Integer)
            i11 = vart
            ' Disposing before clearing releases the picture's memory and, for pictures from
            ' Image.FromFile, the lock that method keeps on the file while the image lives.
            If Not IsNothing(imagerahmen) Then
                imagerahmen.Dispose()
            End If
            imagerahmen = Nothing
        End Set
    End Property

    ''' <summary>
    ''' Passed to ImageAttributes.SetGamma for the frame picture; 1.0, the value neu sets, leaves
    ''' the tones unchanged.
    ''' </summary>
    Property rahmenBildmusterGamma As Single
        Get
            Return i12
        End Get
        Set(ByVal vart As Single)
            i12 = vart
        End Set
    End Property

    ''' <summary>
    ''' Selects the fill brush in paint by the MyFüllartTyp numbers; any value without a Case leaves
    ''' Brushes.Black.
    ''' </summary>
    Property füllungFarbart As Integer
        Get
            Return i13
        End Get
        Set(ByVal vart As Integer)
            i13 = vart
        End Set
    End Property

    Property füllungLinienart As Integer
        Get
            Return i14
        End Get
        Set(ByVal vart As Integer)
            i14 = vart
        End Set
    End Property

    Property füllungColorWinkel As Integer
        Get
            Return i15
        End Get
        Set(ByVal vart As Integer)
            i15 = vart
        End Set
    End Property

    Property füllungHatchmuster As Integer
        Get
            Return i16
        End Get
        Set(ByVal vart As Integer)
            i16 = vart
        End Set
    End Property

    ''' <summary>
    ''' Fill counterpart of rahmenBildmuster; assigning it disposes and clears the cached image.
    ''' paint itself resets it to 1 when it is 0 without an existing file or above prg.countMuster,
    ''' which goes through this setter.
    ''' </summary>
    Property füllungBildmuster As Integer
        Get
            Return i17
        End Get
        Set(ByVal vart As Integer)
            i17 = vart
            If Not IsNothing(image) Then
                image.Dispose()
            End If
            image = Nothing
        End Set
    End Property

    ''' <summary>
    ''' Gamma for the fill picture; paint skips SetGamma when it is 0.0, unlike the frame and shadow
    ''' gammas.
    ''' </summary>
    Property füllungBildmusterGamma As Single
        Get
            Return i18
        End Get
        Set(ByVal vart As Single)
            i18 = vart
        End Set
    End Property

    ''' <summary>
    ''' Hue shift in degrees for the fill picture. paint applies Farbverschiebungsmatrixerstellen
    ''' only when it is above 1; that routine clamps it to 0 through 360, where 360 gives the
    ''' unchanged colours again.
    ''' </summary>
    Property füllungFarbverschiebung As Single
        Get
            Return i30
        End Get
        Set(ByVal vart As Single)
            i30 = vart
        End Set
    End Property

    Property rahmenBildmusterFile As String
        Get
            Return s1
        End Get
        Set(ByVal text As String)
            s1 = text
            If Not IsNothing(imagerahmen) Then imagerahmen.Dispose()
            imagerahmen = Nothing
        End Set
    End Property

    ''' <summary>
    ''' With dataBind above 0, paint writes the data row's file name here when that file does not
    ''' exist, which also empties the image cache.
    ''' </summary>
    Property füllungBildmusterFile As String
        Get
            Return s2
        End Get
        Set(ByVal text As String)
            s2 = text
            If Not IsNothing(image) Then
                image.Dispose()
            End If
            image = Nothing
        End Set
    End Property

    Property schattenFarbart As Integer
        Get
            Return i19
        End Get
        Set(ByVal vart As Integer)
            i19 = vart
        End Set
    End Property

    Property schattenLinienart As Integer
        Get
            Return i20
        End Get
        Set(ByVal vart As Integer)
            i20 = vart
        End Set
    End Property

    Property schattenColorWinkel As Integer
        Get
            Return i21
        End Get
        Set(ByVal vart As Integer)
            i21 = vart
        End Set
    End Property

    Property schattenHatchmuster As Integer
        Get
            Return i22
        End Get
        Set(ByVal vart As Integer)
            i22 = vart
        End Set
    End Property

    ''' <summary>
    ''' Shadow counterpart of rahmenBildmuster; each assignment disposes and clears imageSchatten.
    ''' </summary>
    Property schattenBildmuster As Integer
        Get
            Return i23
        End Get
        Set(ByVal vart As Integer)
            i23 = vart
            If Not IsNothing(imageSchatten) Then
                imageSchatten.Dispose()
            End If
            imageSchatten = Nothing
        End Set
    End Property

    Property schattenBildmusterGamma As Single
        Get
            Return i24
        End Get
        Set(ByVal vart As Single)
            i24 = vart
        End Set
    End Property

    ''' <summary>
    ''' Distance, in the units of the element's rectangle, by which schattenRichtung moves the
    ''' shadow rectangle on each axis it shifts.
    ''' </summary>
    Property schattenStärke As Single
        Get
            Return i25
        End Get
        Set(ByVal vart As Single)
            i25 = vart
        End Set
    End Property

    ''' <summary>
    ''' Direction of the shadow offset: 1 down-right, 2 down-left, 3 up-left, 4 up-right, 5 right, 6
    ''' down, 7 left, 8 up, with y growing downward; any other value leaves the shadow directly
    ''' under the shape.
    ''' </summary>
    Property schattenRichtung As Integer
        Get
            Return i26
        End Get
        Set(ByVal vart As Integer)
            i26 = vart
        End Set
    End Property

    ''' <summary>
    ''' Rotation in degrees, applied in paint as RotateTransform(-winkel) about the centre of the
    ''' element's rectangle; 0 and negative values draw unrotated.
    ''' </summary>
    Property winkel As Integer
        Get
            Return i27
        End Get
        Set(ByVal vart As Integer)
            i27 = vart
        End Set
    End Property

    ''' <summary>
    ''' Column index into row prg.dataIndex of prg.dataset.Tables(0); the cell is read as a picture
    ''' file path. 0 turns data binding off.
    ''' </summary>
    Property dataBind As Integer
        Get
            Return i28
        End Get
        Set(ByVal vart As Integer)
            i28 = vart
        End Set
    End Property

    Property drehung90 As Integer
        Get
            Return i29
        End Get
        Set(ByVal vart As Integer)
            i29 = vart
        End Set
    End Property

    Property schattenBildmusterFile As String
        Get
            Return s3
        End Get
        Set(ByVal text As String)
            s3 = text
            If Not IsNothing(imageSchatten) Then
                imageSchatten.Dispose()
            End If
            imageSchatten = Nothing
        End Set
    End Property

    Property Sichtbar As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal tf As Boolean)
            bool1 = tf
        End Set
    End Property

    Property rahmenSichtbar As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal tf As Boolean)
            bool2 = tf
        End Set
    End Property

    Property füllungSichtbar As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal tf As Boolean)
            bool3 = tf
        End Set
    End Property

    Property schattenSichtbar As Boolean
        Get
            Return bool4
        End Get
        Set(ByVal tf As Boolean)
            bool4 = tf
        End Set
    End Property

    ''' <summary>
    ''' True draws the shadow as a run of offset copies stepping from the shadow position towards
    ''' the shape instead of one copy.
    ''' </summary>
    Property schattenVerlauf As Boolean
        Get
            Return bool5
        End Get
        Set(ByVal tf As Boolean)
            bool5 = tf
        End Set
    End Property


    Property Bild As Boolean
        Get
            Return bool6
        End Get
        Set(ByVal tf As Boolean)
            bool6 = tf
        End Set
    End Property


    ''' <summary>
    ''' Fill picture scaling: True maps the picture exactly onto the rectangle, which may distort
    ''' it; False scales it uniformly so it covers the rectangle.
    ''' </summary>
    Property stretch As Boolean
        Get
            Return bool8
        End Get
        Set(ByVal tf As Boolean)
            bool8 = tf
        End Set
    End Property

    ''' <summary>
    ''' True makes every pixel with the colour of the fill picture's top-left pixel transparent
    ''' through ImageAttributes.SetColorKey.
    ''' </summary>
    Property transparent As Boolean
        Get
            Return bool7
        End Get
        Set(ByVal tf As Boolean)
            bool7 = tf
        End Set
    End Property

    Property rahmenTransparent As Boolean
        Get
            Return bool9
        End Get
        Set(ByVal tf As Boolean)
            bool9 = tf
        End Set
    End Property

    Property rahmenStretch As Boolean
        Get
            Return bool10
        End Get
        Set(ByVal tf As Boolean)
            bool10 = tf
        End Set
    End Property

    Property schattenTransparent As Boolean
        Get
            Return bool11
        End Get
        Set(ByVal tf As Boolean)
            bool11 = tf
        End Set
    End Property

    Property schattenStretch As Boolean
        Get
            Return bool12
        End Get
        Set(ByVal tf As Boolean)
            bool12 = tf
        End Set
    End Property

    ''' <summary>
    ''' With stretch False, paint narrows or flattens the element's rectangle, centred, to the fill
    ''' picture's aspect ratio before rotating and drawing.
    ''' </summary>
    Property imageCenter As Boolean
        Get
            Return bool13
        End Get
        Set(ByVal tf As Boolean)
            bool13 = tf
        End Set
    End Property

    Property rahmenColor1 As System.Drawing.Color
        Get
            Return col1
        End Get
        Set(ByVal a As Color)
            col1 = a
        End Set
    End Property

    Property rahmenColor2 As System.Drawing.Color
        Get
            Return col2
        End Get
        Set(ByVal a As Color)
            col2 = a
        End Set
    End Property

    Property rahmenColor3 As System.Drawing.Color
        Get
            Return col3
        End Get
        Set(ByVal a As Color)
            col3 = a
        End Set
    End Property

    Property füllungColor1 As System.Drawing.Color
        Get
            Return col4
        End Get
        Set(ByVal a As Color)
            col4 = a
        End Set
    End Property

    Property füllungColor2 As System.Drawing.Color
        Get
            Return col5
        End Get
        Set(ByVal a As Color)
            col5 = a
        End Set
    End Property

    Property füllungColor3 As System.Drawing.Color
        Get
            Return col6
        End Get
        Set(ByVal a As Color)
            col6 = a
        End Set
    End Property

    Property schattenColor1 As System.Drawing.Color
        Get
            Return col7
        End Get
        Set(ByVal a As Color)
            col7 = a
        End Set
    End Property

    Property schattenColor2 As System.Drawing.Color
        Get
            Return col8
        End Get
        Set(ByVal a As Color)
            col8 = a
        End Set
    End Property

    Property schattenColor3 As System.Drawing.Color
        Get
            Return col9
        End Get
        Set(ByVal a As Color)
            col9 = a
        End Set
    End Property

    ''' <summary>
    ''' Shared by all instances and kept by clear, neu and delete as the highest used index of
    ''' formen, so formen holds count + 1 entries; after clear, index 0 holds a blank entry and neu
    ''' adds from index 1.
    ''' </summary>
    Shared Property count As Integer
        Get
            Return share1
        End Get
        Set(value As Integer)
            share1 = value
        End Set
    End Property

    ''' <summary>
    ''' Shared value that save writes and load reads back with each entry; paint does not read it.
    ''' </summary>
    Shared Property index As Integer
        Get
            Return share2
        End Get
        Set(value As Integer)
            share2 = value
        End Set
    End Property

    ''' <summary>
    ''' Cache for the fill picture, reused across paints until a pattern setter, imageDisponse or a
    ''' printing paint disposes it; a data-bound fill replaces it at every paint.
    ''' </summary>
    Property image As Image
        Get
            Return image1
        End Get
        Set(ByVal bmp As Image)
            image1 = bmp
        End Set
    End Property

    Property imageSchatten As Image
        Get
            Return image2
        End Get
        Set(ByVal bmp As Image)
            image2 = bmp
        End Set
    End Property

    Property imagerahmen As Image
        Get
            Return image3
        End Get
        Set(ByVal bmp As Image)
            image3 = bmp
        End Set
    End Property

    ''' <summary>
    ''' Linear search over indexes 0 through count; returns the first index whose id matches, or -1
    ''' when none does. It reads the shared formen, so it gives the same answer on any instance.
    ''' </summary>
    Function getIndex(ByVal p_id As Integer) As Integer
        For cx = 0 To count
            If formen(cx).id = p_id Then
                Return cx
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Removes the entry with id p_id by copying each later entry one place down, then shrinking
    ''' formen by one. Example: count 3 and the match at 1 give formen(1) = copy(formen(2)),
    ''' formen(2) = copy(formen(3)), then count 2 and formen(0 To 2). A match at count skips the
    ''' loop and only drops the last slot.
    ''' </summary>
    Sub delete(ByVal p_id As Integer)
        Dim pos As Integer = getIndex(p_id)
        If pos < count Then
            For cx = pos To count - 1
                formen(cx) = copy(formen(cx + 1))
            Next
        End If
        count = count - 1
        ' ReDim Preserve keeps indexes 0 through the new count and drops the last one, which after
        ' the shift duplicates the entry before it.
        ReDim Preserve formen(count)
    End Sub

    ''' <summary>
    ''' Builds a fresh instance and assigns the settings property by property. Because the pattern
    ''' number and file setters run on the new object, it starts with empty picture caches and loads
    ''' its own pictures at its next paint.
    ''' </summary>
    Function copy(ByVal form As ClassForm) As ClassForm
        'klont einen Objekte
        Dim neu As New ClassForm
        neu.Bild = form.Bild
        neu.formtyp = form.formtyp
        neu.füllungBildmuster = form.füllungBildmuster
        neu.füllungBildmusterFile = form.füllungBildmusterFile
        neu.füllungBildmusterGamma = form.füllungBildmusterGamma
        neu.füllungColor1 = form.füllungColor1
        neu.füllungColor2 = form.füllungColor2
        neu.füllungColor3 = form.füllungColor3
        neu.füllungColorWinkel = form.füllungColorWinkel
        neu.füllungFarbart = form.füllungFarbart
        neu.füllungFarbverschiebung = form.füllungFarbverschiebung
        neu.füllungHatchmuster = form.füllungHatchmuster
        neu.füllungLinienart = form.füllungLinienart
        neu.füllungSichtbar = form.füllungSichtbar
        neu.id = form.id
        neu.rahmenBildmuster = form.rahmenBildmuster
        neu.rahmenBildmusterFile = form.rahmenBildmusterFile
        neu.rahmenBildmusterGamma = form.rahmenBildmusterGamma
        neu.rahmenBrush = form.rahmenBrush
        neu.rahmenColor1 = form.rahmenColor1
        neu.rahmenColor2 = form.rahmenColor2
        neu.rahmenColor3 = form.rahmenColor3
        neu.rahmenColorWinkel = form.rahmenColorWinkel
        neu.rahmenFarbart = form.rahmenFarbart
        neu.rahmenHatchmuster = form.rahmenHatchmuster
        neu.rahmenLinienart = form.rahmenLinienart
        neu.rahmenSichtbar = form.rahmenSichtbar
        neu.rahmenStärke = form.rahmenStärke
        neu.schattenBildmuster = form.schattenBildmuster
        neu.schattenBildmusterFile = form.schattenBildmusterFile
        neu.schattenBildmusterGamma = form.schattenBildmusterGamma
        neu.schattenColor1 = form.schattenColor1
        neu.schattenColor2 = form.schattenColor2
        neu.schattenColor3 = form.schattenColor3
        neu.schattenColorWinkel = form.schattenColorWinkel
        neu.schattenFarbart = form.schattenFarbart
        neu.schattenHatchmuster = form.schattenHatchmuster
        neu.schattenLinienart = form.schattenLinienart
        neu.schattenRichtung = form.schattenRichtung
        neu.schattenSichtbar = form.schattenSichtbar
        neu.schattenStärke = form.schattenStärke
        neu.schattenVerlauf = form.schattenVerlauf
        neu.Sichtbar = form.Sichtbar
        neu.winkel = form.winkel
        neu.transparent = form.transparent
        neu.stretch = form.stretch
        neu.rahmenTransparent = form.rahmenTransparent
        neu.rahmenStretch = form.rahmenStretch
        neu.schattenTransparent = form.schattenTransparent
        neu.schattenStretch = form.schattenStretch
        neu.dataBind = form.dataBind
        neu.imageCenter = form.imageCenter
        Return neu
    End Function

    ''' <summary>
    ''' Appends a new entry at formen(count + 1) with defaults: visible dark orange solid fill,
    ''' hidden black frame of 0.2, hidden light grey shadow offset down-right, stock pattern 1 for
    ''' every picture, no rotation and no data binding. paint looks the element up with
    ''' rahmen(0).getIndex(id), so rahmen needs an entry with the same id.
    ''' </summary>
    Sub neu(ByVal p_id As Integer)
        ' Bsp: nf.neu(PicForm.Designbereich_Listen.SelectedIndex)'er Wert der Liste als ID
        count = count + 1
        ' ReDim Preserve grows the shared array by one slot while keeping existing entries; the
        ' new slot is Nothing until formen(count) is assigned a new instance.
        ReDim Preserve formen(count)
        formen(count) = New ClassForm
        With formen(count)
            .id = p_id
            ' Shape 21 is looked up through prg.path when the element is painted.
            .formtyp = 21
            .füllungColor1 = Color.DarkOrange
            .füllungColor2 = Color.White
            .füllungColor3 = Color.White
            .füllungSichtbar = True
            .füllungBildmusterGamma = 1.0
            .füllungBildmusterFile = ""
            .füllungBildmuster = 1
            .füllungColorWinkel = 0
            .füllungFarbart = 1
            .füllungSichtbar = True
            .rahmenColor1 = Color.Black
            .rahmenColor2 = Color.White
            .rahmenColor3 = Color.White
            .rahmenBrush = 0
            .rahmenColorWinkel = 0
            .rahmenFarbart = 1
            .rahmenLinienart = 0
            .rahmenSichtbar = False
            .rahmenBildmusterGamma = 1.0
            .rahmenBildmusterFile = ""
            .rahmenBildmuster = 1
            .rahmenStärke = 0.2F
            .schattenFarbart = 1
            .schattenStärke = 1.0
            .schattenColor1 = Color.LightGray
            .schattenColor2 = Color.Black
            .schattenColor3 = Color.White
            .schattenBildmuster = 1
            .schattenBildmusterGamma = 1.0
            .schattenBildmusterFile = ""
            .schattenColorWinkel = 0
            .schattenRichtung = 1
            .schattenSichtbar = False
            .transparent = False
            .stretch = False
            .imageCenter = False
            .dataBind = 0
        End With
    End Sub

    ''' <summary>
    ''' Works in stages on one Graphics: give all nine colours the effect alpha, fit the rectangle
    ''' to the picture when imageCenter, rotate, exclude the clip shape, build the outline, draw
    ''' shadow, fill and frame, then restore the colours and undo the rotation.
    ''' </summary>
    Sub paint(ByVal p_gr As Graphics)
        '-------------------------------------------------------------------------------------------
        'Zeichnet die Form mit den ClassForm-Einstellungen
        'Aufruf:
        '   Bsp: PicForm.forms(PicForm.form).paint(e.Graphics)
        '-------------------------------------------------------------------------------------------
        Dim bildX, bildY As Single
        Dim y, x As Single
        Dim rec_Container As RectangleF = New RectangleF
        Dim rec_Schatten As RectangleF = New RectangleF
        Dim mat As New Drawing2D.Matrix
        Dim mat_image As New Drawing2D.Matrix
        Dim mat_schatten As New Drawing2D.Matrix
        Dim mat_rahmen As New Drawing2D.Matrix
        Dim mat_schattenPfad As New Drawing2D.Matrix
        Dim clipRegion As Region
        ' The effect transparency of the matching rahmen entry becomes the alpha of all nine
        ' colours for this paint; with effects hidden the colours are drawn opaque. Example:
        ' transparenz 128 gives füllungColor1 the same RGB with alpha 128, and the end of paint
        ' sets every alpha back to 255, whatever it was before.
        Dim alpha As Integer = rahmen(rahmen(0).getIndex(id)).transparenz
        If rahmen(rahmen(0).getIndex(id)).effekteSichtbar = False Then alpha = 255
        füllungColor1 = Color.FromArgb(alpha, füllungColor1)
        füllungColor2 = Color.FromArgb(alpha, füllungColor2)
        füllungColor3 = Color.FromArgb(alpha, füllungColor3)
        rahmenColor1 = Color.FromArgb(alpha, rahmenColor1)
        rahmenColor2 = Color.FromArgb(alpha, rahmenColor2)
        rahmenColor3 = Color.FromArgb(alpha, rahmenColor3)
        schattenColor1 = Color.FromArgb(alpha, schattenColor1)
        schattenColor2 = Color.FromArgb(alpha, schattenColor2)
        schattenColor3 = Color.FromArgb(alpha, schattenColor3)
        'Größe und Ort der Form/des Rahmens
        rec_Container = CType(rahmen(rahmen(0).getIndex(id)).rect, RectangleF)

        'Datenbildmuster zuweisen, Größe und Ort des Bildes durch Datenbildmuster bestimmen
        If imageCenter = True And stretch = False Then
            ' Loads the fill picture early, only to learn its aspect ratio; the fill Case 7 later
            ' reuses the cached picture, except with data binding, where it reloads it again.
            Try
                ' The cell in column dataBind of the current row is used as a file path. When the
                ' file is missing, the name goes to füllungBildmusterFile, whose setter leaves
                ' image Nothing, so no fitting happens; an empty table also leaves image Nothing.
                If dataBind > 0 Then
                    If Not IsNothing(image) Then
                        image.Dispose()
                        image = Nothing
                    End If

                    Dim imageNAme As String
                    If prg.dataset.Tables(0).Rows.Count > 0 Then
                        imageNAme = CType(prg.dataset.Tables(0).Rows(prg.dataIndex).Item(dataBind), String)
                        If IO.File.Exists(imageNAme) Then
                            image = Image.FromFile(imageNAme)
                        Else
                            füllungBildmusterFile = imageNAme
                        End If
                    Else
                        'keine Daten in der Datenquelle vorhanden
                    End If
                Else
                    ' File mode is pattern number 0 with an existing file; here the picture is
                    ' loaded only when nothing is cached, with no separate handling for printing.
                    If füllungBildmuster = 0 And IO.File.Exists(füllungBildmusterFile) Then
                        If IsNothing(image) Then
                            image = Image.FromFile(sf.datei(füllungBildmusterFile))
                            image = sf.bildVerkleinernAufStandardgröße(Image.FromFile(sf.datei(füllungBildmusterFile)), prg.recBildStandardgröße)
                        End If
                    Else
                        If IsNothing(image) Then
                            ' Out-of-range numbers (0 with no usable file, or above
                            ' prg.countMuster) fall back to stock pattern 1. The number is padded
                            ' to four digits, so 12 becomes \SF_Muster0012.jpg under
                            ' prg.pfadMuster; a missing stock file leaves image Nothing.
                            If füllungBildmuster = 0 Or füllungBildmuster > prg.countMuster Then
                                füllungBildmuster = 1
                            End If
                            Dim text As String = CStr(füllungBildmuster)
                            Do While Len(text) < 4
                                text = "0" & text
                            Loop
                            text = "\SF_Muster" & text & ".jpg"
                            If IO.File.Exists(prg.pfadMuster & text) Then
                                image = Image.FromFile(sf.datei(prg.pfadMuster & text))
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any load error is shown to the user and painting goes on, with image possibly
                ' still Nothing.
                MsgBox(ex.Message)
            End Try

            If Not IsNothing(image) Then
                'scale zentriert anpassen, da stretch = false
                'scale:
                'x=image.width / image.height (soviel height entsprechen einer width)
                'x2= Höhe einer width
                'image zentriert ausgeben und zentriert ausschneiden
                Dim fx As Single = image.Width / image.Height
                Dim fx2 As Single = rec_Container.Width / fx
                Dim fy As Single = rec_Container.Height * fx
                If fx2 > rec_Container.Height Then
                    rec_Container.X = rec_Container.X + (rec_Container.Width - fy) / 2
                    rec_Container.Width = fy
                ElseIf fx2 < rec_Container.Height Then
                    rec_Container.Y = rec_Container.Y + (rec_Container.Height - fx2) / 2
                    rec_Container.Height = fx2
                End If

            End If
        End If

        'Drehung in Grad um obere linke Ecke
        If winkel > 0 Then
            ' Rotates about the centre of rec_Container: (a2, b2) is where the centre offset (dx,
            ' dy) lands after rotating by -winkel, and translating by (dx - a2, dy - b2) puts it
            ' back. Example: 100x50 and winkel 90 give dx 50, dy 25, a2 25, b2 -50, so x 25 and y
            ' 75.
            Dim dx As Single = rec_Container.Width / 2
            Dim dy As Single = rec_Container.Height / 2
            Dim a2 As Single = CSng(dx * Math.Cos(Math.PI * winkel / 180) + dy * Math.Sin(Math.PI * winkel / 180))
            Dim b2 As Single = CSng(dx * Math.Sin(Math.PI * (-winkel) / 180) + dy * Math.Cos(Math.PI * (-winkel) / 180))
            x = dx - a2
            y = dy - b2
            p_gr.TranslateTransform(rec_Container.X, rec_Container.Y)
            p_gr.TranslateTransform(x, y)
            p_gr.RotateTransform(-winkel)
            ' (x, y) now holds both translations, which the undo removes together.
            x += rec_Container.X : y += rec_Container.Y
            ' The rectangle's position now lives in the Graphics transform, so everything below
            ' draws from origin 0,0 in rotated space.
            rec_Container.X = 0
            rec_Container.Y = 0
        End If
        'Bildin Clipfläche zeichnen
        Dim pfad_Container As New Drawing2D.GraphicsPath
        Dim matClip As New Drawing2D.Matrix
        With rahmen(rahmen(0).getIndex(id))
            ' A clip shape from prg.pathClip, sized to clipProzente percent of the rahmen entry's
            ' breite and höhe, is excluded from the Graphics clip, so shadow, fill and frame all
            ' leave a hole there.
            If .clipProzente > 0 Then
                ' Cloned because GraphicsPath.Transform changes the path in place; without the
                ' clone, the path returned by prg.pathClip would be altered.
                pfad_Container = CType(prg.pathClip(.clipPath).Clone, Drawing2D.GraphicsPath)
                ' clipPosition picks a cell of a three-by-three grid: 1 keeps the top-left corner;
                ' 2, 5 and 8 centre horizontally; 3, 6 and 9 move to the right edge; 4, 5 and 6
                ' centre vertically; 7, 8 and 9 move to the bottom. Example: breite 200 and
                ' clipProzente 25 give a clip 50 wide, shifted 75 for position 2 and 151 for
                ' position 3.
                matClip.Translate(rec_Container.X, rec_Container.Y)
                '90
                If .clipPosition = 2 Or .clipPosition = 5 Or .clipPosition = 8 Then
                    matClip.Translate(.breite / 2 - ((.breite / 100 * .clipProzente) / 2), 0)
                End If
                '180
                If .clipPosition = 4 Or .clipPosition = 5 Or .clipPosition = 6 Then
                    matClip.Translate(0, .höhe / 2 - ((.höhe / 100 * .clipProzente) / 2))
                End If
                '270
                If .clipPosition = 3 Or .clipPosition = 6 Or .clipPosition = 9 Then
                    matClip.Translate(.breite - (.breite / 100 * .clipProzente) + 1, 0)
                End If
                '0
                If .clipPosition = 7 Or .clipPosition = 8 Or .clipPosition = 9 Then
                    matClip.Translate(0, .höhe - (.höhe / 100 * .clipProzente) + 1)
                End If
                ' The scale factor is breite / 100 * clipProzente / 100, so with breite 200 and 25
                ' percent a clip path 100 units across becomes 50 across.
                matClip.Scale(CSng(.breite / 100 / 100 * .clipProzente), CSng(.höhe / 100 / 100 * .clipProzente))
                pfad_Container.Transform(matClip)
                clipRegion = New Region()
                clipRegion.Exclude(pfad_Container)
                ' CombineMode.Exclude removes the clip shape from the current clip, so drawing
                ' continues everywhere except inside it.
                p_gr.SetClip(pfad_Container, Drawing2D.CombineMode.Exclude)
            End If
        End With

        'container zeichnen
        Dim pfad As Drawing2D.GraphicsPath = CType(prg.path(formtyp).Clone, Drawing2D.GraphicsPath)
        mat.Translate(rec_Container.X, rec_Container.Y)
        mat.Scale(rec_Container.Width / 100, rec_Container.Height / 100)
        pfad.Transform(mat)

        'Schatten malen
        If schattenSichtbar = True Then
            Dim pfad_Schatten As Drawing2D.GraphicsPath
            ' RectangleF is a structure, so this copies the rectangle and the offsets below leave
            ' rec_Container untouched.
            rec_Schatten = rec_Container
            Select Case schattenRichtung
                Case 1
                    rec_Schatten.X = rec_Schatten.X + schattenStärke
                    rec_Schatten.Y = rec_Schatten.Y + schattenStärke
                Case 2
                    rec_Schatten.X = rec_Schatten.X - schattenStärke
                    rec_Schatten.Y = rec_Schatten.Y + schattenStärke
                Case 3
                    rec_Schatten.X = rec_Schatten.X - schattenStärke
                    rec_Schatten.Y = rec_Schatten.Y - schattenStärke
                Case 4
                    rec_Schatten.X = rec_Schatten.X + schattenStärke
                    rec_Schatten.Y = rec_Schatten.Y - schattenStärke
                Case 5
                    rec_Schatten.X = rec_Schatten.X + schattenStärke
                Case 6
                    rec_Schatten.Y = rec_Schatten.Y + schattenStärke
                Case 7
                    rec_Schatten.X = rec_Schatten.X - schattenStärke
                Case 8
                    rec_Schatten.Y = rec_Schatten.Y - schattenStärke
            End Select
            pfad_Schatten = CType(prg.path(formtyp).Clone, Drawing2D.GraphicsPath)
            mat_schattenPfad.Translate(rec_Schatten.X, rec_Schatten.Y)
            mat_schattenPfad.Scale(rec_Schatten.Width / 100, rec_Schatten.Height / 100)
            pfad_Schatten.Transform(mat_schattenPfad)
            'Schattenfarb centerbrush, lineargradient oder hatch bestimmen
            Dim brushSchatten As Brush = Brushes.Black
            Dim schattenBrush As Brush
            Select Case schattenFarbart
                Case 1
                    schattenBrush = New SolidBrush(schattenColor1)
                    brushSchatten = schattenBrush
                Case 2
                    Dim lgbSchatten As New LinearGradientBrush(rec_Schatten, schattenColor1, schattenColor2, LinearGradientMode.Horizontal)
                    brushSchatten = lgbSchatten
                Case 3
                    Dim lgbSchatten As New LinearGradientBrush(rec_Schatten, schattenColor1, schattenColor2, LinearGradientMode.Vertical)
                    brushSchatten = lgbSchatten
                Case 4
                    Dim lgbSchatten As New LinearGradientBrush(rec_Schatten, schattenColor1, schattenColor2, LinearGradientMode.ForwardDiagonal)
                    brushSchatten = lgbSchatten
                Case 5
                    Dim lgbSchatten As New LinearGradientBrush(rec_Schatten, schattenColor1, schattenColor2, LinearGradientMode.BackwardDiagonal)
                    brushSchatten = lgbSchatten
                Case 7
                    'Bildmuster-Brush laden
                    Try
                        ' While printing, the pattern file is loaded afresh at every paint; on
                        ' screen the result of sf.bildVerkleinernAufStandardgröße is kept in
                        ' imageSchatten and reused. Stock patterns are numbered, padded and given
                        ' the same fallback to 1 as for the fill.
                        If schattenBildmuster = 0 And IO.File.Exists(schattenBildmusterFile) Then
                            If prg.drucken = True Then
                                imageSchatten = Image.FromFile(sf.datei(schattenBildmusterFile))
                            Else
                                If IsNothing(imageSchatten) Then
                                    imageSchatten = sf.bildVerkleinernAufStandardgröße(Image.FromFile(sf.datei(schattenBildmusterFile)), prg.recBildStandardgröße)
                                End If
                            End If
                        Else
                            If IsNothing(imageSchatten) Then
                                If schattenBildmuster = 0 Or schattenBildmuster > prg.countMuster Then
                                    schattenBildmuster = 1
                                End If
                                Dim text As String = CStr(schattenBildmuster)
                                Do While Len(text) < 4
                                    text = "0" & text
                                Loop
                                text = "\SF_Muster" & text & ".jpg"
                                If IO.File.Exists(prg.pfadMuster & text) Then
                                    imageSchatten = Image.FromFile(sf.datei(prg.pfadMuster & text))
                                End If
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                    ' A pattern that could not be loaded leaves the shadow its black brush.
                    If IsNothing(imageSchatten) Then Exit Select

                    Dim ia As ImageAttributes = New ImageAttributes
                    ia.SetGamma(schattenBildmusterGamma)
                    If schattenTransparent = True Then
                        Dim bmp As Bitmap = New Bitmap(imageSchatten)
                        ' The top-left pixel's colour becomes transparent; a Bitmap copy is made
                        ' because GetPixel exists only on Bitmap.
                        ia.SetColorKey(bmp.GetPixel(0, 0), bmp.GetPixel(0, 0))
                        bmp.Dispose()
                    End If
                    'Transparenzfarbe aus den Effekten setzen
                    If rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255 Then
                        Dim cm As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix()
                        ' Matrix33 scales the alpha channel of the picture: alpha 128 gives 1 -
                        ' 127 / 256, about 0.5, and 255 gives 1.
                        cm.Matrix33 = CSng(1 - (255 - alpha) / 256)
                        ia.SetColorMatrix(cm)
                    End If
                    Dim tb3 As New TextureBrush(imageSchatten, New Rectangle(0, 0, imageSchatten.Width, imageSchatten.Height), ia)
                    'Strecken
                    Dim z As Decimal = rec_Schatten.Width / imageSchatten.Width
                    If z < rec_Schatten.Height / imageSchatten.Height Then z = rec_Schatten.Height / imageSchatten.Height
                    'center
                    mat_schatten.Translate(rec_Schatten.X, rec_Schatten.Y)
                    ' Stretching scales to rec_Container's size, which equals the shadow
                    ' rectangle's size since only the position was offset.
                    If schattenStretch = True Then
                        'stretch 
                        mat_schatten.Scale(rec_Container.Width / imageSchatten.Width, rec_Container.Height / imageSchatten.Height)
                    Else
                        mat_schatten.Scale(CSng(z), CSng(z))
                    End If
                    ' The brush transform becomes the result of sf.pinselMatrix for this
                    ' translation and scale and the Graphics.
                    tb3.Transform = sf.pinselMatrix(mat_schatten, p_gr)
                    brushSchatten = tb3
                Case 8
                    Dim pgb As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(pfad_Schatten)
                    pgb.CenterColor = schattenColor1
                    pgb.WrapMode = Drawing2D.WrapMode.Tile
                    pgb.SurroundColors = {schattenColor2}
                    brushSchatten = pgb
                Case 6
                    Dim hb2 As HatchBrush = New HatchBrush(CType(schattenHatchmuster, Drawing2D.HatchStyle), schattenColor1, schattenColor2)
                    brushSchatten = hb2
            End Select

            'Wenn ein Schattengemalt werden kann, Schatten oder Treppenschatten malen
            With rahmen(rahmen(0).getIndex(id))
                ' With the fill visible, the shadow is filled; with the fill hidden and the frame
                ' visible, only the shadow's outline is drawn with the frame's width and dash
                ' style; with both hidden, no shadow appears. Around each draw, TranslateClip
                ' moves the excluded clip area by the shadow offset and back, so the hole follows
                ' the shadow.
                If IsNothing(brushSchatten) = False Then
                    'Normaler Schatten
                    If schattenVerlauf = False Then
                        'Schatten Transparenz zuschneiden
                        If füllungSichtbar = True Then
                            If .clipProzente > 0 Then p_gr.TranslateClip((rec_Schatten.X - rec_Container.X), (rec_Schatten.Y - rec_Container.Y))

                            p_gr.FillPath(brushSchatten, pfad_Schatten)
                            If .clipProzente > 0 Then p_gr.TranslateClip((rec_Container.X - rec_Schatten.X), (rec_Container.Y - rec_Schatten.Y))
                        ElseIf rahmenSichtbar = True Then
                            Dim stiftRahmen As New Pen(Color.Black)
                            stiftRahmen.Brush = brushSchatten
                            stiftRahmen.Alignment = Drawing2D.PenAlignment.Inset
                            stiftRahmen.Width = sf.stiftBreite(rahmenStärke, p_gr)
                            stiftRahmen.DashStyle = CType(rahmenLinienart, Drawing2D.DashStyle)
                            'Schatten Transparenz zuschneiden
                            If .clipProzente > 0 Then p_gr.TranslateClip((rec_Schatten.X - rec_Container.X), (rec_Schatten.Y - rec_Container.Y))
                            p_gr.DrawPath(stiftRahmen, pfad_Schatten)
                            If .clipProzente > 0 Then p_gr.TranslateClip((rec_Container.X - rec_Schatten.X), (rec_Container.Y - rec_Schatten.Y))
                        End If

                    Else
                        '3D-Treppenschatten
                        If schattenFarbart > 2 Then schattenFarbart = 2
                        ' Just before this, any colour kind above 2 is reduced to 2 in the stored
                        ' setting itself, so the stepped shadow is either solid (1) or a colour
                        ' ramp (2). anzZeichnen, the number of copies, is the larger offset passed
                        ' through sf.MMinZoll, times the larger DPI value, plus 1, times
                        ' anzeige.Zoom, rounded by CInt.
                        Dim anzZeichnen As Integer = CInt((Math.Abs(sf.MMinZoll(Math.Max(Math.Abs(rec_Container.X - rec_Schatten.X), Math.Abs(rec_Container.Y - rec_Schatten.Y))) * Math.Max(p_gr.DpiX, p_gr.DpiY)) + 1) * anzeige.Zoom)
                        Dim shadowPosX As Single = rec_Container.X
                        Dim shadowPosY As Single = rec_Container.Y
                        Dim dx1 As Single = (shadowPosX - rec_Schatten.X) / anzZeichnen
                        Dim dy1 As Single = (shadowPosY - rec_Schatten.Y) / anzZeichnen
                        ' Copies are drawn from the far end to the near end: cz1 = anzZeichnen
                        ' puts a copy at the original shadow position, and each lower cz1 moves
                        ' one step of (dx1, dy1) towards the shape, so nearer copies overlap
                        ' farther ones. Example: an offset of 8 with 4 copies draws at 8, 6, 4 and
                        ' 2.
                        For cz1 = anzZeichnen To 1 Step -1
                            rec_Schatten.X = shadowPosX - dx1 * cz1
                            rec_Schatten.Y = shadowPosY - dy1 * cz1
                            'bei treppenschatten verlauf von schattenColor1 zu Color2 mit iz Schattierungen
                            If schattenFarbart = 2 Then
                                Dim r, g, b As Integer
                                Dim r1, g1, b1, r2, g2, b2 As Integer
                                r1 = schattenColor1.R
                                r2 = schattenColor2.R
                                ' Each channel runs linearly from schattenColor2 at the far copy
                                ' towards schattenColor1 near the shape. Example: red 0 in Color1,
                                ' 200 in Color2 and 4 copies give 200, 150, 100 and 50. Alpha is
                                ' fixed at 255, so these steps are opaque whatever the effect
                                ' transparency.
                                r = CInt(r1 + ((r2 - r1) / anzZeichnen * cz1))
                                g1 = schattenColor1.G
                                g2 = schattenColor2.G
                                g = CInt(g1 + ((g2 - g1) / anzZeichnen * cz1))
                                b1 = schattenColor1.B
                                b2 = schattenColor2.B
                                b = CInt(b1 + ((b2 - b1) / anzZeichnen * cz1))
                                Dim brush As New SolidBrush(Color.FromArgb(255, r, g, b))
                                brushSchatten = brush
                            End If

                            ' Each step clones and scales a fresh outline, because Transform
                            ' changes the path in place.
                            Dim pfad_Schatten3D As Drawing2D.GraphicsPath
                            pfad_Schatten3D = CType(prg.path(formtyp).Clone, Drawing2D.GraphicsPath)
                            Dim mat_schatten3D As New Drawing2D.Matrix
                            mat_schatten3D.Translate(rec_Schatten.X, rec_Schatten.Y)
                            mat_schatten3D.Scale(rec_Schatten.Width / 100, rec_Schatten.Height / 100)
                            pfad_Schatten3D.Transform(mat_schatten3D)
                            If füllungSichtbar = True Then
                                If .clipProzente > 0 Then p_gr.TranslateClip((rec_Schatten.X - rec_Container.X), (rec_Schatten.Y - rec_Container.Y))

                                p_gr.FillPath(brushSchatten, pfad_Schatten3D)
                                If .clipProzente > 0 Then p_gr.TranslateClip((rec_Container.X - rec_Schatten.X), (rec_Container.Y - rec_Schatten.Y))

                            Else
                                If rahmenSichtbar = True Then
                                    Dim stiftRahmen3D As New Pen(Color.Black)

                                    'Brush
                                    stiftRahmen3D.Brush = brushSchatten
                                    stiftRahmen3D.Alignment = Drawing2D.PenAlignment.Inset
                                    stiftRahmen3D.Width = sf.stiftBreite(rahmenStärke, p_gr)
                                    stiftRahmen3D.DashStyle = CType(rahmenLinienart, Drawing2D.DashStyle)
                                    If .clipProzente > 0 Then p_gr.TranslateClip((rec_Schatten.X - rec_Container.X), (rec_Schatten.Y - rec_Container.Y))
                                    p_gr.DrawPath(stiftRahmen3D, pfad_Schatten3D)
                                    If .clipProzente > 0 Then p_gr.TranslateClip((rec_Container.X - rec_Schatten.X), (rec_Container.Y - rec_Schatten.Y))

                                End If
                            End If
                        Next

                    End If
                End If
            End With
        End If

        'Form füllen
        If füllungSichtbar = True Then
            ' Brushes.Black stays the fill brush for any füllungFarbart without a Case and when no
            ' fill picture is available.
            Dim fueBrush As Brush = Brushes.Black
            Dim fBrush As Brush
            Select Case füllungFarbart
                Case 1
                    fBrush = New System.Drawing.SolidBrush(füllungColor1)
                    fueBrush = fBrush
                Case 2
                    Dim lgbf As New LinearGradientBrush(rec_Container, füllungColor1, füllungColor2, LinearGradientMode.Horizontal)
                    fueBrush = lgbf
                Case 3
                    Dim lgbf As New LinearGradientBrush(rec_Container, füllungColor1, füllungColor2, LinearGradientMode.Vertical)
                    fueBrush = lgbf
                Case 4
                    Dim lgbf As New LinearGradientBrush(rec_Container, füllungColor1, füllungColor2, LinearGradientMode.ForwardDiagonal)
                    fueBrush = lgbf
                Case 5
                    Dim lgbf As New LinearGradientBrush(rec_Container, füllungColor1, füllungColor2, LinearGradientMode.BackwardDiagonal)
                    fueBrush = lgbf
                Case 7
                    'Bildmuster-Brush laden
                    Try
                        ' A data-bound fill disposes and reloads its picture at every paint from
                        ' the current row's file path. A missing file sets füllungBildmusterFile
                        ' to that name and leaves a transparent brush, since image then stays
                        ' Nothing.
                        If dataBind > 0 Then
                            'imageCenter
                            If Not IsNothing(image) Then
                                image.Dispose()
                                image = Nothing
                            End If
                            Dim textImage As String
                            If prg.dataset.Tables(0).Rows.Count > 0 Then
                                textImage = CType(prg.dataset.Tables(0).Rows(prg.dataIndex).Item(dataBind), String)
                                If IO.File.Exists(textImage) Then
                                    image = Image.FromFile(textImage)
                                Else
                                    füllungBildmusterFile = textImage
                                    fueBrush = Brushes.Transparent
                                End If
                            End If
                            ' With stretch and imageCenter both on, the picture is replaced by the
                            ' result of sf.bildZentriertAnpassen for the rectangle.
                            If Not IsNothing(image) And stretch = True And imageCenter = True Then
                                image = sf.bildZentriertAnpassen(CType(image, Bitmap), rec_Container)
                            End If
                        Else
                            ' While printing, any cached picture is disposed and the pattern file
                            ' loaded afresh; the end of paint disposes it again, so a printing
                            ' paint leaves no cache behind. On screen the result of
                            ' sf.bildVerkleinernAufStandardgröße is cached and reused.
                            If füllungBildmuster = 0 And IO.File.Exists(füllungBildmusterFile) Then
                                If prg.drucken = True Then
                                    If Not IsNothing(image) Then
                                        image.Dispose()
                                        image = Nothing
                                    End If
                                    image = Image.FromFile(sf.datei(füllungBildmusterFile))
                                Else
                                    If IsNothing(image) Then
                                        image = sf.bildVerkleinernAufStandardgröße(Image.FromFile(sf.datei(füllungBildmusterFile)), prg.recBildStandardgröße)
                                    End If
                                End If
                                If Not IsNothing(image) And stretch = True And imageCenter = True Then
                                    image = sf.bildZentriertAnpassen(CType(image, Bitmap), rec_Container)
                                End If
                            Else
                                ' Stock patterns follow the same fallback to 1 and four-digit
                                ' padding as in the aspect-ratio loading before rotation.
                                If IsNothing(image) Then
                                    If füllungBildmuster = 0 Or füllungBildmuster > prg.countMuster Then
                                        füllungBildmuster = 1
                                    End If
                                    Dim text As String = CStr(füllungBildmuster)
                                    Do While Len(text) < 4
                                        text = "0" & text
                                    Loop
                                    text = "\SF_Muster" & text & ".jpg"
                                    If IO.File.Exists(prg.pfadMuster & text) Then
                                        image = Image.FromFile(sf.datei(prg.pfadMuster & text))
                                    End If
                                    If Not IsNothing(image) And stretch = True And imageCenter = True Then
                                        image = sf.bildZentriertAnpassen(CType(image, Bitmap), rec_Container)
                                    End If
                                End If
                            End If
                        End If

                    Catch ex As Exception
                        ' Load errors are shown to the user; painting continues with whatever
                        ' image holds.
                        MsgBox(ex.Message)
                    End Try

                    If Not IsNothing(image) Then
                        Dim ia As ImageAttributes = New ImageAttributes
                        ' A gamma of 0.0 is skipped rather than passed to SetGamma.
                        If füllungBildmusterGamma <> 0.0 Then
                            ia.SetGamma(füllungBildmusterGamma)
                        End If
                        If transparent = True Then
                            Dim bmp As Bitmap = New Bitmap(image)
                            ia.SetColorKey(bmp.GetPixel(0, 0), bmp.GetPixel(0, 0))
                            bmp.Dispose()
                        End If
                        'Transparenzfarbe aus den Effekten setzen
                        If (rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255) Or füllungFarbverschiebung > 1 Then
                            Dim cm As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix()
                            If füllungFarbverschiebung > 1 Then
                                cm = Farbverschiebungsmatrixerstellen(füllungFarbverschiebung)
                            End If
                            cm.Matrix33 = CSng(1 - (255 - rahmen(rahmen(0).getIndex(id)).transparenz) / 256)
                            ia.SetColorMatrix(cm)
                        End If
                        ' Mono's texture brush ignores ImageAttributes, so the picture is drawn through
                        ' ia first, from a 32-bit copy (libgdiplus drops the alpha of a 24-bit JPEG
                        ' there); the brush keeps ia's default wrap mode, Clamp.
                        Dim bildMitIA As New Bitmap(image.Width, image.Height)
                        Using g As Graphics = Graphics.FromImage(bildMitIA), quelle As New Bitmap(image)
                            g.DrawImage(quelle, New Rectangle(0, 0, image.Width, image.Height), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, ia)
                        End Using
                        Dim tb As New TextureBrush(bildMitIA, WrapMode.Clamp)
                        bildMitIA.Dispose()
                        ' The texture is placed at the rectangle's top-left corner first, then
                        ' scaled.
                        mat_image.Translate(rec_Container.X, rec_Container.Y)
                        If stretch = True Then
                            'stretch
                            mat_image.Scale(rec_Container.Width / image.Width, rec_Container.Height / image.Height)
                        Else
                            'center
                            Dim fx As Single = image.Width / image.Height
                            Dim fx2 As Single = rec_Container.Width / fx
                            ' Without stretch, fy2 is the larger of the width and height ratios, a
                            ' uniform scale that covers the rectangle: a 400x200 picture in a
                            ' 100x100 rectangle gives 0.25 against 0.5, so 0.5 and a 200x100 draw,
                            ' with the outline cutting off the overhang.
                            Dim fy2 As Single = rec_Container.Width / image.Width
                            If fy2 < rec_Container.Height / image.Height Then
                                fy2 = rec_Container.Height / image.Height
                            End If
                            mat_image.Scale(fy2, fy2)
                        End If
                        tb.Transform = sf.pinselMatrix(mat_image, p_gr)
                        fueBrush = tb
                    End If
                Case 8
                    Dim pgb As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(pfad)
                    pgb.CenterColor = füllungColor1
                    pgb.WrapMode = Drawing2D.WrapMode.Tile
                    pgb.SurroundColors = {füllungColor2}
                    fueBrush = pgb
                Case 6
                    Dim hb As HatchBrush = New HatchBrush(CType(füllungHatchmuster, Drawing2D.HatchStyle), füllungColor1, füllungColor2)
                    fueBrush = hb
            End Select
            ' Only linear gradient brushes have their transform passed through sf.pinselMatrix
            ' here; the picture brush got its transform when built, and solid, hatch and path
            ' gradient brushes keep theirs.
            If TypeOf fueBrush Is LinearGradientBrush Then CType(fueBrush, LinearGradientBrush).Transform = sf.pinselMatrix(CType(fueBrush, LinearGradientBrush).Transform, p_gr)

            'imageCenter soll das Bild Center zeichnen
            If füllungSichtbar = True And IsNothing(fueBrush) = False Then
                'DatenbildmusterCenter zieht Datenbildmuster hoch oder unter zentriert
                If (füllungFarbart = 7 And imageCenter = True) Then
                    If imageCenter = True Then
                        p_gr.TranslateTransform(bildX, bildY)
                        p_gr.FillPath(fueBrush, pfad)
                        p_gr.TranslateTransform(-bildX, -bildY)
                    Else
                        p_gr.FillPath(fueBrush, pfad)
                    End If
                Else
                    p_gr.FillPath(fueBrush, pfad)
                End If
            Else
                ' On screen, a fill without a brush shows as a white shape with the text
                ' sprache.GetString returns for "nicht gefunden", in red Arial of size 6 times
                ' anzeige.Zoom, inside the rectangle; printing draws nothing.
                If prg.drucken = False Then
                    p_gr.FillPath(Brushes.White, pfad)
                    p_gr.DrawString(sprache.GetString("nicht gefunden"), New Font("Arial", 6 * anzeige.Zoom), Brushes.Red, rec_Container)
                End If
            End If
        End If

        'Rahmen zeichnen
        If rahmenSichtbar = True Then
            ' The pen starts solid in rahmenColor1, which is what remains for kind 1, for kinds
            ' without a Case and when the frame picture cannot be loaded. Each Case replaces only
            ' its Brush.
            Dim stiftRahmen As New Pen(rahmenColor1)
            'Brush
            Select Case rahmenFarbart
                Case 2
                    stiftRahmen.Brush = New LinearGradientBrush(rec_Container, rahmenColor1, rahmenColor2, LinearGradientMode.Horizontal)
                Case 3
                    stiftRahmen.Brush = New LinearGradientBrush(rec_Container, rahmenColor1, rahmenColor2, LinearGradientMode.Vertical)
                Case 4
                    stiftRahmen.Brush = New LinearGradientBrush(rec_Container, rahmenColor1, rahmenColor2, LinearGradientMode.ForwardDiagonal)
                Case 5
                    stiftRahmen.Brush = New LinearGradientBrush(rec_Container, rahmenColor1, rahmenColor2, LinearGradientMode.BackwardDiagonal)
                Case 7
                    'Bildmuster-Brush laden
                    Try
                        ' Frame picture loading mirrors the shadow's: a fresh load per paint while
                        ' printing, a cached copy otherwise, stock numbers padded to four digits
                        ' with fallback to 1; load errors are dropped without a message.
                        If rahmenBildmuster = 0 And IO.File.Exists(rahmenBildmusterFile) Then
                            If prg.drucken = True Then
                                imagerahmen = Image.FromFile(sf.datei(rahmenBildmusterFile))
                            Else
                                If IsNothing(imagerahmen) Then
                                    imagerahmen = sf.bildVerkleinernAufStandardgröße(Image.FromFile(sf.datei(rahmenBildmusterFile)), prg.recBildStandardgröße)

                                End If
                            End If
                        Else
                            If IsNothing(imagerahmen) Then
                                If rahmenBildmuster = 0 Or rahmenBildmuster > prg.countMuster Then rahmenBildmuster = 1
                                Dim text As String = CStr(rahmenBildmuster)
                                Do While Len(text) < 4
                                    text = "0" & text
                                Loop
                                text = "\SF_Muster" & text & ".jpg"
                                If IO.File.Exists(prg.pfadMuster & text) Then imagerahmen = Image.FromFile(sf.datei(prg.pfadMuster & text))
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    ' A pattern that could not be loaded leaves the pen its solid rahmenColor1.
                    If IsNothing(imagerahmen) Then Exit Select
                    Dim ia As ImageAttributes = New ImageAttributes
                    ia.SetGamma(rahmenBildmusterGamma)
                    If rahmenTransparent = True Then
                        Dim bmp As Bitmap = New Bitmap(imagerahmen)
                        ia.SetColorKey(bmp.GetPixel(0, 0), bmp.GetPixel(0, 0))
                        bmp.Dispose()
                    End If

                    'Transparenzfarbe aus den Effekten setzen
                    If rahmen(rahmen(0).getIndex(id)).effekteSichtbar And rahmen(rahmen(0).getIndex(id)).transparenz < 255 Then
                        Dim cm As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix()
                        cm.Matrix33 = CSng(1 - (255 - alpha) / 256)
                        ia.SetColorMatrix(cm)
                    End If
                    ' The frame and shadow pictures go to TextureBrush together with ia directly,
                    ' not through a 32-bit copy as the fill picture does.
                    Dim tb2 As New TextureBrush(imagerahmen, New Rectangle(0, 0, imagerahmen.Width, imagerahmen.Height), ia)
                    'Strecken
                    Dim z As Decimal = rec_Container.Width / imagerahmen.Width
                    If z < rec_Container.Height / imagerahmen.Height Then z = rec_Container.Height / imagerahmen.Height
                    'center
                    mat_rahmen.Translate(rec_Container.X, rec_Container.Y)
                    If rahmenStretch = True Then
                        'stretch 
                        mat_rahmen.Scale(rec_Container.Width / imagerahmen.Width, rec_Container.Height / imagerahmen.Height)
                    Else
                        mat_rahmen.Scale(CSng(z), CSng(z))
                    End If
                    tb2.Transform = sf.pinselMatrix(mat_rahmen, p_gr)
                    stiftRahmen.Brush = tb2
                Case 8
                    Dim pgb As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(pfad)
                    pgb.CenterColor = rahmenColor1
                    pgb.WrapMode = Drawing2D.WrapMode.Tile
                    pgb.SurroundColors = {rahmenColor2}
                    stiftRahmen.Brush = pgb
                Case 6
                    Dim hb2 As HatchBrush = New HatchBrush(CType(rahmenHatchmuster, Drawing2D.HatchStyle), rahmenColor1, rahmenColor2)
                    stiftRahmen.Brush = hb2
            End Select
            'line
            stiftRahmen.Alignment = Drawing2D.PenAlignment.Inset
            stiftRahmen.Width = sf.stiftBreite(rahmenStärke, p_gr)
            stiftRahmen.DashStyle = CType(rahmenLinienart, Drawing2D.DashStyle)

            If rahmenSichtbar = True Then
                p_gr.DrawPath(stiftRahmen, pfad)
            End If
        End If

        'werte setzen
        füllungColor1 = Color.FromArgb(255, füllungColor1)
        füllungColor2 = Color.FromArgb(255, füllungColor2)
        füllungColor3 = Color.FromArgb(255, füllungColor3)
        rahmenColor1 = Color.FromArgb(255, rahmenColor1)
        rahmenColor2 = Color.FromArgb(255, rahmenColor2)
        rahmenColor3 = Color.FromArgb(255, rahmenColor3)
        schattenColor1 = Color.FromArgb(255, schattenColor1)
        schattenColor2 = Color.FromArgb(255, schattenColor2)
        schattenColor3 = Color.FromArgb(255, schattenColor3)
        'Drehung Rück
        If winkel > 0 Then
            ' Undoes the rotation steps: rotate back first, then remove both translations, which (x,
            ' y) holds together.
            p_gr.RotateTransform(winkel)
            p_gr.TranslateTransform(-x, -y)
        End If

        'Image freigeben, wenn gedruckt wird
        If prg.drucken = True And Not IsNothing(image) Then
            image.Dispose()
            image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds a colour matrix that rotates hues by the given degrees. The angle is clamped to 0
    ''' through 360 and split into a 60-degree sector nhue (0 to 6) and a position hue / 60 (0 to
    ''' 6), and each sector mixes red, green and blue linearly. Example: 120 gives sector 2 and
    ''' position 2, so new red is old blue, new green old red and new blue old green, turning pure
    ''' red into pure green.
    ''' </summary>
    Private Function Farbverschiebungsmatrixerstellen(ByVal hue As Object) As Imaging.ColorMatrix
        ' graphic "hue" shift routine

        Dim nhue As Integer
        Dim ColorMatrix As Imaging.ColorMatrix
        Dim m4, m8, m12 As Single
        Dim m1, m5, m9 As Single
        Dim m2, m6, m10 As Single

        ' hue is an Object, so these comparisons and the division below are late-bound numeric
        ' operations.
        If hue < 0 Then hue = 0
        If hue > 360 Then hue = 360

        ' CInt rounds before the integer division, so 59.6 already lands in sector 1.
        nhue = CInt(hue) \ 60

        hue = hue / 60

        Select Case nhue
            ' At 0 degrees this sector is the identity; at 30 degrees, position 0.5, pure red
            ' becomes (1, 0.5, 0), an orange.
            Case 0
                m4 = 1     'red
                m8 = -hue
                m12 = hue

                m1 = hue     'green
                m5 = 1
                m9 = -hue

                m2 = -hue   'blue
                m6 = hue
                m10 = 1
            ' Example: 60 degrees gives sector 1, position 1: red = r - g + b, green = r + g - b,
            ' blue = -r + g + b, so pure red becomes (1, 1, 0), yellow, with the negative blue
            ' clamped to 0.
            Case 1
                m4 = 2 - hue    'red
                m8 = hue - 2
                m12 = 1

                m1 = 1      'green
                m5 = 2 - hue
                m9 = hue - 2

                m2 = hue - 2    'blue
                m6 = 1
                m10 = 2 - hue
            Case 2
                m4 = 2 - hue 'red
                m8 = hue - 2
                m12 = 1

                m1 = 1       'green
                m5 = 2 - hue
                m9 = hue - 2

                m2 = hue - 2    'blue
                m6 = 1
                m10 = 2 - hue
            Case 3
                m4 = hue - 4 'red
                m8 = 1
                m12 = 4 - hue

                m1 = 4 - hue   'green
                m5 = hue - 4
                m9 = 1

                m2 = 1        'blue
                m6 = 4 - hue
                m10 = hue - 4
            Case 4
                m4 = hue - 4  'red
                m8 = 1
                m12 = 4 - hue

                m1 = 4 - hue  'green
                m5 = hue - 4
                m9 = 1

                m2 = 1       'blue
                m6 = 4 - hue
                m10 = hue - 4
            Case 5
                m4 = 1       'red
                m8 = 6 - hue
                m12 = hue - 6

                m1 = hue - 6  'green
                m5 = 1
                m9 = 6 - hue

                m2 = 6 - hue   'blue
                m6 = hue - 6
                m10 = 1
            ' Only 360 reaches this sector, and it gives the identity, the same as 0.
            Case 6 ' back to red but hue = 0
                m4 = 1    'red
                m8 = 0
                m12 = 0

                m1 = 0      'green
                m5 = 1
                m9 = 0

                m2 = 0    'blue
                m6 = 0
                m10 = 1
        End Select

        ' Each inner array is one input channel's row: red's row {m4, m1, m2} is what red adds to
        ' the new red, green and blue. Alpha and the translation row stay identity; paint sets the
        ' alpha factor Matrix33 afterwards.
        Dim array As Single()() = New Single()() {New Single() {m4, m1, m2, 0, 0}, New Single() {m8, m5, m6, 0, 0}, New Single() {m12, m9, m10, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}}
        ColorMatrix = New Imaging.ColorMatrix(array)
        Return ColorMatrix
    End Function

    ''' <summary>
    ''' Resets the shared list to a single blank entry at index 0 with count 0; neu then adds from
    ''' index 1.
    ''' </summary>
    Sub clear()
        count = 0
        ReDim formen(count)
        formen(count) = New ClassForm
    End Sub

    ''' <summary>
    ''' Writes this entry's settings with WriteLine to file number 1, which the caller must have
    ''' opened for output; load reads exactly the same sequence back, so a field added here needs
    ''' the matching Input in load at the same position. Colours go out as ARGB integers.
    ''' </summary>
    Sub save()
        Dim leer As Single = 0
        WriteLine(1, Bild)
        'Anzahl mit übergeben
        WriteLine(1, count)
        WriteLine(1, formtyp)
        WriteLine(1, füllungBildmuster)
        WriteLine(1, füllungBildmusterFile)
        WriteLine(1, füllungBildmusterGamma)
        WriteLine(1, füllungColor1.ToArgb)
        WriteLine(1, füllungColor2.ToArgb)
        WriteLine(1, füllungColor3.ToArgb)
        WriteLine(1, füllungColorWinkel)
        WriteLine(1, füllungFarbart)
        WriteLine(1, füllungHatchmuster)
        WriteLine(1, füllungLinienart)
        WriteLine(1, füllungSichtbar)
        WriteLine(1, id)
        WriteLine(1, index)
        WriteLine(1, rahmenBildmuster)
        WriteLine(1, rahmenBildmusterFile)
        WriteLine(1, rahmenBildmusterGamma)
        WriteLine(1, rahmenBrush)
        WriteLine(1, rahmenColor1.ToArgb)
        WriteLine(1, rahmenColor2.ToArgb)
        WriteLine(1, rahmenColor3.ToArgb)
        WriteLine(1, rahmenColorWinkel)
        WriteLine(1, rahmenFarbart)
        WriteLine(1, rahmenHatchmuster)
        WriteLine(1, rahmenLinienart)
        WriteLine(1, rahmenSichtbar)
        WriteLine(1, rahmenStärke)
        WriteLine(1, schattenBildmuster)
        WriteLine(1, schattenBildmusterFile)
        WriteLine(1, schattenBildmusterGamma)
        WriteLine(1, schattenColor1.ToArgb)
        WriteLine(1, schattenColor2.ToArgb)
        WriteLine(1, schattenColor3.ToArgb)
        WriteLine(1, schattenColorWinkel)
        WriteLine(1, schattenFarbart)
        WriteLine(1, schattenHatchmuster)
        WriteLine(1, schattenLinienart)
        WriteLine(1, schattenRichtung)
        WriteLine(1, schattenSichtbar)
        WriteLine(1, schattenStärke)
        WriteLine(1, schattenVerlauf)
        WriteLine(1, Sichtbar)
        WriteLine(1, winkel)
        WriteLine(1, transparent)
        WriteLine(1, stretch)
        WriteLine(1, rahmenTransparent)
        WriteLine(1, rahmenStretch)
        WriteLine(1, schattenTransparent)
        WriteLine(1, schattenStretch)
        WriteLine(1, dataBind)
        WriteLine(1, imageCenter)
        ' Ten empty strings, the hue shift, nine Single zeros, ten False values and three black
        ' colours fill fixed slots; load reads the same slots, keeping only
        ' füllungFarbverschiebung.
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, füllungFarbverschiebung)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, leer)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, False)
        WriteLine(1, Color.Black.ToArgb)
        WriteLine(1, Color.Black.ToArgb)
        WriteLine(1, Color.Black.ToArgb)
    End Sub

    ''' <summary>
    ''' Reads one entry's settings from file number 1 in the order save writes them. Colours are
    ''' read as numbers into a4 and rebuilt with Color.FromArgb; the placeholder slots are read into
    ''' a5, a4 and a and discarded.
    ''' </summary>
    Sub load()
        Dim a As Boolean
        Dim a2 As Color
        Dim a4 As Single
        Dim a5 As String = ""
        Input(1, Bild)
        ' Reading count sets the shared count, so after a run of loads it holds the value stored
        ' with the last entry.
        Input(1, count)
        Input(1, formtyp)
        ' Assigning the pattern numbers and files through their setters empties this instance's
        ' picture caches, so the next paint loads the patterns just read.
        Input(1, füllungBildmuster)
        Input(1, füllungBildmusterFile)
        Input(1, füllungBildmusterGamma)
        Input(1, a4)
        füllungColor1 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        füllungColor2 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        füllungColor3 = Color.FromArgb(CInt(a4))
        Input(1, füllungColorWinkel)
        Input(1, füllungFarbart)
        Input(1, füllungHatchmuster)
        Input(1, füllungLinienart)
        Input(1, füllungSichtbar)
        Input(1, id)
        Input(1, index)
        Input(1, rahmenBildmuster)
        Input(1, rahmenBildmusterFile)
        Input(1, rahmenBildmusterGamma)
        Input(1, rahmenBrush)
        Input(1, a4)
        rahmenColor1 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        rahmenColor2 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        rahmenColor3 = Color.FromArgb(CInt(a4))
        Input(1, rahmenColorWinkel)
        Input(1, rahmenFarbart)
        Input(1, rahmenHatchmuster)
        Input(1, rahmenLinienart)
        Input(1, rahmenSichtbar)
        Input(1, rahmenStärke)
        Input(1, schattenBildmuster)
        Input(1, schattenBildmusterFile)
        Input(1, schattenBildmusterGamma)
        Input(1, a4)
        schattenColor1 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        schattenColor2 = Color.FromArgb(CInt(a4))
        Input(1, a4)
        schattenColor3 = Color.FromArgb(CInt(a4))
        Input(1, schattenColorWinkel)
        Input(1, schattenFarbart)
        Input(1, schattenHatchmuster)
        Input(1, schattenLinienart)
        Input(1, schattenRichtung)
        Input(1, schattenSichtbar)
        Input(1, schattenStärke)
        Input(1, schattenVerlauf)
        Input(1, Sichtbar)
        Input(1, winkel)
        Input(1, transparent)
        Input(1, stretch)
        Input(1, rahmenTransparent)
        Input(1, rahmenStretch)
        Input(1, schattenTransparent)
        Input(1, schattenStretch)
        Input(1, dataBind)
        Input(1, imageCenter)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, a5)
        Input(1, füllungFarbverschiebung)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a4)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        Input(1, a)
        ' These three reads consume the trailing colour slots without storing them.
        Input(1, a2.ToArgb)
        Input(1, a2.ToArgb)
        Input(1, a2.ToArgb)
    End Sub

    ''' <summary>
    ''' Releases all three cached pictures and clears the references, so the next paint reloads
    ''' whichever it needs.
    ''' </summary>
    Sub imageDisponse()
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
    ''' Backing fields; which field belongs to which property is set by the property bodies, not by
    ''' the numbering: i30 backs füllungFarbverschiebung, bool7 transparent and bool8 stretch.
    ''' </summary>
    Protected i1, i2, i3, i4 As Integer
    Protected i5 As Single
    Protected i6, i7, i8, i9, i10 As Integer
    Protected i11 As Integer
    Protected i12 As Single
    Protected i13, i14, i15, i16 As Integer
    Protected i17 As Integer
    Protected i18 As Single
    Protected i19, i20, i21, i22, i23 As Integer
    Protected i24, i25 As Single
    Protected i26, i27, i28, i29 As Integer

    Protected i30 As Single

    Private s1, s2, s3 As String

    Private bool1, bool2, bool3, bool4 As Boolean
    Private bool5, bool6, bool7, bool8 As Boolean
    Private bool9, bool10, bool11, bool12 As Boolean

    Private bool13 As Boolean

    Private col1, col2, col3, col4, col5, col6, col7, col8, col9 As Color

    ''' <summary>
    ''' image1, image2 and image3 hold the fill, shadow and frame pictures behind the Image-typed
    ''' properties image, imageSchatten and imagerahmen.
    ''' </summary>
    Private image1, image2, image3, image4, image5, image6 As Bitmap

    ''' <summary>
    ''' Shared, so one value serves all instances: share1 backs count and share2 backs index.
    ''' </summary>
    Shared share1, share2 As Integer


End Class
