''' <summary>
''' Holds a set of appearance settings for drawing and styling: the size and colour of the drag
''' handles, the width and colour of the drag frame, and colours for option areas, tab buttons and
''' their text, a text box and a title bar. Each public property is a plain get/set pair over one
''' private field and stores whatever it is given, with no validation or conversion. Callers set
''' values and later read them back; no property changes any other. Until set, a colour property
''' returns the default empty Color and a numeric one returns zero.
''' </summary>
Public Class ClassDesign

    'Fields
    Private i1 As Integer
    Private i2 As Single
    Private i3 As Single
    Private i4 As Single
    Private i5 As Single
    Private i6 As Single
    Private i7 As Single
    Private i8 As Single
    Private i9 As Integer
    Private i10 As Integer
    Private i11 As Integer
    Private i12 As Single

    Private i15, i16, i17 As Integer
    Private quer, trenn As Boolean

    Private col As Color
    Private col1 As Color
    Private col2 As Color
    Private col3 As Color
    Private col4 As Color
    Private col5 As Color
    Private col6 As Color
    Private col7 As Color
    Private col8 As Color
    Private col9 As Color
    Private col10 As Color
    Private col11 As Color
    Private col12 As Color
    Private col13 As Color
    Private col19 As Color
    Private col20 As Color
    Private col21 As Color
    Private col22 As Color
    Private col23 As Color
    Private col24 As Color

    ''' <summary>
    ''' Backed by i1, which is returned exactly as stored, so zero or a negative size is kept as
    ''' given and reads 0 until assigned.
    ''' </summary>
    Public Property Ziehpunkt_größe() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by col1, whereas the drag-frame colour below is backed by col, so each colour has its
    ''' own field and they never affect each other.
    ''' </summary>
    Public Property Ziehpunkt_farbe() As Color
        Get
            Return col1
        End Get
        Set(ByVal value As Color)
            col1 = value
        End Set
    End Property
    ''' <summary>
    ''' Single-valued and backed by i2, so fractional widths such as 1.5 are kept without rounding.
    ''' </summary>
    Public Property Ziehrahmen_breite() As Single
        Get
            Return i2
        End Get
        Set(ByVal value As Single)
            i2 = value
        End Set
    End Property
    Public Property Ziehrahmen_farbe() As Color
        Get
            Return col
        End Get
        Set(ByVal value As Color)
            col = value
        End Set
    End Property
    ''' <summary>
    ''' OptionenColor1 and OptionenColor2 use separate fields (col2 and col3), so setting one leaves
    ''' the other unchanged.
    ''' </summary>
    Public Property OptionenColor1() As Color
        Get
            Return col2
        End Get
        Set(ByVal value As Color)
            col2 = value
        End Set
    End Property
    Public Property OptionenColor2() As Color
        Get
            Return col3
        End Get
        Set(ByVal value As Color)
            col3 = value
        End Set
    End Property
    Public Property ColorTabButtonSelect1() As Color
        Get
            Return col4
        End Get
        Set(ByVal value As Color)
            col4 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by col6 while ColorTabButtonSelect1 uses col4, so the selected and unselected colours
    ''' of the first tab set are stored independently.
    ''' </summary>
    Public Property ColorTabButtonNotSelect1() As Color
        Get
            Return col6
        End Get
        Set(ByVal value As Color)
            col6 = value
        End Set
    End Property
    Public Property ColorTabButtonSelect2() As Color
        Get
            Return col7
        End Get
        Set(ByVal value As Color)
            col7 = value
        End Set
    End Property
    Public Property ColorTabButtonNotSelect2() As Color
        Get
            Return col8
        End Get
        Set(ByVal value As Color)
            col8 = value
        End Set
    End Property
    ''' <summary>
    ''' The four text-colour properties (col9 to col12) mirror the four tab background properties
    ''' above, one per selected or unselected state of each tab set.
    ''' </summary>
    Public Property ColorTabButtonSchriftSelect1() As Color
        Get
            Return col9
        End Get
        Set(ByVal value As Color)
            col9 = value
        End Set
    End Property
    Public Property ColorTabButtonNotSchriftSelect1() As Color
        Get
            Return col10
        End Get
        Set(ByVal value As Color)
            col10 = value
        End Set
    End Property
    Public Property ColorTabButtonSchriftSelect2() As Color
        Get
            Return col11
        End Get
        Set(ByVal value As Color)
            col11 = value
        End Set
    End Property
    Public Property ColorTabButtonNotSchriftSelect2() As Color
        Get
            Return col12
        End Get
        Set(ByVal value As Color)
            col12 = value
        End Set
    End Property
    Public Property ColorTextbox() As Color
        Get
            Return col13
        End Get
        Set(ByVal value As Color)
            col13 = value
        End Set
    End Property

   
    ''' <summary>
    ''' Backed by col19, separate from col4 and col7, so assigning it does not change
    ''' ColorTabButtonSelect1 or ColorTabButtonSelect2.
    ''' </summary>
    Public Property ColorTabButtonSelect() As Color
        Get
            Return col19
        End Get
        Set(ByVal value As Color)
            col19 = value
        End Set
    End Property
    ''' <summary>
    ''' ColorTitel1 and ColorTitel2 are stored in col20 and col21 and are read back unchanged.
    ''' </summary>
    Public Property ColorTitel1() As Color
        Get
            Return col20
        End Get
        Set(ByVal value As Color)
            col20 = value
        End Set
    End Property
    Public Property ColorTitel2() As Color
        Get
            Return col21
        End Get
        Set(ByVal value As Color)
            col21 = value
        End Set
    End Property

    Public Property ColorTitelText() As Color
        Get
            Return col22
        End Get
        Set(ByVal value As Color)
            col22 = value
        End Set
    End Property


    ''' <summary>
    ''' Backed by col23 and independent of ColorTitelText in col22, so the title's text colour and
    ''' shadow colour can differ.
    ''' </summary>
    Public Property ColorTitelSchatten() As Color
        Get
            Return col23
        End Get
        Set(ByVal value As Color)
            col23 = value
        End Set
    End Property


End Class
