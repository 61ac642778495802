' Models one calendar element on a page. Each instance holds its own layout settings and sub-frame
' ids, while class-wide tables hold weekday names, holidays, appointments and appointment colours
' that every calendar entry reads. neu and addRahmen create an entry in the global kalender array
' and its styled sub-frames in rahmen, formen and schrift; delete and copy remove or move entries;
' save and load stream the settings through file number 1 in one fixed order. paint calls berechne
' to fill the shared day tables for the current year, then lays out title, picture, month blocks
' and day cells as percentages of the element's frame, drawing into a cached bitmap on screen or
' straight onto the print graphics. Layout setters raise neuaufbau, most shared setters call
' kalender(0).imageNeuzeichnen to raise it on every entry, and static helpers supply Monday-based
' calendar weeks, the Easter date and moon phases.
Imports System.Drawing.Drawing2D

''' <summary>
''' Entries live in the global kalender array. clear puts a placeholder in slot 0, neu appends real
''' entries at 1 to count, and imageNeuzeichnen loops over 1 to count only. Slot 0 therefore serves
''' as the object through which the shared setters reach every real entry.
''' </summary>
Public Class ClassKalender
    ''' <summary>
    ''' Backing field of id. Many of the integer fields below are protected and back one public
    ''' property each. i14 and i27 have no property in this class.
    ''' </summary>
    Protected i1 As Integer
    ''' <summary>
    ''' Identifies the element. The same number is the id of the element's own frame: paint reads
    ''' its rectangle with rahmen(rahmen(0).getIndex(Me.id)). addRahmen passes it as the parent of
    ''' every sub-frame, and getIndex and delete look entries up by it.
    ''' </summary>
    Public Property id() As Integer
        Get
            Return Me.i1
        End Get
        Set(ByVal Value As Integer)
            Me.i1 = Value
        End Set
    End Property
    Protected i2 As Integer
    ''' <summary>
    ''' Rotation in degrees. paint rotates only when the value is greater than 0, turning the
    ''' drawing by -winkel about the centre of the frame. Unlike most layout settings, this setter
    ''' does not raise neuaufbau.
    ''' </summary>
    Public Property winkel() As Integer
        Get
            Return Me.i2
        End Get
        Set(ByVal Value As Integer)
            Me.i2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Starting here, each Id property stores the id of a sub-frame that addRahmen created. The
    ''' same number is the rahmen id and the key used with formen(0).getIndex or schrift(0).getIndex
    ''' to reach the frame's fill or font settings.
    ''' </summary>
    Protected i3 As Integer
    ''' <summary>
    ''' Background form. paint stretches it over the whole frame before anything else, so the later
    ''' frames are drawn on top of it.
    ''' </summary>
    Public Property IdRahmenHintergrund() As Integer
        Get
            Return Me.i3
        End Get
        Set(ByVal Value As Integer)
            Me.i3 = Value
        End Set
    End Property
    Protected i4 As Integer
    ''' <summary>
    ''' Title form. When it is visible, paint gives it a band of prozentRahmenTitel percent at the
    ''' top, and the rest of the layout starts below that band.
    ''' </summary>
    Public Property IdRahmenTitel() As Integer
        Get
            Return Me.i4
        End Get
        Set(ByVal Value As Integer)
            Me.i4 = Value
        End Set
    End Property
    Protected i5 As Integer
    ''' <summary>
    ''' Month band form. Each block draws one copy of it at the block's top edge, with a height of
    ''' prozentRahmenMonat percent of the block.
    ''' </summary>
    Public Property IDRahmenMonat() As Integer
        Get
            Return Me.i5
        End Get
        Set(ByVal Value As Integer)
            Me.i5 = Value
        End Set
    End Property
    Protected i6 As Integer
    ''' <summary>
    ''' Font frame for the month name. Its text is rewritten for every block.
    ''' </summary>
    Public Property IdSchriftMonat() As Integer
        Get
            Return Me.i6
        End Get
        Set(ByVal Value As Integer)
            Me.i6 = Value
        End Set
    End Property
    Protected i7 As Integer
    ''' <summary>
    ''' Form behind the day grid of each block. Its final rectangle, after the month band and the
    ''' margin are taken off, becomes the grid area for that block's cells.
    ''' </summary>
    Public Property IdRahmenKalender() As Integer
        Get
            Return Me.i7
        End Get
        Set(ByVal Value As Integer)
            Me.i7 = Value
        End Set
    End Property
    Protected i8 As Integer
    ''' <summary>
    ''' The Montag ids hold the weekday variant of each day part, and matching Samstag and Sonntag
    ''' ids hold the weekend variants. paint picks the variant by the day's weekday, but it reads
    ''' sichtbar only from the Montag variant to decide whether any variant is drawn.
    ''' </summary>
    Public Property IdRahmenTerminMontag() As Integer
        Get
            Return Me.i8
        End Get
        Set(ByVal Value As Integer)
            Me.i8 = Value
        End Set
    End Property
    Protected i9 As Integer
    ''' <summary>
    ''' Date area form inside each day cell. Its size comes from prozentRahmenDatum and
    ''' terminUnterWochentag, and its border thickness is also used to overlap the appointment area.
    ''' </summary>
    Public Property IdRahmenDatumMontag() As Integer
        Get
            Return Me.i9
        End Get
        Set(ByVal Value As Integer)
            Me.i9 = Value
        End Set
    End Property
    Protected i10 As Integer
    ''' <summary>
    ''' Font frame for the day number on ordinary weekdays.
    ''' </summary>
    Public Property IdSchriftDatumMontag() As Integer
        Get
            Return Me.i10
        End Get
        Set(ByVal Value As Integer)
            Me.i10 = Value
        End Set
    End Property
    Protected i11 As Integer
    ''' <summary>
    ''' Font frame for the title. paint copies the shared titel text into its schrift entry before
    ''' drawing it.
    ''' </summary>
    Public Property IdSchriftTitel() As Integer
        Get
            Return Me.i11
        End Get
        Set(ByVal Value As Integer)
            Me.i11 = Value
        End Set
    End Property
    Protected i12 As Integer
    ''' <summary>
    ''' Percent of the week-number box height that the text keeps. Unlike the other text sizes, the
    ''' shrunken box is not centred; it stays at the top of the box.
    ''' </summary>
    Public Property prozentSchriftWoche() As Integer
        Get
            Return Me.i12
        End Get
        Set(ByVal Value As Integer)
            Me.i12 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i13 As Integer
    ''' <summary>
    ''' Downward shift of the week number, as a percent of its box height. It is applied before the
    ''' height is scaled by prozentSchriftWoche.
    ''' </summary>
    Public Property prozentSchriftAusgleichWoche() As Integer
        Get
            Return Me.i13
        End Get
        Set(ByVal Value As Integer)
            Me.i13 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i14 As Integer
    Protected i15 As Integer
    ''' <summary>
    ''' Font frame for the weekday name on ordinary weekdays.
    ''' </summary>
    Public Property IdSchriftWochentagMontag() As Integer
        Get
            Return Me.i15
        End Get
        Set(ByVal Value As Integer)
            Me.i15 = Value
        End Set
    End Property
    Protected i16 As Integer
    ''' <summary>
    ''' Percent of the month band height used for the month name. Any value other than 100 centres
    ''' the smaller box vertically inside the band.
    ''' </summary>
    Public Property prozentSchriftMonat() As Integer
        Get
            Return Me.i16
        End Get
        Set(ByVal Value As Integer)
            Me.i16 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i17 As Integer
    ''' <summary>
    ''' Percent of the day-number box height used for the text. The smaller box is centred
    ''' vertically.
    ''' </summary>
    Public Property prozentSchriftDatum() As Integer
        Get
            Return Me.i17
        End Get
        Set(ByVal Value As Integer)
            Me.i17 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i18 As Integer
    ''' <summary>
    ''' Percent of the weekday-name box height used for the text. The smaller box is centred
    ''' vertically.
    ''' </summary>
    Public Property prozentSchriftWochentag() As Integer
        Get
            Return Me.i18
        End Get
        Set(ByVal Value As Integer)
            Me.i18 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i19 As Integer
    ''' <summary>
    ''' Downward shift of the month name, as a percent of the already scaled text height. It is
    ''' applied after scaling, unlike the date and weekday shifts, which use the unscaled height.
    ''' </summary>
    Public Property ProzentSchriftAusgleichMonat() As Integer
        Get
            Return Me.i19
        End Get
        Set(ByVal Value As Integer)
            Me.i19 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i20 As Integer
    ''' <summary>
    ''' Picture form between the title and the month blocks. addRahmen creates it hidden, and paint
    ''' loads pictureMonat for the shown month into it.
    ''' </summary>
    Public Property IdRahmenBild() As Integer
        Get
            Return Me.i20
        End Get
        Set(ByVal Value As Integer)
            Me.i20 = Value
        End Set
    End Property
    Protected i21 As Integer
    ''' <summary>
    ''' Form created and deleted together with the other sub-frames. paint does not position it.
    ''' </summary>
    Public Property IdRahmenTermin() As Integer
        Get
            Return Me.i21
        End Get
        Set(ByVal Value As Integer)
            Me.i21 = Value
        End Set
    End Property
    Protected i22 As Integer
    ''' <summary>
    ''' Font frame for appointment texts. It is shared by every day, so its text, size and stretch
    ''' mode are rewritten before each use.
    ''' </summary>
    Public Property IdSchriftTermin() As Integer
        Get
            Return Me.i22
        End Get
        Set(ByVal Value As Integer)
            Me.i22 = Value
        End Set
    End Property
    Protected i23 As Integer
    ''' <summary>
    ''' Scales the height of the day-number box. In the side-by-side layout without
    ''' terminUnterWochentag, the box is anchored to the bottom edge of the cell.
    ''' </summary>
    Public Property ProzentRahmenHöheZahl() As Integer
        Get
            Return Me.i23
        End Get
        Set(ByVal Value As Integer)
            Me.i23 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i24 As Integer
    ''' <summary>
    ''' Scales the height of the weekday-name box when it sits beside the number. Without
    ''' terminUnterWochentag, that box is anchored to the bottom of the cell; with it, the box is
    ''' anchored to the bottom of the date band.
    ''' </summary>
    Public Property ProzentRahmenHöheWochentag() As Integer
        Get
            Return Me.i24
        End Get
        Set(ByVal Value As Integer)
            Me.i24 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i25 As Integer
    ''' <summary>
    ''' Percent of the appointment area height used for the appointment text. The smaller box is
    ''' centred vertically.
    ''' </summary>
    Public Property ProzentSchriftTermin() As Integer
        Get
            Return Me.i25
        End Get
        Set(ByVal Value As Integer)
            Me.i25 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i26 As Integer
    ''' <summary>
    ''' Downward shift of the day number, as a percent of the box height before it is scaled by
    ''' prozentSchriftDatum.
    ''' </summary>
    Public Property ProzentSchriftAusgleichZahl() As Integer
        Get
            Return Me.i26
        End Get
        Set(ByVal Value As Integer)
            Me.i26 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i27 As Integer
    Protected i28 As Integer
    ''' <summary>
    ''' Font frame for the week number that Monday cells show.
    ''' </summary>
    Public Property IdSchriftWoche() As Integer
        Get
            Return Me.i28
        End Get
        Set(ByVal Value As Integer)
            Me.i28 = Value
        End Set
    End Property
    Protected i29 As Integer
    ''' <summary>
    ''' Downward shift of the weekday name, as a percent of its box height before scaling.
    ''' </summary>
    Public Property ProzentSchriftAusgleichWochentag() As Integer
        Get
            Return Me.i29
        End Get
        Set(ByVal Value As Integer)
            Me.i29 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i30 As Integer
    ''' <summary>
    ''' Downward shift of the appointment text, as a percent of its height after scaling.
    ''' </summary>
    Public Property ProzentSchriftAusgleichTermin() As Integer
        Get
            Return Me.i30
        End Get
        Set(ByVal Value As Integer)
            Me.i30 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i31 As Integer
    ''' <summary>
    ''' Downward shift of the holiday text, as a percent of its height after scaling.
    ''' </summary>
    Public Property ProzentSchriftAusgleichFeiertag() As Integer
        Get
            Return Me.i31
        End Get
        Set(ByVal Value As Integer)
            Me.i31 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i32 As Integer
    ''' <summary>
    ''' For MyKalendertyp.Monat this is the month (1 to 12) of the first block. For
    ''' MyKalendertyp.Woche, paint reads the same value as a calendar-week number. paint moves it
    ''' forward while drawing and writes the saved value back afterwards.
    ''' </summary>
    Public Property monat() As Integer
        Get
            Return Me.i32
        End Get
        Set(ByVal Value As Integer)
            Me.i32 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i33 As Integer
    ''' <summary>
    ''' Percent of the holiday area height used for the holiday name. The smaller box is centred
    ''' vertically.
    ''' </summary>
    Public Property prozentSchriftFeiertag() As Integer
        Get
            Return Me.i33
        End Get
        Set(ByVal Value As Integer)
            Me.i33 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i34 As Integer
    Public Property tag() As Integer
        Get
            Return Me.i34
        End Get
        Set(ByVal Value As Integer)
            Me.i34 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i35 As Integer
    ''' <summary>
    ''' Height of the month band as a percent of a block's height. At 0 the month frames keep
    ''' whatever height they had before, and the day grid is not pushed down below them.
    ''' </summary>
    Public Property prozentRahmenMonat() As Integer
        Get
            Return Me.i35
        End Get
        Set(ByVal Value As Integer)
            Me.i35 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i36 As Integer
    ''' <summary>
    ''' Share of each day cell given to the date area. With terminUnterWochentag it is a top band of
    ''' this percent of the height; otherwise it is a left strip of this percent of the width. The
    ''' appointment, week-number and holiday areas use what is left.
    ''' </summary>
    Public Property prozentRahmenDatum() As Integer
        Get
            Return Me.i36
        End Get
        Set(ByVal Value As Integer)
            Me.i36 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i37 As Integer
    ''' <summary>
    ''' Splits the date area between day number and weekday name. When they are stacked, the number
    ''' takes this percent of the height and the name the rest. When they sit side by side, it is
    ''' the number's share of the width.
    ''' </summary>
    Public Property prozentRahmenWochentag() As Integer
        Get
            Return Me.i37
        End Get
        Set(ByVal Value As Integer)
            Me.i37 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i38 As Integer
    ''' <summary>
    ''' Number of day columns per block. The cell width is the grid width divided by it, and the row
    ''' count is ModInit.sf.rundeAuf(divTerminHöhePicture / spalten). Example: 140 wide with 7
    ''' columns gives 20-wide cells.
    ''' </summary>
    Public Property spalten() As Integer
        Get
            Return Me.i38
        End Get
        Set(ByVal Value As Integer)
            Me.i38 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i39 As Integer
    ''' <summary>
    ''' Margin around the day grid. Each side gets half this percent of the grid width, and the top
    ''' and bottom use the width too. Example: width 100 with 10 gives 5 per side, a grid 90 wide,
    ''' and 10 less in height.
    ''' </summary>
    Public Property prozentRandKalender() As Integer
        Get
            Return Me.i39
        End Get
        Set(ByVal Value As Integer)
            Me.i39 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i40 As Integer
    ''' <summary>
    ''' Number of leading characters berechne keeps from each weekday name. A value of 0 or less
    ''' keeps the whole name. The shared table is rebuilt at the start of every paint, so each
    ''' element sees its own length.
    ''' </summary>
    Public Property wochentagTextlänge() As Integer
        Get
            Return Me.i40
        End Get
        Set(ByVal Value As Integer)
            Me.i40 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i41 As Integer
    ''' <summary>
    ''' Number of blocks across. Each block gets an equal share of the width. For Monat, each block
    ''' shows the next month, left to right and then top to bottom.
    ''' </summary>
    Public Property AnzahlMonatX() As Integer
        Get
            Return Me.i41
        End Get
        Set(ByVal Value As Integer)
            Me.i41 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i42 As Integer
    ''' <summary>
    ''' Number of blocks down. Each row of blocks gets an equal share of the height left after the
    ''' title and picture bands.
    ''' </summary>
    Public Property AnzahlMonatY() As Integer
        Get
            Return Me.i42
        End Get
        Set(ByVal Value As Integer)
            Me.i42 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i43 As Single
    ''' <summary>
    ''' Inset taken from both sides of every text box, in the drawing units of the layout, so each
    ''' text box loses 2 × Textabstand of width. load replaces the stored value with 0.2 when
    ''' ModInit.prg.ResetTextabstand is set.
    ''' </summary>
    Public Property Textabstand() As Single
        Get
            Return Me.i43
        End Get
        Set(ByVal Value As Single)
            Me.i43 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i44 As Integer
    ''' <summary>
    ''' Number of text lines that appointment and week-number boxes are sized for. Above 1, the font
    ''' is fitted through setStretchHeight to box height / terminZeilen instead of stretching to the
    ''' whole box.
    ''' </summary>
    Public Property terminZeilen() As Integer
        Get
            Return Me.i44
        End Get
        Set(ByVal Value As Integer)
            Me.i44 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i45 As Integer
    ''' <summary>
    ''' Appointment area variant for Saturdays.
    ''' </summary>
    Public Property IdRahmenTerminSamstag() As Integer
        Get
            Return Me.i45
        End Get
        Set(ByVal Value As Integer)
            Me.i45 = Value
        End Set
    End Property
    Protected i46 As Integer
    ''' <summary>
    ''' Appointment area variant for Sundays and holidays.
    ''' </summary>
    Public Property IdRahmenTerminSonntag() As Integer
        Get
            Return Me.i46
        End Get
        Set(ByVal Value As Integer)
            Me.i46 = Value
        End Set
    End Property
    Protected i47 As Integer
    ''' <summary>
    ''' Date area variant for Saturdays.
    ''' </summary>
    Public Property IdRahmenDatumSamstag() As Integer
        Get
            Return Me.i47
        End Get
        Set(ByVal Value As Integer)
            Me.i47 = Value
        End Set
    End Property
    Protected i48 As Integer
    ''' <summary>
    ''' Date area variant for Sundays and holidays.
    ''' </summary>
    Public Property IdRahmenDatumSonntag() As Integer
        Get
            Return Me.i48
        End Get
        Set(ByVal Value As Integer)
            Me.i48 = Value
        End Set
    End Property
    Protected i49 As Integer
    ''' <summary>
    ''' Day-number font for Saturdays.
    ''' </summary>
    Public Property IdSchriftDatumSamstag() As Integer
        Get
            Return Me.i49
        End Get
        Set(ByVal Value As Integer)
            Me.i49 = Value
        End Set
    End Property
    Protected i50 As Integer
    ''' <summary>
    ''' Day-number font for Sundays and holidays.
    ''' </summary>
    Public Property IdSchriftDatumSonntag() As Integer
        Get
            Return Me.i50
        End Get
        Set(ByVal Value As Integer)
            Me.i50 = Value
        End Set
    End Property
    Protected i51 As Integer
    ''' <summary>
    ''' Weekday-name font for Saturdays.
    ''' </summary>
    Public Property IdSchriftWochentagSamstag() As Integer
        Get
            Return Me.i51
        End Get
        Set(ByVal Value As Integer)
            Me.i51 = Value
        End Set
    End Property
    Protected i52 As Integer
    ''' <summary>
    ''' Weekday-name font for Sundays and holidays.
    ''' </summary>
    Public Property IdSchriftWochentagSonntag() As Integer
        Get
            Return Me.i52
        End Get
        Set(ByVal Value As Integer)
            Me.i52 = Value
        End Set
    End Property
    Protected i53 As Integer
    ''' <summary>
    ''' Whole-cell form for ordinary weekdays and for padding cells, which paint treats as Mondays.
    ''' </summary>
    Public Property IdRahmenTagMontag() As Integer
        Get
            Return Me.i53
        End Get
        Set(ByVal Value As Integer)
            Me.i53 = Value
        End Set
    End Property
    Protected i54 As Integer
    ''' <summary>
    ''' Whole-cell form for Saturdays.
    ''' </summary>
    Public Property IdRahmenTagSamstag() As Integer
        Get
            Return Me.i54
        End Get
        Set(ByVal Value As Integer)
            Me.i54 = Value
        End Set
    End Property
    Protected i55 As Integer
    ''' <summary>
    ''' Whole-cell form for Sundays and for any day with an entry in the holiday table.
    ''' </summary>
    Public Property IdRahmenTagSonntag() As Integer
        Get
            Return Me.i55
        End Get
        Set(ByVal Value As Integer)
            Me.i55 = Value
        End Set
    End Property
    Protected i56 As Integer
    ''' <summary>
    ''' Font frame for holiday names. It is placed in the same area as week numbers and
    ''' appointments.
    ''' </summary>
    Public Property IdSchriftFeiertag() As Integer
        Get
            Return Me.i56
        End Get
        Set(ByVal Value As Integer)
            Me.i56 = Value
        End Set
    End Property
    Protected i57 As Integer
    ''' <summary>
    ''' Height of the title band as a percent of the element's full frame height.
    ''' </summary>
    Public Property prozentRahmenTitel() As Integer
        Get
            Return Me.i57
        End Get
        Set(ByVal Value As Integer)
            Me.i57 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i58 As Integer
    ''' <summary>
    ''' Height of the picture band as a percent of the height left below the title.
    ''' </summary>
    Public Property prozentRahmenBild() As Integer
        Get
            Return Me.i58
        End Get
        Set(ByVal Value As Integer)
            Me.i58 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i59 As Integer
    ''' <summary>
    ''' Percent of the title band height used for the title text. The smaller box is centred
    ''' vertically.
    ''' </summary>
    Public Property prozentSchriftTitel() As Integer
        Get
            Return Me.i59
        End Get
        Set(ByVal Value As Integer)
            Me.i59 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i60 As Integer
    ''' <summary>
    ''' Margin cut from both the top and the bottom of the picture band, as a percent of the band
    ''' height.
    ''' </summary>
    Public Property prozentRandBild() As Integer
        Get
            Return Me.i60
        End Get
        Set(ByVal Value As Integer)
            Me.i60 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Protected i61 As Integer
    Public Property drehung90() As Integer
        Get
            Return Me.i61
        End Get
        Set(ByVal Value As Integer)
            Me.i61 = Value
            Me.neuaufbau = True
        End Set
    End Property

    Private s1 As String
    Private s2 As String
    Private s3 As String
    Private bool1 As Boolean
    ''' <summary>
    ''' When set, paint fills day cells down each column before moving right. Otherwise it fills
    ''' across each row before moving down.
    ''' </summary>
    Public Property obenNachUnten() As Boolean
        Get
            Return Me.bool1
        End Get
        Set(ByVal Value As Boolean)
            Me.bool1 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool2 As Boolean
    ''' <summary>
    ''' Monday-first month layout. paint allots 37 cells per month instead of 31 and inserts padding
    ''' cells before day 1 until day 1 reaches its weekday column.
    ''' </summary>
    Public Property montagStart() As Boolean
        Get
            Return Me.bool2
        End Get
        Set(ByVal Value As Boolean)
            Me.bool2 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool3 As Boolean
    Public Property wochentageEinmalig() As Boolean
        Get
            Return Me.bool3
        End Get
        Set(ByVal Value As Boolean)
            Me.bool3 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool4 As Boolean
    Public Property monatTextMitJahr() As Boolean
        Get
            Return Me.bool4
        End Get
        Set(ByVal Value As Boolean)
            Me.bool4 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool5 As Boolean
    ''' <summary>
    ''' When set, cells that are not days of the month (padding before day 1 and overflow after the
    ''' last day) still get their cell, date and appointment frames. Their texts are never drawn.
    ''' </summary>
    Public Property alleKalenderRahmen() As Boolean
        Get
            Return Me.bool5
        End Get
        Set(ByVal Value As Boolean)
            Me.bool5 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool6 As Boolean
    ''' <summary>
    ''' When set and a frame's border is visible, every frame after the first in a row moves left by
    ''' the border thickness and grows by the same amount, so neighbouring borders overlap into one
    ''' line. This setter does not raise neuaufbau.
    ''' </summary>
    Public Property ausgleichRahmen() As Boolean
        Get
            Return Me.bool6
        End Get
        Set(ByVal Value As Boolean)
            Me.bool6 = Value
        End Set
    End Property
    Private bool7 As Boolean
    ''' <summary>
    ''' Appends "." to the day number.
    ''' </summary>
    Public Property punktNachZahl() As Boolean
        Get
            Return Me.bool7
        End Get
        Set(ByVal Value As Boolean)
            Me.bool7 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool8 As Boolean
    ''' <summary>
    ''' Stacks the weekday name under the day number instead of placing it beside the number.
    ''' </summary>
    Public Property wochentagUnterZahl() As Boolean
        Get
            Return Me.bool8
        End Get
        Set(ByVal Value As Boolean)
            Me.bool8 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool9 As Boolean
    ''' <summary>
    ''' Chooses between two cell layouts: date band on top with the appointment area below it, or
    ''' date strip on the left with the appointment area to its right.
    ''' </summary>
    Public Property terminUnterWochentag() As Boolean
        Get
            Return Me.bool9
        End Get
        Set(ByVal Value As Boolean)
            Me.bool9 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool10 As Boolean
    ''' <summary>
    ''' Appends a space and the month name to each day number.
    ''' </summary>
    Public Property monatNachDatum() As Boolean
        Get
            Return Me.bool10
        End Get
        Set(ByVal Value As Boolean)
            Me.bool10 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool11 As Boolean
    ''' <summary>
    ''' Appends a space and the year to the month name in the month band.
    ''' </summary>
    Public Property jahrNachMonat() As Boolean
        Get
            Return Me.bool11
        End Get
        Set(ByVal Value As Boolean)
            Me.bool11 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool12 As Boolean
    ''' <summary>
    ''' When set, a day with a displayed appointment shows the appointment instead of its holiday
    ''' name. When clear, both texts are drawn into the same area.
    ''' </summary>
    Public Property terminOderFeiertag() As Boolean
        Get
            Return Me.bool12
        End Get
        Set(ByVal Value As Boolean)
            Me.bool12 = Value
            Me.neuaufbau = True
        End Set
    End Property
    Private bool13 As Boolean
    ''' <summary>
    ''' Rebuild flag. It is raised by the layout setters and by imageNeuzeichnen, and cleared at the
    ''' end of paint. paint also raises it itself just before deciding whether to drop the cached
    ''' image.
    ''' </summary>
    Public Property neuaufbau() As Boolean
        Get
            Return Me.bool13
        End Get
        Set(ByVal Value As Boolean)
            Me.bool13 = Value
        End Set
    End Property
    Private bool14 As Boolean
    Private bool15 As Boolean
    Private col1 As Color
    Private col2 As Color
    Private col3 As Color
    Private col4 As Color
    Private col5 As Color
    Private col6 As Color
    Private col7 As Color
    Private col8 As Color
    Private col9 As Color
    ''' <summary>
    ''' Shared weekday names indexed (month, day), with month 0 to 12 and day 0 to 50. berechne
    ''' fills the real days of the current year; day 0 and days past the month end are never
    ''' written.
    ''' </summary>
    Private Shared feld1(12, 50) As String
    ''' <summary>
    ''' Read by paint through ClassKalender.wochentag for each real day. Its setter does not mark
    ''' entries for redraw.
    ''' </summary>
    Public Shared Property wochentag(ByVal monat As Integer, ByVal tag As Integer) As String
        Get
            Return feld1(monat, tag)
        End Get
        Set(ByVal Value As String)
            feld1(monat, tag) = Value
        End Set
    End Property
    ''' <summary>
    ''' Shared appointment texts indexed (month, day). They do not depend on the year, so the same
    ''' day of any year shows the same text.
    ''' </summary>
    Private Shared feld2(12, 50) As String
    ''' <summary>
    ''' Setting an appointment marks every entry for redraw through kalender(0), so kalender(0) must
    ''' already exist; clear creates it.
    ''' </summary>
    Public Shared Property termin(ByVal monat As Integer, ByVal tag As Integer) As String
        Get
            Return feld2(monat, tag)
        End Get
        Set(ByVal Value As String)
            feld2(monat, tag) = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Private Shared feld3(12, 50) As String
    ''' <summary>
    ''' Holiday names indexed (month, day). berechne clears the real days and refills them. The
    ''' setter does not request a redraw, which lets berechne write here in the middle of paint.
    ''' </summary>
    Public Shared Property feiertag(ByVal monat As Integer, ByVal tag As Integer) As String
        Get
            Return feld3(monat, tag)
        End Get
        Set(ByVal Value As String)
            feld3(monat, tag) = Value
        End Set
    End Property

    Private Shared feld4(12) As Integer
    ''' <summary>
    ''' Days in each month 1 to 12 of the year berechne last ran for. paint compares day counters
    ''' with it to tell real days from padding cells.
    ''' </summary>
    Public Shared Property tageImMonat(ByVal monat As Integer) As Integer
        Get
            Return feld4(monat)
        End Get
        Set(ByVal Value As Integer)
            feld4(monat) = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared background colours per (month, day) for the appointment area.
    ''' </summary>
    Private Shared feld5(12, 50) As Color
    ''' <summary>
    ''' paint treats any colour whose ToKnownColor is not KnownColor.Transparent as a fill for that
    ''' day's appointment frame. Setting a colour marks every entry for redraw through kalender(0).
    ''' </summary>
    Public Shared Property terminFarbeHintergrund(ByVal monat As Integer, ByVal tag As Integer) As Color
        Get
            Return feld5(monat, tag)
        End Get
        Set(ByVal Value As Color)
            feld5(monat, tag) = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property

#Region "Element index und elementzähler"
    ''' <summary>
    ''' Highest occupied slot in the global kalender array. Real entries sit at 1 to count, so 0
    ''' means there are none.
    ''' </summary>
    Public Shared Property count() As Integer
        Get
            Return share1
        End Get
        Set(ByVal Value As Integer)
            share1 = Value
        End Set
    End Property
#End Region
#Region "Sharedvariablen"
    Public Shared Property index() As Integer
        Get
            Return share2
        End Get
        Set(ByVal Value As Integer)
            share2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Year shared by all elements. berechne replaces values below 1 with the current year, and
    ''' paint moves it forward across year ends and then writes the saved value back.
    ''' </summary>
    Public Shared Property jahr() As Integer
        Get
            Return share3
        End Get
        Set(ByVal Value As Integer)
            share3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Title text for the title frame of every element. Setting it marks all entries for redraw.
    ''' </summary>
    Public Shared Property titel() As String
        Get
            Return shareString1
        End Get
        Set(ByVal Value As String)
            shareString1 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' Master holiday switch. When false, berechne leaves the holiday table empty whatever the
    ''' individual switches say.
    ''' </summary>
    Public Shared Property feiertageAn() As Boolean
        Get
            Return boolShare1
        End Get
        Set(ByVal Value As Boolean)
            boolShare1 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' Moon symbols in appointment areas. Unlike most shared switches, it does not call
    ''' imageNeuzeichnen; since paint rebuilds its image on every call, the change shows on the next
    ''' paint anyway.
    ''' </summary>
    Public Shared Property mondanzeige() As Boolean
        Get
            Return boolShare41
        End Get
        Set(ByVal Value As Boolean)
            boolShare41 = Value
        End Set
    End Property
    ''' <summary>
    ''' Controls whether appointment texts are drawn. When false, holiday names show even on days
    ''' that have appointments. Like mondanzeige, it does not call imageNeuzeichnen.
    ''' </summary>
    Public Shared Property terminanzeige() As Boolean
        Get
            Return boolShare42
        End Get
        Set(ByVal Value As Boolean)
            boolShare42 = Value
        End Set
    End Property
    ''' <summary>
    ''' Each of the following holiday switches enables one entry in berechne and marks every entry
    ''' for redraw through kalender(0).
    ''' </summary>
    Public Shared Property feiertagNeujahr() As Boolean
        Get
            Return boolShare2
        End Get
        Set(ByVal Value As Boolean)
            boolShare2 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagHeiligeDreiKönige() As Boolean
        Get
            Return boolShare3
        End Get
        Set(ByVal Value As Boolean)
            boolShare3 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagValentinstag() As Boolean
        Get
            Return boolShare4
        End Get
        Set(ByVal Value As Boolean)
            boolShare4 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagMaifeiertag() As Boolean
        Get
            Return boolShare5
        End Get
        Set(ByVal Value As Boolean)
            boolShare5 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagMariaHimmelfahrt() As Boolean
        Get
            Return boolShare6
        End Get
        Set(ByVal Value As Boolean)
            boolShare6 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagTagDerDeutschenEinheit() As Boolean
        Get
            Return boolShare7
        End Get
        Set(ByVal Value As Boolean)
            boolShare7 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagReformationstag() As Boolean
        Get
            Return boolShare8
        End Get
        Set(ByVal Value As Boolean)
            boolShare8 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAllerheiligen() As Boolean
        Get
            Return boolShare9
        End Get
        Set(ByVal Value As Boolean)
            boolShare9 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagHeiligabend() As Boolean
        Get
            Return boolShare10
        End Get
        Set(ByVal Value As Boolean)
            boolShare10 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagWeihnachtsfeiertag1() As Boolean
        Get
            Return boolShare11
        End Get
        Set(ByVal Value As Boolean)
            boolShare11 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagWeihnachtsfeiertag2() As Boolean
        Get
            Return boolShare12
        End Get
        Set(ByVal Value As Boolean)
            boolShare12 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagSilvester() As Boolean
        Get
            Return boolShare13
        End Get
        Set(ByVal Value As Boolean)
            boolShare13 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAschermittwoch() As Boolean
        Get
            Return boolShare14
        End Get
        Set(ByVal Value As Boolean)
            boolShare14 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagKarfreitag() As Boolean
        Get
            Return boolShare15
        End Get
        Set(ByVal Value As Boolean)
            boolShare15 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOstersonntag() As Boolean
        Get
            Return boolShare16
        End Get
        Set(ByVal Value As Boolean)
            boolShare16 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOstermontag() As Boolean
        Get
            Return boolShare17
        End Get
        Set(ByVal Value As Boolean)
            boolShare17 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagWeißerSonntag() As Boolean
        Get
            Return boolShare18
        End Get
        Set(ByVal Value As Boolean)
            boolShare18 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagChristiHimmelfahrt() As Boolean
        Get
            Return boolShare19
        End Get
        Set(ByVal Value As Boolean)
            boolShare19 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagPfingstsonntag() As Boolean
        Get
            Return boolShare20
        End Get
        Set(ByVal Value As Boolean)
            boolShare20 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagPfingstmontag() As Boolean
        Get
            Return boolShare21
        End Get
        Set(ByVal Value As Boolean)
            boolShare21 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagMuttertag() As Boolean
        Get
            Return boolShare22
        End Get
        Set(ByVal Value As Boolean)
            boolShare22 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagFronleichnam() As Boolean
        Get
            Return boolShare23
        End Get
        Set(ByVal Value As Boolean)
            boolShare23 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagBußUndBettag() As Boolean
        Get
            Return boolShare24
        End Get
        Set(ByVal Value As Boolean)
            boolShare24 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAdvent1() As Boolean
        Get
            Return boolShare25
        End Get
        Set(ByVal Value As Boolean)
            boolShare25 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAdvent2() As Boolean
        Get
            Return boolShare26
        End Get
        Set(ByVal Value As Boolean)
            boolShare26 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAdvent3() As Boolean
        Get
            Return boolShare27
        End Get
        Set(ByVal Value As Boolean)
            boolShare27 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagAdvent4() As Boolean
        Get
            Return boolShare28
        End Get
        Set(ByVal Value As Boolean)
            boolShare28 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagRosenmontag() As Boolean
        Get
            Return boolShare29
        End Get
        Set(ByVal Value As Boolean)
            boolShare29 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' The ten Own switches pair with feiertagOwnNText and feiertagOwnNDate. berechne puts the text
    ''' on the date's month and day in whatever year is shown.
    ''' </summary>
    Public Shared Property feiertagOwn1() As Boolean
        Get
            Return boolShare30
        End Get
        Set(ByVal Value As Boolean)
            boolShare30 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn2() As Boolean
        Get
            Return boolShare31
        End Get
        Set(ByVal Value As Boolean)
            boolShare31 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn3() As Boolean
        Get
            Return boolShare32
        End Get
        Set(ByVal Value As Boolean)
            boolShare32 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn4() As Boolean
        Get
            Return boolShare33
        End Get
        Set(ByVal Value As Boolean)
            boolShare33 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn5() As Boolean
        Get
            Return boolShare34
        End Get
        Set(ByVal Value As Boolean)
            boolShare34 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn6() As Boolean
        Get
            Return boolShare35
        End Get
        Set(ByVal Value As Boolean)
            boolShare35 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn7() As Boolean
        Get
            Return boolShare36
        End Get
        Set(ByVal Value As Boolean)
            boolShare36 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn8() As Boolean
        Get
            Return boolShare37
        End Get
        Set(ByVal Value As Boolean)
            boolShare37 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn9() As Boolean
        Get
            Return boolShare38
        End Get
        Set(ByVal Value As Boolean)
            boolShare38 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn10() As Boolean
        Get
            Return boolShare39
        End Get
        Set(ByVal Value As Boolean)
            boolShare39 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' Text written into the holiday table for the first own holiday.
    ''' </summary>
    Public Shared Property feiertagOwn1Text() As String
        Get
            Return sShare1
        End Get
        Set(ByVal Value As String)
            sShare1 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn2Text() As String
        Get
            Return sShare2
        End Get
        Set(ByVal Value As String)
            sShare2 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn3Text() As String
        Get
            Return sShare3
        End Get
        Set(ByVal Value As String)
            sShare3 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn4Text() As String
        Get
            Return sShare4
        End Get
        Set(ByVal Value As String)
            sShare4 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn5Text() As String
        Get
            Return sShare5
        End Get
        Set(ByVal Value As String)
            sShare5 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn6Text() As String
        Get
            Return sShare6
        End Get
        Set(ByVal Value As String)
            sShare6 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn7Text() As String
        Get
            Return sShare7
        End Get
        Set(ByVal Value As String)
            sShare7 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn8Text() As String
        Get
            Return sShare8
        End Get
        Set(ByVal Value As String)
            sShare8 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn9Text() As String
        Get
            Return sShare9
        End Get
        Set(ByVal Value As String)
            sShare9 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn10Text() As String
        Get
            Return sShare10
        End Get
        Set(ByVal Value As String)
            sShare10 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' Only Month and Day of this date are used; the year part is ignored.
    ''' </summary>
    Public Shared Property feiertagOwn1Date() As Date
        Get
            Return dShare1
        End Get
        Set(ByVal Value As Date)
            dShare1 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn2Date() As Date
        Get
            Return dShare2
        End Get
        Set(ByVal Value As Date)
            dShare2 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn3Date() As Date
        Get
            Return dShare3
        End Get
        Set(ByVal Value As Date)
            dShare3 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn4Date() As Date
        Get
            Return dShare4
        End Get
        Set(ByVal Value As Date)
            dShare4 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn5Date() As Date
        Get
            Return dShare5
        End Get
        Set(ByVal Value As Date)
            dShare5 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn6Date() As Date
        Get
            Return dShare6
        End Get
        Set(ByVal Value As Date)
            dShare6 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn7Date() As Date
        Get
            Return dShare7
        End Get
        Set(ByVal Value As Date)
            dShare7 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn8Date() As Date
        Get
            Return dShare8
        End Get
        Set(ByVal Value As Date)
            dShare8 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn9Date() As Date
        Get
            Return dShare9
        End Get
        Set(ByVal Value As Date)
            dShare9 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    Public Shared Property feiertagOwn10Date() As Date
        Get
            Return dShare10
        End Get
        Set(ByVal Value As Date)
            dShare10 = Value
            kalender(0).imageNeuzeichnen()
        End Set
    End Property
    ''' <summary>
    ''' The shared fields below back the shared properties above: share1 backs count, share2 index
    ''' and share3 jahr, while the sShare, dShare and boolShare fields back the holiday settings.
    ''' </summary>
    Private Shared share1 As Integer
    Private Shared share2 As Integer
    Private Shared share3 As Integer
    Private Shared sShare1 As String
    Private Shared sShare2 As String
    Private Shared sShare3 As String
    Private Shared sShare4 As String
    Private Shared sShare5 As String
    Private Shared sShare6 As String
    Private Shared sShare7 As String
    Private Shared sShare8 As String
    Private Shared sShare9 As String
    Private Shared sShare10 As String
    Private Shared dShare1 As Date
    Private Shared dShare2 As Date
    Private Shared dShare3 As Date
    Private Shared dShare4 As Date
    Private Shared dShare5 As Date
    Private Shared dShare6 As Date
    Private Shared dShare7 As Date
    Private Shared dShare8 As Date
    Private Shared dShare9 As Date
    Private Shared dShare10 As Date
    Private Shared boolShare1 As Boolean
    Private Shared boolShare2 As Boolean
    Private Shared boolShare3 As Boolean
    Private Shared boolShare4 As Boolean
    Private Shared boolShare5 As Boolean
    Private Shared boolShare6 As Boolean
    Private Shared boolShare7 As Boolean
    Private Shared boolShare8 As Boolean
    Private Shared boolShare9 As Boolean
    Private Shared boolShare10 As Boolean
    Private Shared boolShare11 As Boolean
    Private Shared boolShare12 As Boolean
    Private Shared boolShare13 As Boolean
    Private Shared boolShare14 As Boolean
    Private Shared boolShare15 As Boolean
    Private Shared boolShare16 As Boolean
    Private Shared boolShare17 As Boolean
    Private Shared boolShare18 As Boolean
    Private Shared boolShare19 As Boolean
    Private Shared boolShare20 As Boolean
    Private Shared boolShare21 As Boolean
    Private Shared boolShare22 As Boolean
    Private Shared boolShare23 As Boolean
    Private Shared boolShare24 As Boolean
    Private Shared boolShare25 As Boolean
    Private Shared boolShare26 As Boolean
    Private Shared boolShare27 As Boolean
    Private Shared boolShare28 As Boolean
    Private Shared boolShare29 As Boolean
    Private Shared boolShare30 As Boolean
    Private Shared boolShare31 As Boolean
    Private Shared boolShare32 As Boolean
    Private Shared boolShare33 As Boolean
    Private Shared boolShare34 As Boolean
    Private Shared boolShare35 As Boolean
    Private Shared boolShare36 As Boolean
    Private Shared boolShare37 As Boolean
    Private Shared boolShare38 As Boolean
    Private Shared boolShare39 As Boolean
    Private Shared boolShare40 As Boolean
    Private Shared boolShare41 As Boolean
    Private Shared boolShare42 As Boolean
    Private Shared shareString1 As String
#End Region
    ''' <summary>
    ''' Immutable week and year pair returned by GetCalendarWeek. Year can differ from the year of
    ''' the date at the start or end of a year.
    ''' </summary>
    Public Structure CalendarWeek
        Public ReadOnly Week As Integer
        Public ReadOnly Year As Integer

        Public Sub New(ByVal week As Integer, ByVal year As Integer)
            Me.Week = week
            Me.Year = year
        End Sub


        ''' <summary>
        ''' Formats as KW, then the week, then the year, for example "KW 53 2020".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("KW {0} {1}", Week, Year)
        End Function
    End Structure
    ''' <summary>
    ''' paint gives a cell count only to Monat and Woche. With Tag, Halbjahr or Jahr,
    ''' divTerminHöhePicture stays 0.
    ''' </summary>
    Public Enum MyKalendertyp
        Tag
        Woche
        Monat
        Halbjahr
        Jahr
    End Enum
    Public Shared datesJahr(365) As Date
    ''' <summary>
    ''' Path of the picture file for each month 1 to 12. paint copies the entry for the shown month
    ''' into the picture frame's form. For Woche it uses the month in which the week starts.
    ''' </summary>
    Public Shared pictureMonat(12) As String
    ''' <summary>
    ''' Cached screen rendering of this element. paint disposes and rebuilds it; delete disposes it.
    ''' </summary>
    Private image As Bitmap
    Public Shared imageMonat(12) As Bitmap
    Private typ1 As MyKalendertyp
    ''' <summary>
    ''' Chooses between a month calendar (monat is a month) and a week calendar (monat is a week
    ''' number). Changing it raises neuaufbau.
    ''' </summary>
    Public Property typ() As MyKalendertyp
        Get
            Return typ1
        End Get
        Set(ByVal Value As MyKalendertyp)
            typ1 = Value
            Me.neuaufbau = True
        End Set
    End Property
#Region "Index bestimmen"
    ''' <summary>
    ''' Linear search over slots 0 to count for the entry with this id. It returns the slot or -1.
    ''' Slot 0 is included, so an id of 0 matches the placeholder that clear creates with its id
    ''' never set.
    ''' </summary>
    Public Function getIndex(ByVal p_id As Integer) As Integer
        For i As Integer = 0 To Me.count
            If kalender(i).id = p_id Then Return i
        Next i
        Return -1
    End Function
#End Region
#Region "ELement löschen"
    ''' <summary>
    ''' Removes the entry with id p_id: it disposes the cached image, deletes the entry's sub-frames
    ''' from rahmen, then closes the gap and shrinks kalender. An id that is not found gives index
    ''' -1, and indexing kalender with it throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub delete(ByVal p_id As Integer)
        ' --- Element an der Position p_index löschen
        Dim index As Integer = getIndex(p_id)
        ' Every id that addRahmen stored is handed to rahmen(0).deleteUnterrahmen. The element's
        ' own frame, whose id is Me.id, is not deleted here.
        With kalender(index)
            If .image IsNot Nothing Then .image.Dispose()
            .image = Nothing
            rahmen(0).deleteUnterrahmen(.IdRahmenDatumMontag)
            rahmen(0).deleteUnterrahmen(.IdRahmenDatumSamstag)
            rahmen(0).deleteUnterrahmen(.IdRahmenDatumSonntag)
            rahmen(0).deleteUnterrahmen(.IdRahmenHintergrund)
            rahmen(0).deleteUnterrahmen(.IdRahmenKalender)
            rahmen(0).deleteUnterrahmen(.IDRahmenMonat)
            rahmen(0).deleteUnterrahmen(.IdRahmenTagMontag)
            rahmen(0).deleteUnterrahmen(.IdRahmenTagSamstag)
            rahmen(0).deleteUnterrahmen(.IdRahmenTagSonntag)
            rahmen(0).deleteUnterrahmen(.IdRahmenTermin)
            rahmen(0).deleteUnterrahmen(.IdRahmenTerminMontag)
            rahmen(0).deleteUnterrahmen(.IdRahmenTerminSamstag)
            rahmen(0).deleteUnterrahmen(.IdRahmenTerminSonntag)
            rahmen(0).deleteUnterrahmen(.IdSchriftDatumMontag)
            rahmen(0).deleteUnterrahmen(.IdSchriftDatumSamstag)
            rahmen(0).deleteUnterrahmen(.IdSchriftDatumSonntag)
            rahmen(0).deleteUnterrahmen(.IdSchriftFeiertag)
            rahmen(0).deleteUnterrahmen(.IdSchriftMonat)
            rahmen(0).deleteUnterrahmen(.IdSchriftTermin)
            rahmen(0).deleteUnterrahmen(.IdSchriftWoche)
            rahmen(0).deleteUnterrahmen(.IdSchriftWochentagMontag)
            rahmen(0).deleteUnterrahmen(.IdSchriftWochentagSamstag)
            rahmen(0).deleteUnterrahmen(.IdSchriftWochentagSonntag)
            rahmen(0).deleteUnterrahmen(.IdSchriftTitel)
            rahmen(0).deleteUnterrahmen(.IdRahmenTitel)
            rahmen(0).deleteUnterrahmen(.IdRahmenBild)
        End With
        ' Moves later entries down one slot. copy goes through the setters, so each moved entry
        ' arrives with neuaufbau set and without a cached image. Example: with count 3, deleting
        ' slot 1 copies slot 2 to 1 and slot 3 to 2, then count becomes 2.
        If index < Me.count Then
            For i As Integer = index To Me.count - 1
                kalender(i) = Me.copy(kalender(i + 1))
            Next
        End If

        'Wenn letztes entfernt wurde, ist keine Zuweisung auf Element nötig
        Me.count = Me.count - 1
        ' ReDim Preserve drops the last slot, which now holds a duplicate of the entry that moved
        ' down from it.
        ReDim Preserve kalender(Me.count)

    End Sub
#End Region
#Region "copy - Element kopieren"
    ''' <summary>
    ''' Builds a new instance that carries every public setting and sub-frame id of the given entry.
    ''' The cached image and the private fields without properties are not carried. The parameter
    ''' shadows the global kalender array inside this function.
    ''' </summary>
    Public Function copy(ByVal kalender As ClassKalender) As ClassKalender
        Dim new_rahmen As New ClassKalender ' --- Element erzeugen und in Array einhängen
        With new_rahmen
            .alleKalenderRahmen = kalender.alleKalenderRahmen
            .AnzahlMonatX = kalender.AnzahlMonatX
            .AnzahlMonatY = kalender.AnzahlMonatY
            .ausgleichRahmen = kalender.ausgleichRahmen
            .id = kalender.id
            .IdRahmenDatumMontag = kalender.IdRahmenDatumMontag
            .IdRahmenDatumSamstag = kalender.IdRahmenDatumSamstag
            .IdRahmenDatumSonntag = kalender.IdRahmenDatumSonntag
            ' The next assignment to IdRahmenTerminSonntag, further down, sets the value the copy
            ' finally keeps.
            .IdRahmenTerminSonntag = kalender.IdRahmenDatumSonntag
            .IdRahmenHintergrund = kalender.IdRahmenHintergrund
            .IdRahmenKalender = kalender.IdRahmenKalender
            .IDRahmenMonat = kalender.IDRahmenMonat
            .IdRahmenTagMontag = kalender.IdRahmenTagMontag
            .IdRahmenTagSamstag = kalender.IdRahmenTagSamstag
            .IdRahmenTagSonntag = kalender.IdRahmenTagSonntag
            .IdRahmenTermin = kalender.IdRahmenTermin
            .IdRahmenTerminMontag = kalender.IdRahmenTerminMontag
            .IdRahmenTerminSamstag = kalender.IdRahmenTerminSamstag
            .IdRahmenTerminSonntag = kalender.IdRahmenTerminSonntag
            .IdSchriftDatumMontag = kalender.IdSchriftDatumMontag
            .IdSchriftDatumSamstag = kalender.IdSchriftDatumSamstag
            .IdSchriftDatumSonntag = kalender.IdSchriftDatumSonntag
            .IdSchriftFeiertag = kalender.IdSchriftFeiertag
            .IdSchriftMonat = kalender.IdSchriftMonat
            .IdSchriftTermin = kalender.IdSchriftTermin
            .IdSchriftWoche = kalender.IdSchriftWoche
            .IdSchriftWochentagMontag = kalender.IdSchriftWochentagMontag
            .IdSchriftWochentagSamstag = kalender.IdSchriftWochentagSamstag
            .IdSchriftWochentagSonntag = kalender.IdSchriftWochentagSonntag
            .IdRahmenTitel = kalender.IdRahmenTitel
            .IdRahmenBild = kalender.IdRahmenBild
            .IdSchriftTitel = kalender.IdSchriftTitel
            .jahrNachMonat = kalender.jahrNachMonat
            .monat = kalender.monat
            .monatNachDatum = kalender.monatNachDatum
            .monatTextMitJahr = kalender.monatTextMitJahr
            .montagStart = kalender.montagStart
            .obenNachUnten = kalender.obenNachUnten
            .prozentRahmenDatum = kalender.prozentRahmenDatum
            .ProzentRahmenHöheWochentag = kalender.ProzentRahmenHöheWochentag
            .ProzentRahmenHöheZahl = kalender.ProzentRahmenHöheZahl
            .prozentRahmenMonat = kalender.prozentRahmenMonat
            .prozentRahmenWochentag = kalender.prozentRahmenWochentag
            .prozentRandKalender = kalender.prozentRandKalender
            .ProzentSchriftAusgleichFeiertag = kalender.ProzentSchriftAusgleichFeiertag
            .ProzentSchriftAusgleichMonat = kalender.ProzentSchriftAusgleichMonat
            .ProzentSchriftAusgleichTermin = kalender.ProzentSchriftAusgleichTermin
            .prozentSchriftAusgleichWoche = kalender.prozentSchriftAusgleichWoche
            .ProzentSchriftAusgleichWochentag = kalender.ProzentSchriftAusgleichWochentag
            .ProzentSchriftAusgleichZahl = kalender.ProzentSchriftAusgleichZahl
            .prozentSchriftDatum = kalender.prozentSchriftDatum
            .prozentSchriftFeiertag = kalender.prozentSchriftFeiertag
            .ProzentSchriftTermin = kalender.ProzentSchriftTermin
            .prozentSchriftMonat = kalender.prozentSchriftMonat
            .prozentSchriftWoche = kalender.prozentSchriftWoche
            .prozentSchriftWochentag = kalender.prozentSchriftWochentag
            .prozentSchriftTitel = kalender.prozentSchriftTitel
            .prozentRahmenTitel = kalender.prozentRahmenTitel
            .prozentRahmenBild = kalender.prozentRahmenBild
            .prozentRandBild = kalender.prozentRandBild
            .punktNachZahl = kalender.punktNachZahl
            .spalten = kalender.spalten
            .terminOderFeiertag = kalender.terminOderFeiertag
            .terminUnterWochentag = kalender.terminUnterWochentag
            .terminZeilen = kalender.terminZeilen
            .Textabstand = kalender.Textabstand
            .typ = kalender.typ
            .winkel = kalender.winkel
            .wochentageEinmalig = kalender.wochentageEinmalig
            .wochentagTextlänge = kalender.wochentagTextlänge
            .wochentagUnterZahl = kalender.wochentagUnterZahl
        End With
        Return new_rahmen
    End Function
#End Region
#Region "neu"
    ''' <summary>
    ''' Appends a new entry with id p_id in slot count + 1 and applies the defaults. It creates no
    ''' sub-frames; addRahmen makes them and stores their ids.
    ''' </summary>
    Public Sub neu(ByVal p_id As Integer)
        Me.count = Me.count + 1
        ' ReDim Preserve grows the array by one slot and keeps existing entries and the slot-0
        ' placeholder.
        ReDim Preserve kalender(Me.count)
        kalender(Me.count) = New ClassKalender
        With kalender(Me.count)
            .id = p_id
            .winkel = 0
            ' Defaults: one block showing January, Sunday-first layout, a date strip taking 20
            ' percent of the cell width, two-letter weekday names, and a picture band of 60
            ' percent that only counts once the picture frame is made visible.
            .typ = MyKalendertyp.Monat
            .monat = 1
            .AnzahlMonatX = 1
            .AnzahlMonatY = 1
            .prozentRahmenMonat = 9
            .prozentRahmenDatum = 20
            .prozentRahmenWochentag = 50
            .prozentRandKalender = 0
            .prozentSchriftWochentag = 100
            .prozentSchriftDatum = 100
            .prozentSchriftWoche = 100
            .prozentSchriftFeiertag = 100
            .prozentRahmenBild = 60
            .prozentRahmenTitel = 5
            .prozentSchriftTitel = 100
            .prozentRandBild = 5
            .wochentagTextlänge = 2
            .spalten = 1
            .montagStart = False
            .wochentageEinmalig = False
            .obenNachUnten = False
            .monatTextMitJahr = False
            .alleKalenderRahmen = True
            .ausgleichRahmen = True
            .punktNachZahl = False
            .ProzentSchriftTermin = 100
            .ProzentRahmenHöheWochentag = 100
            .ProzentRahmenHöheZahl = 100
            .prozentSchriftMonat = 100
            .Textabstand = 0.5
            .wochentagUnterZahl = False
            .ProzentSchriftAusgleichTermin = 0
            .ProzentSchriftAusgleichWochentag = 0
            .ProzentSchriftAusgleichZahl = 0
            .ProzentSchriftAusgleichFeiertag = 0
            .monatNachDatum = False
            .terminZeilen = 1
            .terminOderFeiertag = True
        End With
    End Sub
#End Region
#Region "Rahmen hinzufügen"
    ''' <summary>
    ''' Creates the element's 26 sub-frames in rahmen with Me.id as parent and stores each new id in
    ''' the matching Id property. It then styles each form or font through formen or schrift under
    ''' the same id. Every sub-frame is made non-selectable and grouped under the element's id.
    ''' </summary>
    Public Sub addRahmen()
        Dim p_id As Integer

        ' --- Rahmen Titel
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTitel = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.Black
            .rahmenStärke = 0.4
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftTitel = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .Bold = True
            .StringformatAlignment = StringAlignment.Center
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With

        ' Picture frame: white fill with a picture pattern, no border, and the image centred.
        ' paint later sets the file to the current month's picture.
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenBild = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
            ' The picture frame starts hidden, so paint gives its share of height to the day grid
            ' until it is made visible.
            .sichtbar = False
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.White
            .füllungBildmuster = 0
            .rahmenSichtbar = False
            .füllungFarbart = ClassForm.MyFüllartTyp.Bild
            .imageCenter = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenHintergrund = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .rahmenStärke = 0.4
            .rahmenSichtbar = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IDRahmenMonat = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .rahmenStärke = 0.4
            .rahmenSichtbar = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftMonat = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .Bold = True
            .füllungColor1 = Color.Black
            .StringformatAlignment = StringAlignment.Center
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenKalender = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.White
            .rahmenSichtbar = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTagMontag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.White
            .rahmenSichtbar = True
        End With
        ' The three cell variants differ only in fill: white for weekdays, Gainsboro for Saturdays
        ' and LightGray for Sundays and holidays. The appointment and date variants repeat this
        ' scheme.
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTagSamstag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.Gainsboro
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTagSonntag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .rahmenSichtbar = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTerminMontag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.White
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTerminSamstag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.Gainsboro
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTerminSonntag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .rahmenSichtbar = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenDatumMontag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.White
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenDatumSamstag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.Gainsboro
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenDatumSonntag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.LightGray
            .rahmenSichtbar = True
        End With

        ' Day numbers are right-aligned (Far) and vertically centred. The Saturday and Sunday
        ' variants are red and bold.
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftDatumMontag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Black
            .StringformatAlignment = StringAlignment.Far
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftDatumSamstag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Red
            .Bold = True
            .StringformatAlignment = StringAlignment.Far
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftDatumSonntag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Red
            .Bold = True
            .StringformatAlignment = StringAlignment.Far
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With

        ' Weekday names are left-aligned (Near), so in the side-by-side layout they sit next to
        ' the right-aligned day number.
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftWochentagMontag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Black
            .StringformatAlignment = StringAlignment.Near
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftWochentagSamstag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Red
            .Bold = True
            .StringformatAlignment = StringAlignment.Near
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftWochentagSonntag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Red
            .Bold = True
            .StringformatAlignment = StringAlignment.Near
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With


        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Form, -1, Me.id)
        Me.IdRahmenTermin = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With formen(formen(0).getIndex(p_id))
            .füllungColor1 = Color.Black
            .rahmenSichtbar = True
        End With
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftTermin = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Black
            .StringformatAlignment = StringAlignment.Near
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With

        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftFeiertag = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Red
            .StringformatAlignment = StringAlignment.Near
            .StringformatLinealignment = StringAlignment.Center
            .stretchHeight = True
        End With
        ' Week numbers are gray, aligned to the far side and the top, so they sit in a corner of
        ' the Monday cell's appointment area.
        p_id = rahmen(0).add(ClassRahmen.MyRahmentyp.Schrift, -1, Me.id)
        Me.IdSchriftWoche = p_id
        With rahmen(rahmen(0).getIndex(p_id))
            .seleketierbar = False
            .idGruppenRahmen = id
        End With
        With schrift(schrift(0).getIndex(p_id))
            .füllungColor1 = Color.Gray
            .StringformatAlignment = StringAlignment.Far
            .StringformatLinealignment = StringAlignment.Near
            .stretchHeight = True
        End With


    End Sub
#End Region
#Region "Alle elemente löschen"
    ''' <summary>
    ''' Resets the array to a single new placeholder in slot 0 with count 0. It must run before any
    ''' shared setter that calls kalender(0).imageNeuzeichnen.
    ''' </summary>
    Public Sub clear()
        Me.count = 0
        ReDim kalender(count)
        kalender(count) = New ClassKalender
    End Sub
#End Region
#Region "Speichern und Laden"
    ''' <summary>
    ''' Writes one entry as consecutive WriteLine records to file number 1, which the caller must
    ''' already have opened for output. load reads the same sequence, so both lists have to change
    ''' together to keep every later value in place.
    ''' </summary>
    Public Sub save()
        Dim reserveSingle As Single = 0
        WriteLine(1, id)
        WriteLine(1, alleKalenderRahmen)
        WriteLine(1, AnzahlMonatX)
        WriteLine(1, AnzahlMonatY)
        WriteLine(1, ausgleichRahmen)
        WriteLine(1, IdRahmenTitel)
        WriteLine(1, IdRahmenBild)
        WriteLine(1, IdSchriftTitel)
        WriteLine(1, IdRahmenDatumMontag)
        WriteLine(1, IdRahmenDatumSamstag)
        WriteLine(1, IdRahmenDatumSonntag)
        WriteLine(1, IdRahmenHintergrund)
        WriteLine(1, IdRahmenKalender)
        WriteLine(1, IDRahmenMonat)
        WriteLine(1, IdRahmenTagMontag)
        WriteLine(1, IdRahmenTagSamstag)
        WriteLine(1, IdRahmenTagSonntag)
        WriteLine(1, IdRahmenTermin)
        WriteLine(1, IdRahmenTerminMontag)
        WriteLine(1, IdRahmenTerminSamstag)
        WriteLine(1, IdRahmenTerminSonntag)
        WriteLine(1, IdSchriftDatumMontag)
        ' The three ids written again after IdSchriftDatumMontag are read twice by load as well,
        ' which keeps the record aligned.
        WriteLine(1, IdRahmenTerminSamstag)
        WriteLine(1, IdRahmenTerminSonntag)
        WriteLine(1, IdSchriftDatumMontag)
        WriteLine(1, IdSchriftDatumSamstag)
        WriteLine(1, IdSchriftDatumSonntag)
        WriteLine(1, IdSchriftMonat)
        WriteLine(1, IdSchriftTermin)
        WriteLine(1, IdSchriftWoche)
        WriteLine(1, IdSchriftWochentagMontag)
        WriteLine(1, IdSchriftWochentagSamstag)
        WriteLine(1, IdSchriftWochentagSonntag)
        WriteLine(1, IdSchriftFeiertag)
        WriteLine(1, monat)
        WriteLine(1, monatNachDatum)
        WriteLine(1, monatTextMitJahr)
        WriteLine(1, montagStart)
        WriteLine(1, obenNachUnten)
        WriteLine(1, jahrNachMonat)
        WriteLine(1, prozentRahmenDatum)
        WriteLine(1, ProzentRahmenHöheWochentag)
        WriteLine(1, ProzentRahmenHöheZahl)
        WriteLine(1, prozentRahmenMonat)
        WriteLine(1, prozentRahmenWochentag)
        WriteLine(1, prozentRandKalender)
        WriteLine(1, ProzentSchriftAusgleichMonat)
        WriteLine(1, ProzentSchriftAusgleichTermin)
        WriteLine(1, prozentSchriftAusgleichWoche)
        WriteLine(1, ProzentSchriftAusgleichWochentag)
        WriteLine(1, ProzentSchriftAusgleichZahl)
        WriteLine(1, ProzentSchriftAusgleichFeiertag)
        WriteLine(1, prozentSchriftDatum)
        WriteLine(1, ProzentSchriftTermin)
        WriteLine(1, prozentSchriftMonat)
        WriteLine(1, prozentSchriftWoche)
        WriteLine(1, prozentSchriftWochentag)
        WriteLine(1, prozentSchriftFeiertag)
        WriteLine(1, prozentRahmenTitel)
        WriteLine(1, prozentRahmenBild)
        WriteLine(1, prozentSchriftTitel)
        WriteLine(1, prozentRandBild)
        WriteLine(1, punktNachZahl)
        WriteLine(1, spalten)
        WriteLine(1, terminUnterWochentag)
        WriteLine(1, terminZeilen)
        WriteLine(1, Textabstand)
        WriteLine(1, typ)
        WriteLine(1, winkel)
        WriteLine(1, wochentageEinmalig)
        WriteLine(1, wochentagTextlänge)
        WriteLine(1, wochentagUnterZahl)
        WriteLine(1, terminOderFeiertag)
        ' --- Reserve
        WriteLine(1, "Reserve")
        ' The reserve block holds 33 spare values: 10 strings starting with the marker text, 10
        ' singles, 10 booleans and 3 colour integers. It keeps the record length fixed, and load
        ' reads and discards the same counts.
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, "")
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
        WriteLine(1, reserveSingle)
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
        WriteLine(1, Color.Black.ToArgb())
        WriteLine(1, Color.Black.ToArgb())
        WriteLine(1, Color.Black.ToArgb())
    End Sub

    ''' <summary>
    ''' Reads back what save wrote, in the same order, from file number 1. The values go through the
    ''' property setters, so each layout setter raises neuaufbau.
    ''' </summary>
    Public Sub load()
        Dim reserveBool As Boolean
        Dim reserveColor As Color
        Dim reserveSingle As Single
        Dim objTyp As Object
        Dim reserveString As String = ""
        objTyp = New Object
        Input(1, id)
        Input(1, alleKalenderRahmen)
        Input(1, AnzahlMonatX)
        Input(1, AnzahlMonatY)
        Input(1, ausgleichRahmen)
        Input(1, IdRahmenTitel)
        Input(1, IdRahmenBild)
        Input(1, IdSchriftTitel)
        Input(1, IdRahmenDatumMontag)
        Input(1, IdRahmenDatumSamstag)
        Input(1, IdRahmenDatumSonntag)
        Input(1, IdRahmenHintergrund)
        Input(1, IdRahmenKalender)
        Input(1, IDRahmenMonat)
        Input(1, IdRahmenTagMontag)
        Input(1, IdRahmenTagSamstag)
        Input(1, IdRahmenTagSonntag)
        Input(1, IdRahmenTermin)
        Input(1, IdRahmenTerminMontag)
        Input(1, IdRahmenTerminSamstag)
        Input(1, IdRahmenTerminSonntag)
        Input(1, IdSchriftDatumMontag)
        Input(1, IdRahmenTerminSamstag)
        Input(1, IdRahmenTerminSonntag)
        Input(1, IdSchriftDatumMontag)
        Input(1, IdSchriftDatumSamstag)
        Input(1, IdSchriftDatumSonntag)
        Input(1, IdSchriftMonat)
        Input(1, IdSchriftTermin)
        Input(1, IdSchriftWoche)
        Input(1, IdSchriftWochentagMontag)
        Input(1, IdSchriftWochentagSamstag)
        Input(1, IdSchriftWochentagSonntag)
        Input(1, IdSchriftFeiertag)
        Input(1, monat)
        Input(1, monatNachDatum)
        Input(1, monatTextMitJahr)
        Input(1, montagStart)
        Input(1, obenNachUnten)
        Input(1, jahrNachMonat)
        Input(1, prozentRahmenDatum)
        Input(1, ProzentRahmenHöheWochentag)
        Input(1, ProzentRahmenHöheZahl)
        Input(1, prozentRahmenMonat)
        Input(1, prozentRahmenWochentag)
        Input(1, prozentRandKalender)
        Input(1, ProzentSchriftAusgleichMonat)
        Input(1, ProzentSchriftAusgleichTermin)
        Input(1, prozentSchriftAusgleichWoche)
        Input(1, ProzentSchriftAusgleichWochentag)
        Input(1, ProzentSchriftAusgleichZahl)
        Input(1, ProzentSchriftAusgleichFeiertag)
        Input(1, prozentSchriftDatum)
        Input(1, ProzentSchriftTermin)
        Input(1, prozentSchriftMonat)
        Input(1, prozentSchriftWoche)
        Input(1, prozentSchriftWochentag)
        Input(1, prozentSchriftFeiertag)
        Input(1, prozentRahmenTitel)
        Input(1, prozentRahmenBild)
        Input(1, prozentSchriftTitel)
        Input(1, prozentRandBild)
        Input(1, punktNachZahl)
        Input(1, spalten)
        Input(1, terminUnterWochentag)
        Input(1, terminZeilen)
        Input(1, Textabstand)
        ' When ModInit.prg.ResetTextabstand is set, the stored text inset is replaced right after
        ' it is read. The record position does not change.
        If ModInit.prg.ResetTextabstand Then Textabstand = 0.2
        ' typ is read into an Object and converted with CType to the enum.
        Input(1, objTyp)
        typ = CType(objTyp, MyKalendertyp)
        Input(1, winkel)
        Input(1, wochentageEinmalig)
        Input(1, wochentagTextlänge)
        Input(1, wochentagUnterZahl)
        Input(1, terminOderFeiertag)
        ' --- Reserve
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveString)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveSingle)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        Input(1, reserveBool)
        ' The three colour values are read into the results of ToArgb() calls and discarded; only
        ' the advance of the file position matters.
        Input(1, reserveColor.ToArgb())
        Input(1, reserveColor.ToArgb())
        Input(1, reserveColor.ToArgb())
    End Sub
#End Region
#Region "Positionierung"
#Region "Kalenderposition generell berechnen"
    ''' <summary>
    ''' Fills the shared day tables for Me.jahr: days per month, weekday names from
    ''' sprache.GetString keys Wochentag1 to Wochentag7 (1 = Sunday), and, when feiertageAn is set,
    ''' holiday names. Holidays are written in a fixed order, so the later one wins on a shared day.
    ''' Example: Easter 2008 was 23 March, and +39 is 1 May, so Maifeiertag overwrites Christi
    ''' Himmelfahrt.
    ''' </summary>
    Public Sub berechne()
        Dim Monat As Integer
        Dim Tag As Integer
        Dim wochentag As Integer

        Dim datConst As Date

        ' New Date cannot take a year below 1, so the current year is used instead.
        If Me.jahr < 1 Then Me.jahr = Today().Year

        Dim dat1 As Date

        For Monat = 1 To 12
            Me.tageImMonat(Monat) = Date.DaysInMonth(Me.jahr, Monat)
        Next

        ' Clearing every real day first removes holidays left over from another year or from
        ' switches that are now off.
        For Monat = 1 To 12
            For Tag = 1 To Me.tageImMonat(Monat)
                Feiertag(Monat, Tag) = ""
                dat1 = New Date(Me.jahr, Monat, Tag)
                ' Weekday with vbSunday gives 1 for Sunday through 7 for Saturday. This matches
                ' the resource key numbers and the weekday tests in paint.
                wochentag = Weekday(dat1, vbSunday)

                ClassKalender.wochentag(Monat, Tag) = sprache.GetString("Wochentag" & wochentag)
                ' Left returns the whole name when it is shorter than the requested length.
                If Me.wochentagTextlänge > 0 Then
                    ClassKalender.wochentag(Monat, Tag) = Left(ClassKalender.wochentag(Monat, Tag), Me.wochentagTextlänge)
                End If
            Next Tag
        Next Monat

        If Me.feiertageAn = True Then
            ' Movable days are offsets from Easter Sunday: -48, -46 and -2 before it, and +1, +7,
            ' +39, +49, +50 and +60 after it.
            datConst = GetEasterDate(Me.jahr)

            If Me.feiertagRosenmontag Then
                Me.feiertag(CDate(datConst.AddDays(-48)).Month, CDate(datConst.AddDays(-48)).Day) = sprache.GetString("FeiertagRosenmontag")
            End If
            If Me.feiertagAschermittwoch Then
                Me.feiertag(CDate(datConst.AddDays(-46)).Month, CDate(datConst.AddDays(-46)).Day) = sprache.GetString("FeiertagAschermittwoch")
            End If
            If Me.feiertagKarfreitag Then
                Me.feiertag(CDate(datConst.AddDays(-2)).Month, CDate(datConst.AddDays(-2)).Day) = sprache.GetString("FeiertagKarfreitag")
            End If
            If Me.feiertagOstersonntag Then
                Me.feiertag(datConst.Month, datConst.Day) = sprache.GetString("FeiertagOstersonntag")
            End If
            If Me.feiertagOstermontag Then
                Me.feiertag(CDate(datConst.AddDays(1)).Month, CDate(datConst.AddDays(1)).Day) = sprache.GetString("FeiertagOstermontag")
            End If
            If Me.feiertagWeißerSonntag Then
                Me.feiertag(CDate(datConst.AddDays(7)).Month, CDate(datConst.AddDays(7)).Day) = sprache.GetString("FeiertagWeißerSonntag")
            End If
            If Me.feiertagChristiHimmelfahrt Then
                Me.feiertag(CDate(datConst.AddDays(39)).Month, CDate(datConst.AddDays(39)).Day) = sprache.GetString("FeiertagChristiHimmelfahrt")
            End If
            If Me.feiertagPfingstsonntag Then
                Me.feiertag(CDate(datConst.AddDays(49)).Month, CDate(datConst.AddDays(49)).Day) = sprache.GetString("FeiertagPfingstsonntag")
            End If
            If Me.feiertagPfingstmontag Then
                Me.feiertag(CDate(datConst.AddDays(50)).Month, CDate(datConst.AddDays(50)).Day) = sprache.GetString("FeiertagPfingstmontag")
            End If
            If Me.feiertagMuttertag Then
                Dim datMutterTagVereinfacht As Date
                Dim weekdayErsterMai As Integer
                Dim daysOffeset As Integer

                datMutterTagVereinfacht = New Date(Me.jahr, 5, 1)
                ' Maps DayOfWeek to 0 = Monday through 6 = Sunday, and 14 minus that index is the
                ' second Sunday of May. Example 2024: 1 May is a Wednesday (index 2), 14 - 2 = 12,
                ' so the day is 12 May.
                weekdayErsterMai = (datMutterTagVereinfacht.DayOfWeek + 6) Mod 7
                daysOffeset = 14 - weekdayErsterMai
                datMutterTagVereinfacht = New Date(Me.jahr, 5, daysOffeset)

                ' If that Sunday is Whit Sunday (Easter + 49), the day moves one week earlier.
                If datMutterTagVereinfacht = CDate(datConst.AddDays(49)) Then
                    datMutterTagVereinfacht = datMutterTagVereinfacht.AddDays(-7)
                End If

                Me.feiertag(datMutterTagVereinfacht.Month, datMutterTagVereinfacht.Day) = sprache.GetString("FeiertagMuttertag")
            End If
            If Me.feiertagFronleichnam Then
                Me.feiertag(CDate(datConst.AddDays(60)).Month, CDate(datConst.AddDays(60)).Day) = sprache.GetString("FeiertagFronleichnam")
            End If

            Dim datConstWeihnachtstag As Date
            Dim datConstDaysOffset, datConstWeekdayErster As Integer

            ' The Sunday before 25 December is found by going back (index + 1) days, with Monday =
            ' 0; three weeks before it is the first Advent. Example 2024: 25 December is a
            ' Wednesday (index 2), offset -3 gives 22 December, and minus 21 gives 1 December.
            ' When 25 December is a Sunday, the offset is -7.
            datConstWeihnachtstag = New Date(Me.jahr, 12, 25)
            datConstWeekdayErster = (datConstWeihnachtstag.DayOfWeek + 6) Mod 7
            datConstDaysOffset = 0 - datConstWeekdayErster - 1

            datConst = CDate(datConstWeihnachtstag.AddDays(datConstDaysOffset - 21))

            If Me.feiertagBußUndBettag Then
                ' Eleven days before the first Advent, which falls on a Wednesday. Example 2024:
                ' 20 November.
                Me.feiertag(CDate(datConst.AddDays(-11)).Month, CDate(datConst.AddDays(-11)).Day) = sprache.GetString("FeiertagBußUndBettag")
            End If

            If Me.feiertagAdvent1 Then
                Me.feiertag(datConst.Month, datConst.Day) = sprache.GetString("FeiertagAdvent1")
            End If

            If Me.feiertagAdvent2 Then
                Me.feiertag(CDate(datConst.AddDays(7)).Month, CDate(datConst.AddDays(7)).Day) = sprache.GetString("FeiertagAdvent2")
            End If
            If Me.feiertagAdvent3 Then
                Me.feiertag(CDate(datConst.AddDays(14)).Month, CDate(datConst.AddDays(14)).Day) = sprache.GetString("FeiertagAdvent3")
            End If
            If Me.feiertagAdvent4 Then
                Me.feiertag(CDate(datConst.AddDays(21)).Month, CDate(datConst.AddDays(21)).Day) = sprache.GetString("FeiertagAdvent4")
            End If

            ' Fixed-date holidays come after the movable ones and overwrite them on a shared day.
            If Me.feiertagNeujahr Then
                Me.feiertag(1, 1) = sprache.GetString("FeiertagNeujahr")
            End If
            If Me.feiertagHeiligeDreiKönige Then
                Me.feiertag(1, 6) = sprache.GetString("FeiertagHeiligeDreiKönige")
            End If
            If Me.feiertagValentinstag Then
                Me.feiertag(2, 14) = sprache.GetString("FeiertagValentinstag")
            End If
            If Me.feiertagMaifeiertag Then
                Me.feiertag(5, 1) = sprache.GetString("FeiertagMaifeiertag")
            End If
            If Me.feiertagMariaHimmelfahrt Then
                Me.feiertag(8, 15) = sprache.GetString("FeiertagMariaHimmelfahrt")
            End If
            If Me.feiertagTagDerDeutschenEinheit Then
                Me.feiertag(10, 3) = sprache.GetString("FeiertagTagderDeutschenEinheit")
            End If
            If Me.feiertagReformationstag Then
                Me.feiertag(10, 31) = sprache.GetString("FeiertagReformationstag")
            End If
            If Me.feiertagAllerheiligen Then
                Me.feiertag(11, 1) = sprache.GetString("FeiertagAllerheiligen")
            End If
            If Me.feiertagHeiligabend Then
                Me.feiertag(12, 24) = sprache.GetString("FeiertagHeiligabend")
            End If
            If Me.feiertagWeihnachtsfeiertag1 Then
                Me.feiertag(12, 25) = sprache.GetString("FeiertagWeihnachtsfeiertag1")
            End If
            If Me.feiertagWeihnachtsfeiertag2 Then
                Me.feiertag(12, 26) = sprache.GetString("FeiertagWeihnachtsfeiertag2")
            End If
            If Me.feiertagSilvester Then
                Me.feiertag(12, 31) = sprache.GetString("FeiertagSilvester")
            End If

            ' Own holidays come last, so their texts replace any other holiday on the same month
            ' and day.
            If Me.feiertagOwn1 Then
                Me.feiertag(Me.feiertagOwn1Date.Month, Me.feiertagOwn1Date.Day) = Me.feiertagOwn1Text
            End If
            If Me.feiertagOwn2 Then
                Me.feiertag(Me.feiertagOwn2Date.Month, Me.feiertagOwn2Date.Day) = Me.feiertagOwn2Text
            End If
            If Me.feiertagOwn3 Then
                Me.feiertag(Me.feiertagOwn3Date.Month, Me.feiertagOwn3Date.Day) = Me.feiertagOwn3Text
            End If
            If Me.feiertagOwn4 Then
                Me.feiertag(Me.feiertagOwn4Date.Month, Me.feiertagOwn4Date.Day) = Me.feiertagOwn4Text
            End If
            If Me.feiertagOwn5 Then
                Me.feiertag(Me.feiertagOwn5Date.Month, Me.feiertagOwn5Date.Day) = Me.feiertagOwn5Text
            End If
            If Me.feiertagOwn6 Then
                Me.feiertag(Me.feiertagOwn6Date.Month, Me.feiertagOwn6Date.Day) = Me.feiertagOwn6Text
            End If
            If Me.feiertagOwn7 Then
                Me.feiertag(Me.feiertagOwn7Date.Month, Me.feiertagOwn7Date.Day) = Me.feiertagOwn7Text
            End If
            If Me.feiertagOwn8 Then
                Me.feiertag(Me.feiertagOwn8Date.Month, Me.feiertagOwn8Date.Day) = Me.feiertagOwn8Text
            End If
            If Me.feiertagOwn9 Then
                Me.feiertag(Me.feiertagOwn9Date.Month, Me.feiertagOwn9Date.Day) = Me.feiertagOwn9Text
            End If
            If Me.feiertagOwn10 Then
                Me.feiertag(Me.feiertagOwn10Date.Month, Me.feiertagOwn10Date.Day) = Me.feiertagOwn10Text
            End If

        End If

    End Sub
#End Region
#End Region
#Region "Paint"
    ''' <summary>
    ''' Renders the element. On screen (ModInit.prg.drucken false) it draws into Me.image and then
    ''' draws that image into p_gr at the frame rectangle; for printing it draws directly on p_gr at
    ''' the frame's page position. Layout runs top down: background over the whole frame, a title
    ''' band and a picture band each cut from the top of rect1, and the rest split into AnzahlMonatX
    ''' × AnzahlMonatY blocks, each with a month band and a grid of day cells.
    ''' </summary>
    Public Sub paint(ByVal p_gr As Graphics)
        Try
            Dim datConstJahr As Integer
            Dim datConstMonat, datConstTag As Integer          'Sicherung der Startwerte für Monat/tag

            ' monat and jahr are moved forward while drawing. These copies put them back after the
            ' picture band and at the end.
            datConstMonat = Me.monat
            datConstJahr = Me.jahr

            Dim rect1 As New RectangleF
            Dim rect_tag As RectangleF

            Dim gr As Graphics

            Dim winkelAnpassungX, winkelAnpassungY As Single

            datConstTag = 1
            ' Because neuaufbau is set just before the test, the cached image is discarded and
            ' rebuilt on every call.
            Me.neuaufbau = True

            If ModInit.prg.drucken Or neuaufbau Then
                If Not IsNothing(Me.image) Then Me.image.Dispose()
                Me.image = Nothing
                Me.neuaufbau = False
            End If

            If IsNothing(Me.image) Then


                berechne()
                ' rect1 starts as the element's own frame, and each band drawn shrinks it from the
                ' top.
                rect1 = rahmen(rahmen(0).getIndex(Me.id)).rect

                ' On screen the bitmap has its own origin, so drawing starts at 0,0. For printing,
                ' the frame's page position is kept.
                If Not ModInit.prg.drucken Then
                    rect1.X = 0
                    rect1.Y = 0
                End If

                ' rect_global is reused below to hold each block's grid rectangle.
                Dim rect_global As RectangleF = rect1

                Dim divTerminHöhePicture As Integer
                ' Number of day cells per block. 37 gives room for up to six padding cells plus 31
                ' days in a Monday-first month. 31 gives one cell per day with no weekday
                ' alignment in a Sunday-first month. 7 is one cell per day of a week.
                If Me.typ = MyKalendertyp.Monat Then
                    ' --- komplettes Monat
                    If Me.montagStart Then
                        divTerminHöhePicture = 37
                    Else
                        divTerminHöhePicture = 31
                    End If
                ElseIf Me.typ = MyKalendertyp.Woche Then
                    divTerminHöhePicture = 7
                End If

                ' The bitmap's pixel size is the frame size multiplied by anzeige.x_mm or
                ' anzeige.y_mm and by anzeige.Zoom.
                If Not ModInit.prg.drucken Then
                    ' --- Verwendung des Memory Bitmap
                    Me.image = New Bitmap(rect1.Width * anzeige.x_mm * anzeige.Zoom, rect1.Height * anzeige.y_mm * anzeige.Zoom, Imaging.PixelFormat.Format32bppArgb)
                    gr = Graphics.FromImage(Me.image)
                    ' With millimetre units and a scale of zoom, all layout values below stay in
                    ' frame millimetres no matter what the zoom is. The scale is a world transform,
                    ' because libgdiplus (Mono) ignores PageScale.
                    gr.PageUnit = GraphicsUnit.Millimeter
                    gr.ScaleTransform(anzeige.Zoom, anzeige.Zoom)
                Else
                    gr = p_gr
                    ' Rotation keeps the frame's centre fixed. (b, c) is where the rotation moves
                    ' the centre, and the correction moves it back. Example: winkel 90 on a 100 ×
                    ' 50 frame puts the centre (50, 25) at (25, -50), so the corrections are 25
                    ' and 75.
                    If Me.winkel > 0 Then
                        Dim x10, y10 As Single
                        Dim b, c As Single
                        x10 = rect1.Width / 2
                        y10 = rect1.Height / 2
                        b = x10 * Math.Cos(Math.PI * Me.winkel / 180) + y10 * Math.Sin(Math.PI * Me.winkel / 180)
                        c = x10 * Math.Sin(Math.PI * -Me.winkel / 180) + y10 * Math.Cos(Math.PI * -Me.winkel / 180)
                        winkelAnpassungX = x10 - b
                        winkelAnpassungY = y10 - c

                        ' These transforms are prepended: points are rotated first, then shifted
                        ' by the correction, then moved to the frame origin. rect1 is set to 0,0
                        ' because the translation now supplies the position.
                        gr.TranslateTransform(rect1.X, rect1.Y)
                        gr.TranslateTransform(winkelAnpassungX, winkelAnpassungY)
                        gr.RotateTransform(-Me.winkel)
                        rect1.X = 0
                        rect1.Y = 0
                    End If
                End If


                ' ------------------------------------------------------------------------------------------------------------------------

#Region "Rahmen Hintergrund"
                ' The background fills the whole frame, before the title and picture bands take
                ' height from rect1.
                Try
                    Dim rahmen1 As ClassRahmen
                    rahmen1 = rahmen(rahmen(0).getIndex(Me.IdRahmenHintergrund))
                    With rahmen1
                        If .sichtbar Then
                            .x = rect1.X
                            .y = rect1.Y
                            .breite = rect1.Width
                            .höhe = rect1.Height

                            .paint(gr)
                        End If
                    End With
                Catch ex As Exception
                End Try

                ' --- Exceptions ignorieren
                ' -- zu schlecht etwas bei den reinen Styling Rahmen zu realisieren


#End Region
#Region "Rahmen Titel"
                Try

                    Dim rahmenTitel As ClassRahmen
                    rahmenTitel = rahmen(rahmen(0).getIndex(Me.IdRahmenTitel))

                    If rahmenTitel.sichtbar Then
                        ' --- Titel Rahmen positionieren

                        rahmenTitel.x = rect1.X
                        rahmenTitel.y = rect1.Y
                        rahmenTitel.breite = rect1.Width
                        ' The title band is prozentRahmenTitel percent of the full frame height.
                        ' Example: a frame 200 high at 5 gives a band 10 high.
                        rahmenTitel.höhe = rect1.Height * (Me.prozentRahmenTitel / 100)

                        gr.SmoothingMode = Drawing2D.SmoothingMode.None
                        rahmenTitel.paint(gr)

                        ' --- Schrift positionieren
                        Dim rahmenSchriftTitel As ClassRahmen
                        rahmenSchriftTitel = rahmen(rahmen(0).getIndex(Me.IdSchriftTitel))

                        If rahmenSchriftTitel.sichtbar Then
                            rahmenSchriftTitel.x = rect1.X
                            rahmenSchriftTitel.y = rect1.Y

                            rahmenSchriftTitel.breite = rect1.Width
                            rahmenSchriftTitel.höhe = rect1.Height * (Me.prozentRahmenTitel / 100)

                            ' Shrinking the text box to prozentSchriftTitel percent keeps it
                            ' centred. Example: a band 10 high at 80 moves y down by 1 and leaves
                            ' a box 8 high.
                            If Me.prozentSchriftTitel <> 100 Then
                                rahmenSchriftTitel.y += (rahmenSchriftTitel.höhe - rahmenSchriftTitel.höhe * (Me.prozentSchriftTitel / 100)) / 2
                            End If
                            rahmenSchriftTitel.höhe *= (Me.prozentSchriftTitel / 100)

                            rahmenSchriftTitel.x += Me.Textabstand
                            rahmenSchriftTitel.breite -= 2 * Me.Textabstand

                            gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                            ' The shared titel text is copied into the title font just before
                            ' drawing, so every element shows the same title.
                            schrift(schrift(0).getIndex(rahmenSchriftTitel.id)).text = titel
                            rahmenSchriftTitel.paint(gr)
                        End If
                        ' Only a visible title takes height; rect1 now starts below it.
                        rect1.Y = rect1.Y + rahmenTitel.höhe
                        rect1.Height = rect1.Height - rahmenTitel.höhe
                    End If
                Catch ex As Exception
                End Try

#End Region
#Region "Rahmen Bild"
                Try
                    Dim rahmenBild As ClassRahmen
                    rahmenBild = rahmen(rahmen(0).getIndex(Me.IdRahmenBild))


                    If rahmenBild.sichtbar Then
                        Dim datConstTag2 As Integer
                        ' --- Bild Rahmen positionieren

                        rahmenBild.x = rect1.X
                        rahmenBild.y = rect1.Y
                        rahmenBild.breite = rect1.Width
                        ' The picture band is prozentRahmenBild percent of the height left below
                        ' the title. The grid loses that height even when the picture file does
                        ' not exist.
                        rahmenBild.höhe = rect1.Height * (Me.prozentRahmenBild / 100)

                        rect1.Y = rect1.Y + rahmenBild.höhe
                        rect1.Height = rect1.Height - rahmenBild.höhe


                        ' prozentRandBild is cut from both the top and the bottom. Example: a band
                        ' 114 high at 5 starts 5.7 lower and is 102.6 high.
                        rahmenBild.y = rahmenBild.y + (rahmenBild.höhe * (Me.prozentRandBild / 100))
                        rahmenBild.höhe = rahmenBild.höhe - (rahmenBild.höhe * (Me.prozentRandBild / 100) * 2)

                        gr.SmoothingMode = Drawing2D.SmoothingMode.Default
                        If Me.typ = MyKalendertyp.Woche Then
                            datConstTag2 = Me.monat
                            ' The stored week number is lowered by one when week 1 of the year
                            ' begins after 1 January, so that the first week shown holds 1 January.
                            ' Example for 2021: week 1 starts on 4 January, so a value of 1 becomes
                            ' 0, and week 0 is the Monday 28 December 2020. Week 1 of 2026 starts on
                            ' 29 December 2025 and is shown as it is.
                            If Me.GetStartOfCalendarWeek(Me.jahr, 1) > New Date(Me.jahr, 1, 1) Then datConstTag2 -= 1
                            ' Week 0, the week holding 1 January before week 1, uses January's
                            ' picture.
                            If datConstTag2 > 0 Then
                                Me.monat = Me.GetStartOfCalendarWeek(Me.jahr, datConstTag2).Month
                            Else
                                Me.monat = 1
                            End If
                        End If

                        ' The picture is reassigned only when the month's file differs from the
                        ' current one; the change resets the pattern index and turns stretch off.
                        If formen(formen(0).getIndex(rahmenBild.id)).füllungBildmusterFile <> pictureMonat(Me.monat) Then
                            formen(formen(0).getIndex(rahmenBild.id)).füllungBildmuster = 0
                            formen(formen(0).getIndex(rahmenBild.id)).füllungBildmusterFile = pictureMonat(Me.monat)
                            formen(formen(0).getIndex(rahmenBild.id)).stretch = False
                        End If

                        ' Nothing is drawn when the file does not exist, but the band's height has
                        ' already been taken from rect1.
                        If IO.File.Exists(formen(formen(0).getIndex(rahmenBild.id)).füllungBildmusterFile) Then
                            rahmenBild.paint(gr)
                        End If

                        Me.monat = datConstMonat
                        Me.jahr = datConstJahr
                    End If
                Catch ex As Exception
                    ' Errors in the picture band are shown to the user in a message box instead of
                    ' being ignored.
                    MsgBox(ex.Message)
                End Try

#End Region
#Region "Wochentag bestimmen"
                ' For a week calendar, the week number held in monat is turned into its Monday,
                ' and monat, jahr and datConstTag then point at that day. berechne runs again
                ' because the week can start in the previous year. Example 2021 with monat 1: it
                ' is lowered to 0, the Monday is 28 December 2020, so monat is 12, jahr 2020 and
                ' the day 28.
                If Me.typ = MyKalendertyp.Woche Then
                    Dim datConstTag2 As Integer
                    datConstTag2 = Me.monat
                    If Me.GetStartOfCalendarWeek(Me.jahr, 1) > New Date(Me.jahr, 1, 1) Then datConstTag2 -= 1
                    Dim datTemp As Date = Me.GetStartOfCalendarWeek(Me.jahr, datConstTag2)
                    datConstTag = datTemp.Day

                    Me.monat = datTemp.Month
                    Me.jahr = datTemp.Year


                    Me.berechne()

                End If

#End Region
                Dim xAnzahl As Integer
                ' Blocks are visited row by row; for Monat, each block shows the next month.
                For yAnzahl As Integer = 1 To AnzahlMonatY
                    For xAnzahl = 1 To Me.AnzahlMonatX

                        Dim datConstWoche As Integer

                        If Me.typ = MyKalendertyp.Woche Then
                            Dim datWeek As Date
                            datWeek = New DateTime(Me.jahr, Me.monat, datConstTag)
                            Dim cw As CalendarWeek = Me.GetCalendarWeek(datWeek)

                            datConstWoche = cw.Week
                        Else
                            ' Month blocks start at day 1. With montagStart and a first day that
                            ' is not a Monday, the counter is 0, which marks padding cells until
                            ' day 1's weekday column is reached.
                            datConstTag = 1
                            ' --- Aufsplitten
                            If Me.montagStart And Weekday(New DateTime(Me.jahr, Me.monat, 1), vbSunday) <> 2 Then
                                datConstTag = 0
                            End If
                        End If

                        Dim rahmenMonat As ClassRahmen = rahmen(rahmen(0).getIndex(Me.IDRahmenMonat))
                        With rahmenMonat
                            If .sichtbar Then


                                ' --- Monatsrahmen positionieren

                                .x = rect1.X + (xAnzahl - 1) * rect1.Width / Me.AnzahlMonatX
                                ' Each block is 1/AnzahlMonatX of the width and 1/AnzahlMonatY of
                                ' the height. Example: 300 wide with 3 across gives blocks 100
                                ' wide at x 0, 100 and 200.
                                .y = rect1.Y + (yAnzahl - 1) * rect1.Height / Me.AnzahlMonatY

                                .breite = rect1.Width / Me.AnzahlMonatX

                                If Me.prozentRahmenMonat > 0 Then
                                    ' Month band height example: 9 percent of a block 150 high is
                                    ' 13.5.
                                    .höhe = rect1.Height / Me.AnzahlMonatY * (Me.prozentRahmenMonat / 100)
                                End If

                                ' Example: with a border of 0.4, the second block's month frame
                                ' starts 0.4 further left and is 0.4 wider, so its left border
                                ' covers the first block's right border.
                                If Me.ausgleichRahmen And formen(formen(0).getIndex(.id)).rahmenSichtbar Then
                                    If xAnzahl > 1 Then
                                        .x -= formen(formen(0).getIndex(.id)).rahmenStärke
                                        .breite += formen(formen(0).getIndex(.id)).rahmenStärke
                                    End If
                                End If
                                gr.SmoothingMode = Drawing2D.SmoothingMode.None
                                .paint(gr)
                            End If

                        End With

                        ' --- Monat Schrift positionieren
                        Dim rahmenSchriftMonat As ClassRahmen = rahmen(rahmen(0).getIndex(Me.IdSchriftMonat))
                        With rahmenSchriftMonat

                            If .sichtbar Then

                                .x = rect1.X + (xAnzahl - 1) * rect1.Width / Me.AnzahlMonatX
                                .y = rect1.Y + (yAnzahl - 1) * rect1.Height / Me.AnzahlMonatY

                                .breite = rect1.Width / Me.AnzahlMonatX

                                If Me.prozentRahmenMonat > 0 Then
                                    .höhe = rect1.Height / Me.AnzahlMonatY * (Me.prozentRahmenMonat / 100)
                                End If

                                If Me.prozentSchriftMonat <> 100 Then
                                    ' Moves the box down by half the height it loses, which keeps
                                    ' the shorter text centred in the band.
                                    .y += (.höhe - .höhe * (Me.prozentSchriftMonat / 100)) / 2
                                End If

                                .höhe = .höhe * (Me.prozentSchriftMonat / 100)
                                .y = .y + (.höhe * (Me.ProzentSchriftAusgleichMonat / 100))
                                .x += Me.Textabstand
                                .breite -= 2 * Me.Textabstand

                                ' The month name comes from sprache.GetString with key Monat1 to
                                ' Monat12. For Woche, it names the month of the day the block
                                ' begins with.
                                schrift(schrift(0).getIndex(Me.IdSchriftMonat)).text = sprache.GetString("Monat" & Me.monat)
                                If Me.jahrNachMonat Then
                                    schrift(schrift(0).getIndex(Me.IdSchriftMonat)).text &= " " & Me.jahr
                                End If
                                schrift(schrift(0).getIndex(Me.IdSchriftMonat)).stretchHeight = True
                                gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                                .paint(gr)


                            End If
                        End With

                        Dim rahmenKalender As ClassRahmen = rahmen(rahmen(0).getIndex(Me.IdRahmenKalender))
                        With rahmenKalender
                            ' The calendar frame starts as the whole block. It moves below the
                            ' month band when the band's frame or its text is visible and
                            ' prozentRahmenMonat is greater than 0.
                            .höhe = rect1.Height
                            .x = rect1.X + (xAnzahl - 1) * rect1.Width / Me.AnzahlMonatX
                            .y = rect1.Y + (yAnzahl - 1) * rect1.Height / Me.AnzahlMonatY

                            .breite = rect1.Width / Me.AnzahlMonatX

                            rect_global.X = .x
                            rect_global.Y = .y
                            rect_global.Height = .höhe
                            rect_global.Width = .breite

                            If rahmen(rahmen(0).getIndex(Me.IDRahmenMonat)).sichtbar Or rahmen(rahmen(0).getIndex(Me.IdSchriftMonat)).sichtbar Then
                                If Me.prozentRahmenMonat > 0 Then
                                    .y += rect1.Height / Me.AnzahlMonatY * (Me.prozentRahmenMonat / 100)
                                End If
                                If Me.prozentRahmenMonat > 0 Then
                                    ' The height becomes the block height minus the band height.
                                    ' Example: 150 - 13.5 = 136.5.
                                    .höhe = rect1.Height / Me.AnzahlMonatY - (rect1.Height / Me.AnzahlMonatY * (Me.prozentRahmenMonat / 100))
                                End If
                            End If
                            If Me.prozentRandKalender > 0 Then
                                ' All four sides use the block width, so a tall, narrow block
                                ' loses the same amount vertically as horizontally.
                                .x += (rect_global.Width * (Me.prozentRandKalender / 200))
                                .breite -= 2 * (rect_global.Width * (Me.prozentRandKalender / 200))
                                .y += (rect_global.Width * (Me.prozentRandKalender / 200))
                                .höhe -= 2 * (rect_global.Width * (Me.prozentRandKalender / 200))

                            End If

                            ' rect_global now holds this block's day grid, after the band and
                            ' margin have been taken off.
                            rect_global.X = .x
                            rect_global.Y = .y
                            rect_global.Height = .höhe
                            rect_global.Width = .breite

                            gr.SmoothingMode = Drawing2D.SmoothingMode.None
                            If .sichtbar Then .paint(gr)
                        End With


                        ' x and y are the column and row of the cell being drawn. iSpaltenZaehler
                        ' counts the cells drawn, which places day 1 under its weekday in a
                        ' Monday-first month.
                        Dim iSpaltenZaehler As Integer
                        Dim x, y As Single
                        Dim wochentag As Integer ' --- 1=Sonntag, 2=Montag ...
                        iSpaltenZaehler = 0
                        x = 0
                        y = 0

                        wochentag = 2

                        ' The loop stops when the fill order moves past the last column or the
                        ' last row.
                        Do While x < Me.spalten And
                                y < ModInit.sf.rundeAuf(divTerminHöhePicture / Me.spalten)

                            iSpaltenZaehler += 1
                            ' Padding cells (day 0 or past the month end) are treated as Mondays,
                            ' so they use the weekday variants.
                            If datConstTag > 0 And datConstTag <= Date.DaysInMonth(Me.jahr, Me.monat) Then
                                wochentag = Weekday(New DateTime(Me.jahr, Me.monat, datConstTag), vbSunday)
                            Else
                                wochentag = 2
                            End If
                            Dim rahmenTag As Object

                            ' Sundays and days with a holiday-table entry use the Sonntag
                            ' variants. The test reads the table directly, so a holiday colours
                            ' its cell even when its name is not shown.
                            If wochentag = vbSunday Or Me.Feiertag(Me.monat, datConstTag) > "" Then
                                rahmenTag = rahmen(rahmen(0).getIndex(Me.IdRahmenTagSonntag))
                            ElseIf wochentag = 7 Then

                                rahmenTag = rahmen(rahmen(0).getIndex(Me.IdRahmenTagSamstag))
                            Else
                                rahmenTag = rahmen(rahmen(0).getIndex(Me.IdRahmenTagMontag))
                            End If

                            With rahmenTag
                                .x = rect_global.X
                                .y = rect_global.Y
                                ' Cell size is the grid divided by columns and rows. Example: a
                                ' 140 × 120 grid with spalten 7 and 6 rows gives 20 × 20 cells.
                                .breite = rect_global.Width / Me.spalten
                                .höhe = rect_global.Height / ModInit.sf.rundeAuf(divTerminHöhePicture / Me.spalten)

                                .x = rect_global.X + x * rect_global.Width / Me.spalten
                                .y = rect_global.Y + y * rect_global.Height / ModInit.sf.rundeAuf(divTerminHöhePicture / Me.spalten)

                                If Me.ausgleichRahmen And formen(formen(0).getIndex(.id)).rahmenSichtbar Then
                                    ' Borders overlap for every cell except the first column of
                                    ' the first block in each row of blocks.
                                    If x > 0 Or xAnzahl > 1 Then
                                        .x -= formen(formen(0).getIndex(.id)).rahmenStärke
                                        .breite += formen(formen(0).getIndex(.id)).rahmenStärke
                                    End If
                                End If
                                ' Cells outside the month get frames only with alleKalenderRahmen.
                                ' Texts further down are limited to real days.
                                If (datConstTag > 0 And datConstTag <= Me.tageImMonat(Me.monat)) Or Me.alleKalenderRahmen Then
                                    gr.SmoothingMode = Drawing2D.SmoothingMode.None
                                    If rahmen(rahmen(0).getIndex(Me.IdRahmenTagMontag)).sichtbar Then
                                        .paint(gr)
                                    End If

                                    Try
                                        ' --- Datum Rahmen
                                        rect_tag.X = .x
                                        rect_tag.Y = .y
                                        rect_tag.Width = .breite
                                        rect_tag.Height = .höhe

                                        Dim rahmenDatum As Object
                                        If wochentag = vbSunday Or Me.Feiertag(Me.monat, datConstTag) > "" Then
                                            rahmenDatum = rahmen(rahmen(0).getIndex(Me.IdRahmenDatumSonntag))
                                        ElseIf wochentag = 7 Then
                                            rahmenDatum = rahmen(rahmen(0).getIndex(Me.IdRahmenDatumSamstag))
                                        Else
                                            rahmenDatum = rahmen(rahmen(0).getIndex(Me.IdRahmenDatumMontag))
                                        End If

                                        With rahmenDatum
                                            ' Date area: the top band of height prozentRahmenDatum
                                            ' percent in the stacked layout, otherwise a left
                                            ' strip of that percent of the width. Example: a 20 ×
                                            ' 20 cell at 20 gives a band 4 high or a strip 4 wide.
                                            If Me.terminUnterWochentag Then
                                                .x = rect_tag.X
                                                .y = rect_tag.Y
                                                .höhe = rect_tag.Height * (Me.prozentRahmenDatum / 100)
                                                .breite = rect_tag.Width
                                            Else
                                                .x = rect_tag.X
                                                .y = rect_tag.Y
                                                .höhe = rect_tag.Height
                                                .breite = rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                            End If
                                            gr.SmoothingMode = Drawing2D.SmoothingMode.None
                                            If rahmen(rahmen(0).getIndex(Me.IdRahmenDatumMontag)).sichtbar Then
                                                .paint(gr)
                                            End If
                                        End With
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        ' --- Termin Rahmen
                                        If rahmen(rahmen(0).getIndex(Me.IdRahmenTerminMontag)).sichtbar Or Me.terminFarbeHintergrund(Me.monat, datConstTag).ToKnownColor <> KnownColor.Transparent Then
                                            Dim rahmenTermin As Object
                                            If wochentag = vbSunday Or Me.Feiertag(Me.monat, datConstTag) > "" Then
                                                rahmenTermin = rahmen(rahmen(0).getIndex(Me.IdRahmenTerminSonntag))
                                            ElseIf wochentag = 7 Then
                                                rahmenTermin = rahmen(rahmen(0).getIndex(Me.IdRahmenTerminSamstag))
                                            Else
                                                rahmenTermin = rahmen(rahmen(0).getIndex(Me.IdRahmenTerminMontag))
                                            End If

                                            With rahmenTermin
                                                If Me.terminUnterWochentag Then
                                                    ' The appointment area is what the date area leaves.
                                                    ' It is extended back by the date frame's border
                                                    ' thickness so the two borders coincide.
                                                    .y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100)
                                                    .höhe = rect_tag.Height * ((100 - Me.prozentRahmenDatum) / 100)
                                                    .breite = rect_tag.Width
                                                    .x = rect_tag.X
                                                    If formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenSichtbar Then
                                                        .y -= formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenStärke
                                                        .höhe += formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenStärke
                                                    End If
                                                Else
                                                    .y = rect_tag.Y
                                                    .höhe = rect_tag.Height
                                                    .breite = rect_tag.Width - (rect_tag.Width * (Me.prozentRahmenDatum / 100))
                                                    .x = rect_tag.X + rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                    If formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenSichtbar Then
                                                        .x -= formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenStärke
                                                        .breite += formen(formen(0).getIndex(Me.IdRahmenDatumMontag)).rahmenStärke
                                                    End If
                                                End If
                                                gr.SmoothingMode = Drawing2D.SmoothingMode.None
                                                ' The fill colour and visibility change only for
                                                ' this one paint and are put back afterwards,
                                                ' because all days share the three appointment
                                                ' frames.
                                                Dim defaultColor As Color = formen(formen(0).getIndex(.id)).füllungColor1
                                                Dim bSichtbar As Boolean = .sichtbar
                                                If datConstTag > 0 And datConstTag <= Me.tageImMonat(Me.monat) Then
                                                    If Me.terminFarbeHintergrund(Me.monat, datConstTag).ToKnownColor <> KnownColor.Transparent Then
                                                        formen(formen(0).getIndex(.id)).füllungColor1 = Me.terminFarbeHintergrund(Me.monat, datConstTag)
                                                        .sichtbar = True
                                                        .paint(gr)
                                                    Else
                                                        If rahmen(rahmen(0).getIndex(Me.IdRahmenTerminMontag)).sichtbar Then
                                                            .paint(gr)
                                                        End If
                                                    End If
                                                Else
                                                    If rahmen(rahmen(0).getIndex(Me.IdRahmenTerminMontag)).sichtbar Then
                                                        .paint(gr)
                                                    End If
                                                End If
                                                formen(formen(0).getIndex(.id)).füllungColor1 = defaultColor
                                                .sichtbar = bSichtbar

                                                ' Draws a 2 × 2 circle 1 below the top edge and 7
                                                ' left of the right edge of the appointment area:
                                                ' gray with a white ring for "Vollmond", white with
                                                ' a gray ring for "Neumond". On a padding cell, New
                                                ' Date throws and the surrounding Catch ends this
                                                ' step.
                                                If Me.mondanzeige = True Then
                                                    If Me.GetMondphase(New Date(Me.jahr, Me.monat, datConstTag)) = "Vollmond" Then
                                                        Dim Stift As New Pen(Color.White)
                                                        Stift.Width = 0.3
                                                        gr.FillEllipse(Brushes.Gray, .x + .breite - 3 - 4, .y + 1, 2, 2)
                                                        gr.DrawEllipse(Stift, .x + .breite - 3 - 4, .y + 1, 2, 2)
                                                    ElseIf Me.GetMondphase(New Date(Me.jahr, Me.monat, datConstTag)) = "Neumond" Then
                                                        Dim Stift As New Pen(Color.Gray)
                                                        Stift.Width = 0.3
                                                        gr.FillEllipse(Brushes.White, .x + .breite - 3 - 4, .y + 1, 2, 2)
                                                        gr.DrawEllipse(Stift, .x + .breite - 3 - 4, .y + 1, 2, 2)
                                                    End If
                                                End If

                                            End With
                                        End If
                                    Catch ex As Exception
                                    End Try

                                    ' Texts are drawn only for real days of the month.
                                    If datConstTag > 0 And datConstTag <= Me.tageImMonat(Me.monat) Then

                                        Try
                                            ' --- Datum Schrift positionieren
                                            Dim rahmenSchriftDatum As Object
                                            If wochentag = vbSunday Or Me.Feiertag(Me.monat, datConstTag) > "" Then
                                                rahmenSchriftDatum = rahmen(rahmen(0).getIndex(Me.IdSchriftDatumSonntag))
                                            ElseIf wochentag = 7 Then
                                                rahmenSchriftDatum = rahmen(rahmen(0).getIndex(Me.IdSchriftDatumSamstag))
                                            Else
                                                rahmenSchriftDatum = rahmen(rahmen(0).getIndex(Me.IdSchriftDatumMontag))
                                            End If
                                            With rahmenSchriftDatum

                                                ' Day-number box in four layouts. Example for the
                                                ' stacked date band with the name beside the number:
                                                ' cell 20 × 20, prozentRahmenDatum 20,
                                                ' prozentRahmenWochentag 50 and
                                                ' ProzentRahmenHöheZahl 100 give a box 10 wide and 4
                                                ' high at the top left.
                                                If Me.terminUnterWochentag Then
                                                    If Me.wochentagUnterZahl Then
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * (Me.prozentRahmenDatum / 100) * (Me.prozentRahmenWochentag / 100)
                                                        .breite = rect_tag.Width
                                                        .y = rect_tag.Y
                                                    Else
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * (Me.prozentRahmenDatum / 100) * (Me.ProzentRahmenHöheZahl / 100)
                                                        .breite = rect_tag.Width * (Me.prozentRahmenWochentag / 100)
                                                        .y = rect_tag.Y
                                                    End If
                                                Else
                                                    If Me.wochentagUnterZahl Then
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * (Me.prozentRahmenWochentag / 100) * (Me.ProzentRahmenHöheZahl / 100)
                                                        .breite = rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                        .y = rect_tag.Y
                                                    Else
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * (Me.ProzentRahmenHöheZahl / 100)
                                                        .breite = rect_tag.Width * (Me.prozentRahmenDatum / 100) * (Me.prozentRahmenWochentag / 100)
                                                        .y = rect_tag.Y + rect_tag.Height - (rect_tag.Height * (Me.ProzentRahmenHöheZahl / 100))
                                                    End If
                                                End If

                                                ' Keeps the smaller box centred by moving it down
                                                ' half the height it loses.
                                                If Me.prozentSchriftDatum <> 100 Then
                                                    .y += (.höhe - .höhe * (Me.prozentSchriftDatum / 100)) / 2
                                                End If
                                                ' The shift uses the height before it is scaled on
                                                ' the next line.
                                                .y = .y + (.höhe * (Me.ProzentSchriftAusgleichZahl / 100))

                                                .höhe = .höhe * (Me.prozentSchriftDatum / 100)

                                                .x += Me.Textabstand
                                                .breite -= 2 * Me.Textabstand

                                                ' The text is the day number. Example: day 5 with
                                                ' punktNachZahl and monatNachDatum gives "5."
                                                ' followed by a space and the month name.
                                                schrift(schrift(0).getIndex(.id)).text = datConstTag
                                                If Me.punktNachZahl Then schrift(schrift(0).getIndex(.id)).text &= "."
                                                If Me.monatNachDatum Then schrift(schrift(0).getIndex(.id)).text &= " " & sprache.GetString("Monat" & Me.monat)
                                                gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                                                If rahmen(rahmen(0).getIndex(Me.IdSchriftDatumMontag)).sichtbar Then
                                                    .paint(gr)
                                                End If
                                            End With
                                        Catch ex As Exception
                                        End Try

                                        Try

                                            ' --- Wochentag positionieren
                                            Dim rahmenSchriftWochentag As Object


                                            If wochentag = vbSunday Or Me.Feiertag(Me.monat, datConstTag) > "" Then
                                                rahmenSchriftWochentag = rahmen(rahmen(0).getIndex(Me.IdSchriftWochentagSonntag))
                                            ElseIf wochentag = 7 Then
                                                rahmenSchriftWochentag = rahmen(rahmen(0).getIndex(Me.IdSchriftWochentagSamstag))
                                            Else
                                                rahmenSchriftWochentag = rahmen(rahmen(0).getIndex(Me.IdSchriftWochentagMontag))
                                            End If

                                            With rahmenSchriftWochentag

                                                ' Weekday box: below the number when
                                                ' wochentagUnterZahl is set, otherwise to its right,
                                                ' inside the date band (stacked layout) or the date
                                                ' strip.
                                                If Me.terminUnterWochentag Then
                                                    If Me.wochentagUnterZahl Then
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * (Me.prozentRahmenDatum / 100) * ((100 - Me.prozentRahmenWochentag) / 100)
                                                        .breite = rect_tag.Width
                                                        .y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100) * (Me.prozentRahmenWochentag / 100)
                                                    Else
                                                        .x = rect_tag.X + rect_tag.Width * (Me.prozentRahmenWochentag / 100)
                                                        .höhe = rect_tag.Height * (Me.prozentRahmenDatum / 100) * (Me.ProzentRahmenHöheWochentag / 100)
                                                        .breite = rect_tag.Width - rect_tag.Width * (Me.prozentRahmenWochentag / 100)
                                                        .y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100) - rect_tag.Height * (Me.prozentRahmenDatum / 100) * (Me.ProzentRahmenHöheWochentag / 100)
                                                    End If
                                                Else
                                                    If Me.wochentagUnterZahl Then
                                                        .x = rect_tag.X
                                                        .höhe = rect_tag.Height * ((100 - Me.prozentRahmenWochentag) / 100)
                                                        .breite = rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                        .y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenWochentag / 100)
                                                    Else
                                                        .x = rect_tag.X + rect_tag.Width * (Me.prozentRahmenDatum / 100) * (Me.prozentRahmenWochentag / 100)
                                                        .höhe = rect_tag.Height * (Me.ProzentRahmenHöheWochentag / 100)
                                                        .breite = rect_tag.Width - rect_tag.Width * (Me.prozentRahmenDatum / 100) * (Me.prozentRahmenWochentag / 100)
                                                        .y = rect_tag.Y + rect_tag.Height - (rect_tag.Height * (Me.ProzentRahmenHöheWochentag / 100))
                                                    End If
                                                End If

                                                .x = .x + Me.Textabstand
                                                .breite -= 2 * Me.Textabstand

                                                If Me.prozentSchriftWochentag <> 100 Then
                                                    .y += (.höhe - .höhe * (Me.prozentSchriftWochentag / 100)) / 2
                                                End If
                                                .y = .y + (.höhe * (Me.ProzentSchriftAusgleichWochentag / 100))
                                                .höhe = .höhe * (Me.prozentSchriftWochentag / 100)

                                                ' Takes the name from the shared table that berechne
                                                ' filled for this element's wochentagTextlänge.
                                                schrift(schrift(0).getIndex(.id)).text = ClassKalender.wochentag(Me.monat, datConstTag)
                                                gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                                                If rahmen(rahmen(0).getIndex(Me.IdSchriftWochentagMontag)).sichtbar Then
                                                    .paint(gr)
                                                End If
                                            End With
                                        Catch ex As Exception
                                        End Try

                                        Try

                                            ' Week numbers appear only in Monday cells (Weekday
                                            ' value 2), in the area below or to the right of the
                                            ' date area.
                                            If wochentag = 2 Then
                                                Dim rahmenSchriftWoche As ClassRahmen
                                                rahmenSchriftWoche = rahmen(rahmen(0).getIndex(Me.IdSchriftWoche))
                                                If rahmenSchriftWoche.sichtbar Then
                                                    ' --- Rahmen Schrift Woche positionieren
                                                    If Me.terminUnterWochentag Then
                                                        rahmenSchriftWoche.x = rect_tag.X
                                                        rahmenSchriftWoche.höhe = rect_tag.Height - (rect_tag.Height * (Me.prozentRahmenDatum / 100))
                                                        rahmenSchriftWoche.breite = rect_tag.Width
                                                        rahmenSchriftWoche.y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100)

                                                    Else
                                                        rahmenSchriftWoche.höhe = rect_tag.Height
                                                        rahmenSchriftWoche.breite = rect_tag.Width - rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                        rahmenSchriftWoche.x = rect_tag.X + rect_tag.Width - rahmenSchriftWoche.breite
                                                        rahmenSchriftWoche.y = rect_tag.Y

                                                    End If

                                                    rahmenSchriftWoche.x += Me.Textabstand
                                                    rahmenSchriftWoche.breite -= 2 * Me.Textabstand

                                                    rahmenSchriftWoche.y = rahmenSchriftWoche.y + (rahmenSchriftWoche.höhe * (Me.prozentSchriftAusgleichWoche / 100))
                                                    rahmenSchriftWoche.höhe *= (Me.prozentSchriftWoche / 100)

                                                    ' --- Text Woche neu
                                                    If Me.terminZeilen > 1 Then
                                                        ' --- Anpassung erzwingen; falls andere Termine mit Stil default oder stiel schrift folgen.
                                                        schrift(schrift(0).getIndex(rahmenSchriftWoche.id)).stretchHeight = False
                                                        ' Fits the font to one line of height /
                                                        ' terminZeilen. stretchHeight is switched off first
                                                        ' so the fixed size is not overridden, and it is
                                                        ' switched back on for the single-line case.
                                                        schrift(schrift(0).getIndex(rahmenSchriftWoche.id)).setStretchHeight(gr, rahmenSchriftWoche.höhe / Me.terminZeilen)
                                                    Else
                                                        schrift(schrift(0).getIndex(rahmenSchriftWoche.id)).stretchHeight = True
                                                    End If
                                                    ' The number comes from GetCalendarWeek for this
                                                    ' cell's date, so a Monday in late December can show
                                                    ' week 1.
                                                    schrift(schrift(0).getIndex(rahmenSchriftWoche.id)).text = Me.GetCalendarWeek(New DateTime(Me.jahr, Me.monat, datConstTag)).Week


                                                    gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                                                    rahmenSchriftWoche.paint(gr)
                                                End If

                                            End If
                                        Catch ex As Exception
                                        End Try

                                        Try
                                            If Me.Feiertag(Me.monat, datConstTag) > "" Then

                                                ' --- Rahmen Schrift Feiertag positionieren
                                                If Me.terminOderFeiertag = False Or Me.termin(Me.monat, datConstTag) = "" Or Not Terminanzeige Then
                                                    Dim rahmenSchriftFeiertag As ClassRahmen
                                                    rahmenSchriftFeiertag = rahmen(rahmen(0).getIndex(Me.IdSchriftFeiertag))
                                                    If rahmenSchriftFeiertag.sichtbar Then
                                                        If Me.terminUnterWochentag Then
                                                            rahmenSchriftFeiertag.x = rect_tag.X
                                                            rahmenSchriftFeiertag.höhe = rect_tag.Height - (rect_tag.Height * (Me.prozentRahmenDatum / 100))
                                                            rahmenSchriftFeiertag.breite = rect_tag.Width
                                                            rahmenSchriftFeiertag.y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100)
                                                        Else
                                                            rahmenSchriftFeiertag.höhe = rect_tag.Height
                                                            rahmenSchriftFeiertag.breite = rect_tag.Width - rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                            rahmenSchriftFeiertag.x = rect_tag.X + rect_tag.Width - rahmenSchriftFeiertag.breite
                                                            rahmenSchriftFeiertag.y = rect_tag.Y
                                                        End If
                                                        If Me.prozentSchriftFeiertag <> 100 Then
                                                            rahmenSchriftFeiertag.y += (rahmenSchriftFeiertag.höhe - rahmenSchriftFeiertag.höhe * (Me.prozentSchriftFeiertag / 100)) / 2
                                                        End If
                                                        rahmenSchriftFeiertag.höhe *= (Me.prozentSchriftFeiertag / 100)

                                                        rahmenSchriftFeiertag.y = rahmenSchriftFeiertag.y + (rahmenSchriftFeiertag.höhe * (Me.ProzentSchriftAusgleichFeiertag / 100))

                                                        rahmenSchriftFeiertag.x += Me.Textabstand
                                                        rahmenSchriftFeiertag.breite -= 2 * Me.Textabstand

                                                        schrift(schrift(0).getIndex(rahmenSchriftFeiertag.id)).stretchHeight = True
                                                        schrift(schrift(0).getIndex(rahmenSchriftFeiertag.id)).text = Me.feiertag(Me.monat, datConstTag)

                                                        gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                                                        rahmenSchriftFeiertag.paint(gr)
                                                    End If
                                                End If
                                            End If
                                        Catch ex As Exception
                                        End Try
                                        ' --- Termin positionieren
                                        Try

                                            ' Appointment texts go into the same area as holiday
                                            ' names and week numbers, on top of anything already
                                            ' drawn there.
                                            If Me.termin(Me.monat, datConstTag) > "" And Terminanzeige Then

                                                ' --- Rahmen Schrift Termin positionieren
                                                Dim rahmenSchriftTermin As ClassRahmen
                                                rahmenSchriftTermin = rahmen(rahmen(0).getIndex(Me.IdSchriftTermin))
                                                If rahmenSchriftTermin.sichtbar Then
                                                    If Me.terminUnterWochentag Then
                                                        rahmenSchriftTermin.x = rect_tag.X
                                                        rahmenSchriftTermin.höhe = rect_tag.Height * ((100 - Me.prozentRahmenDatum) / 100)
                                                        rahmenSchriftTermin.breite = rect_tag.Width
                                                        rahmenSchriftTermin.y = rect_tag.Y + rect_tag.Height * (Me.prozentRahmenDatum / 100)
                                                    Else
                                                        rahmenSchriftTermin.höhe = rect_tag.Height
                                                        rahmenSchriftTermin.breite = rect_tag.Width - rect_tag.Width * (Me.prozentRahmenDatum / 100)
                                                        rahmenSchriftTermin.x = rect_tag.X + rect_tag.Width - rahmenSchriftTermin.breite
                                                        rahmenSchriftTermin.y = rect_tag.Y

                                                    End If

                                                    If Me.ProzentSchriftTermin <> 100 Then
                                                        rahmenSchriftTermin.y += (rahmenSchriftTermin.höhe - rahmenSchriftTermin.höhe * (Me.ProzentSchriftTermin / 100)) / 2
                                                    End If
                                                    rahmenSchriftTermin.höhe *= (Me.ProzentSchriftTermin / 100)

                                                    rahmenSchriftTermin.y = rahmenSchriftTermin.y + (rahmenSchriftTermin.höhe * (Me.ProzentSchriftAusgleichTermin / 100))

                                                    rahmenSchriftTermin.x += Me.Textabstand
                                                    rahmenSchriftTermin.breite -= 2 * Me.Textabstand

                                                    If Me.terminZeilen > 1 Then
                                                        ' --- Anpassung erzwingen; falls andere Termine mit Stil default oder stiel schrift folgen.
                                                        schrift(schrift(0).getIndex(rahmenSchriftTermin.id)).stretchHeight = False
                                                        schrift(schrift(0).getIndex(rahmenSchriftTermin.id)).setStretchHeight(gr, rahmenSchriftTermin.höhe / Me.terminZeilen)
                                                    Else
                                                        schrift(schrift(0).getIndex(rahmenSchriftTermin.id)).stretchHeight = True
                                                    End If


                                                    schrift(schrift(0).getIndex(rahmenSchriftTermin.id)).text = Me.termin(Me.monat, datConstTag)
                                                    gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                                                    rahmenSchriftTermin.paint(gr)
                                                    Dim Stift As New Pen(Color.Red)
                                                End If
                                            End If
                                        Catch ex As Exception
                                        End Try

                                    End If
                                End If

                                ' --- Position des nächsten Tages bestimmen
                                If obenNachUnten Then
                                    y += 1
                                    If y = ModInit.sf.rundeAuf(divTerminHöhePicture / Me.spalten) Then
                                        y = 0
                                        x += 1
                                    End If
                                Else
                                    x += 1
                                    If x = Me.spalten Then
                                        x = 0
                                        y += 1
                                    End If
                                End If

                                ' While padding, the counter is compared with the weekday of the
                                ' 1st: cell n corresponds to Weekday n + 2, and 8 wraps to 1
                                ' (Sunday). Example: the 1st is a Wednesday (4), so after the
                                ' second padding cell the counter gives 4 and the third cell shows
                                ' day 1. A Sunday 1st needs six padding cells.
                                If datConstTag = 0 And Me.montagStart = True Then
                                    ' --- Schauen, ob das erste Datum dann an der korrekten Wochentagspalte positioniert ist
                                    Dim vergleichDay As Integer
                                    vergleichDay = iSpaltenZaehler + 2
                                    If vergleichDay > 7 Then vergleichDay = 1

                                    If Weekday(New DateTime(Me.jahr, Me.monat, 1), vbSunday) = vergleichDay Then
                                        datConstTag = 1
                                    End If
                                Else
                                    ' Past the month's end the counter keeps rising, so trailing
                                    ' cells of a month block count as padding.
                                    If datConstTag >= 0 Then datConstTag += 1

                                    ' A week calendar continues into the next month at day 1, and
                                    ' across a year end into January, with berechne rebuilding the
                                    ' tables for the new year.
                                    If Me.typ = MyKalendertyp.Woche Then
                                        If datConstTag > Date.DaysInMonth(Me.jahr, Me.monat) Then
                                            ' --- Monat um einen Weiter verschieben
                                            datConstTag = 1
                                            Me.monat += 1

                                            If Me.monat > 12 Then
                                                Me.jahr += 1
                                                Me.monat = 1
                                                berechne()
                                            End If
                                        End If
                                    End If
                                End If
                            End With
                        Loop

                        ' After each block of a month calendar, the next block shows the next
                        ' month, crossing into the next year when needed.
                        If Me.typ = MyKalendertyp.Monat Then
                            Me.monat += 1
                            If Me.monat > 12 Then
                                Me.monat = 1
                                Me.jahr += 1
                                Me.berechne()
                            End If
                        End If

                    Next
                Next

                gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                ' Putting monat and jahr back goes through setters that raise neuaufbau; the flag
                ' is cleared at the end of the method.
                Me.monat = datConstMonat
                Me.jahr = datConstJahr

                ' Undoes the print transforms in reverse order, using the frame position read
                ' again, because rect1 was set to 0,0.
                If winkel > 0 And ModInit.prg.drucken Then
                    gr.RotateTransform(Me.winkel)
                    gr.TranslateTransform(-rahmen(rahmen(0).getIndex(Me.id)).rect.X, -rahmen(rahmen(0).getIndex(Me.id)).rect.Y)
                    gr.TranslateTransform(-winkelAnpassungX, -winkelAnpassungY)
                End If
                ' The Graphics made on the screen bitmap is released; p_gr belongs to the caller.
                If Not ModInit.prg.drucken Then gr.Dispose()


            End If

            ' On screen, the cached image is drawn into p_gr at the frame rectangle, with the same
            ' rotation about the centre as in print mode, and the transforms are undone
            ' afterwards.
            If Not ModInit.prg.drucken Then
                rect1 = rahmen(rahmen(0).getIndex(Me.id)).rect
                If winkel > 0 Then
                    Dim x10, y10 As Single
                    Dim b, c As Single
                    x10 = rect1.Width / 2
                    y10 = rect1.Height / 2
                    b = x10 * Math.Cos(Math.PI * Me.winkel / 180) + y10 * Math.Sin(Math.PI * Me.winkel / 180)
                    c = x10 * Math.Sin(Math.PI * -Me.winkel / 180) + y10 * Math.Cos(Math.PI * -Me.winkel / 180)
                    winkelAnpassungX = x10 - b
                    winkelAnpassungY = y10 - c

                    p_gr.TranslateTransform(rect1.X, rect1.Y)
                    p_gr.TranslateTransform(winkelAnpassungX, winkelAnpassungY)
                    p_gr.RotateTransform(-Me.winkel)
                    rect1.X = 0
                    rect1.Y = 0
                End If
                ' DrawImage scales the bitmap to the frame rectangle in p_gr's units.
                p_gr.DrawImage(image, rect1)
                If winkel > 0 Then
                    p_gr.RotateTransform(Me.winkel)
                    p_gr.TranslateTransform(-rahmen(rahmen(0).getIndex(Me.id)).rect.X, -rahmen(rahmen(0).getIndex(Me.id)).rect.Y)
                    p_gr.TranslateTransform(-winkelAnpassungX, -winkelAnpassungY)
                End If
            End If
        Catch ex As Exception
            ' Any error not caught by an inner block is written to the error log with the prefix
            ' "KalenderPaint - ".
            sf.fehlerLog("KalenderPaint - " & ex.Message)
        End Try
        ' Cleared last, because the month and year setters used during drawing raise it again.
        neuaufbau = False
    End Sub
#End Region
#Region "Text neu setzen - Feld nicht geladen did_event nicht ausgelösst"
    ''' <summary>
    ''' Marks entries 1 to count for a rebuild. Slot 0 is skipped, so calling it on kalender(0)
    ''' reaches all real entries, and Nothing slots are ignored.
    ''' </summary>
    Public Sub imageNeuzeichnen()
        Dim i As Integer
        If Me.count > 0 Then
            For i = 1 To Me.count
                If Not IsNothing(kalender(i)) Then
                    kalender(i).neuaufbau = True
                End If
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Gibt zur Angegeben Kalenderwoche das Datum des Montags (Start der Woche) des jeweiligen Jahres zurück
    ''' </summary>
    ''' <param name="year">Jahr</param>
    ''' <param name="calendarWeek">Kalenderwoche</param>
    Public Shared Function GetStartOfCalendarWeek(ByVal year As Integer, ByVal calendarWeek As Integer) As Date
        ' Week 1 is taken as the week that holds 4 January, and GetDayOfWeek gives 1 = Monday
        ' through 7 = Sunday. Example: 4 January 2026 is a Sunday (7), so week 1 starts on 29
        ' December 2025. Week 0 or negative weeks step back before that Monday.
        Dim init_date As Date = New Date(year, 1, 4)
        Dim weekday As Integer = GetDayOfWeek(init_date)
        Dim kw1Monday As Date = init_date.AddDays(1 - weekday)
        Return kw1Monday.AddDays((calendarWeek - 1) * 7)
    End Function

    ''' <summary>
    ''' Bestimmt die Anzahl der Kalenderwochen im angegebenen Jahr
    ''' </summary>
    Public Shared Function GetNumberOfCalenderWeeks(ByVal year As Integer) As Integer
        ' The number of weeks is the days between this year's and next year's week-1 Mondays,
        ' divided by 7. Example 2020: 30 December 2019 to 4 January 2021 is 371 days, which gives
        ' 53.
        Dim kw1Monday As Date = GetStartOfCalendarWeek(year + 1, 1)
        Dim kw53Monday As Date = GetStartOfCalendarWeek(year, 1)

        Dim timeSpan As TimeSpan = kw1Monday.Subtract(kw53Monday)
        Return timeSpan.Days \ 7

    End Function
    ''' <summary>
    ''' Berechnet von gegebenen Tag die Kalenderwoche und das Jahr
    ''' </summary>
    ''' <remarks>Das Jahr, in dem die Kalenderwoche liegt, wird ermittelt. Da die Kalenderwoche vom Montag bis zum Sonntag geht, können diese ins Folgejahr oder in das Jahr davor fallen.</remarks>
    Public Shared Function GetCalendarWeek(ByVal dateOfInterest As Date) As CalendarWeek
        ' Checks the date against next year's week-1 Monday first, then this year's. Example: 31
        ' December 2025 lies on or after 29 December 2025, so it is week 1 of 2026; 1 January 2021
        ' lies before 4 January 2021, so it is week 53 of 2020.
        Dim year As Integer = dateOfInterest.Year

        Dim kw1Monday As Date = GetStartOfCalendarWeek(year, 1)
        Dim kw1MondayNextYear As Date = GetStartOfCalendarWeek(year + 1, 1)

        If dateOfInterest >= kw1MondayNextYear Then
            Return New CalendarWeek(1, year + 1)
        ElseIf dateOfInterest >= kw1Monday Then
            Dim diff As TimeSpan = dateOfInterest.Subtract(kw1Monday)
            ' Example: 20 January 2021 is 16 days after 4 January, 16 \ 7 + 1 = 3, so week 3.
            Return New CalendarWeek(diff.Days \ 7 + 1, year)
        Else
            Return New CalendarWeek(GetNumberOfCalenderWeeks(year - 1), year - 1)
        End If
    End Function

    Public Shared Function GetDayOfWeek(ByVal [date] As Date) As Integer
        ' Example: Sunday has DayOfWeek 0, and (0 + 6) Mod 7 + 1 gives 7.
        Return ([date].DayOfWeek + 6) Mod 7 + 1
    End Function

    ''' <summary>
    ''' Uses integer arithmetic for years after 1582 and a separate branch for years 1 to 1582. n is
    ''' the month and o + 1 the day. Example 2024: h = 4, l = 5, m = 0, n = 123 \ 31 = 3 and o = 30,
    ''' which gives 31 March 2024.
    ''' </summary>
    Public Shared Function GetEasterDate(ByVal year As Integer) As Date
        ' New Date cannot represent earlier years, so they are rejected with
        ' ArgumentOutOfRangeException.
        If year < 1 Then Throw New ArgumentOutOfRangeException("Berechnung des Osterdatums nur ab dem Jahr 1 möglich")
        Dim a, b, c, d, e, f, g As Integer
        If year > 1582 Then
            a = year Mod 19
            b = year \ 100
            c = year Mod 100
            d = b \ 4
            e = b Mod 4
            f = (b + 8) \ 25
            g = (b - f + 1) \ 3
            Dim h As Integer = (19 * a + b - d - g + 15) Mod 30
            Dim i As Integer = c \ 4
            Dim k As Integer = c Mod 4
            Dim l As Integer = (32 + 2 * e + 2 * i - h - k) Mod 7
            Dim m As Integer = (a + 11 * h + 22 * l) \ 451
            Dim n As Integer = (h + l - 7 * m + 114) \ 31
            Dim o As Integer = (h + l - 7 * m + 114) Mod 31
            Return New Date(year, n, o + 1)

        Else
            'die julianischen Ostertage ab dem Jahr 1 bis incl. 1582
            a = year Mod 4
            b = year Mod 7
            c = year Mod 19
            d = (19 * c + 15) Mod 30

            e = (2 * a + 4 * b - d + 34) Mod 7

            f = (d + e + 114) \ 31
            g = (d + e + 114) Mod 31

            Return New Date(year, f, g + 1)

        End If
    End Function

#Region "Mondphase"

    ''' <summary>
    ''' Returns the fractional part of a straight-line count of days from a fixed base date, scaled
    ''' and offset by constants and rounded to two decimals (ties to even). The result lies in 0 to
    ''' 1 for dates after the base; Mod keeps the sign for earlier ones. The input is converted with
    ''' ToUniversalTime first.
    ''' </summary>
    Private Function Mondphase(ByVal datum As DateTime) As Double
        Dim abstandTage As Double
        Dim phase As Double = 0.20439731

        Dim datumBasis As New DateTime(2001, 1, 1, 12, 0, 0)
        Dim zeitSpanne As TimeSpan
        zeitSpanne = datum.ToUniversalTime - datumBasis
        abstandTage = zeitSpanne.TotalDays

        phase += abstandTage * 0.03386319269

        Return Math.Round((phase Mod 1), 2, MidpointRounding.ToEven)
    End Function
    ''' <summary>
    ''' Builds a whole-day number from year, month and day, takes the fraction of cycles elapsed
    ''' since a fixed day number, scales it to days, and maps that value to one of eight phase names
    ''' by the thresholds listed below.
    ''' </summary>
    Public Function GetMoonPhase(ByVal Day As DateTime) As String

        Dim dble As Double
        Dim Gap As Double, IP As Double
        Dim YY As Integer, MM As Integer, K1 As Integer, K2 As Integer, K3 As Integer, JD As Integer


        ' Counts months from March: January and February belong to the previous year. Example: for
        ' January, YY is year - 1 and MM is 10; for March, MM is 0.
        YY = Day.Year - Math.Floor((12 - Day.Month) / 10)
        MM = Day.Month + 9
        If MM >= 12 Then MM = MM - 12

        K1 = Math.Floor(365.25 * (YY + 4712))
        K2 = Math.Floor(30.6 * MM + 0.5)
        K3 = Math.Floor(Math.Floor((YY / 100) + 49) * 0.75) - 38

        JD = K1 + K2 + Day.Day + 59

        ' Above 2299160, the K3 correction from the century is subtracted.
        If JD > 2299160 Then JD = JD - K3


        IP = (JD - 2451550.1) / 29.530588853
        ' Keeps only the fraction of the cycle; the next line moves a negative remainder into 0 to
        ' 1.
        IP = IP - Math.Floor(IP)
        If IP < 0 Then IP = IP + 1
        dble = IP * 29.53
        ' Für die Berechnung ergibt sich folgender Quadrant
        'New Moon < 1.84566 <= New Crescent < 5.53699 <= First Quarter < 9.22831 <= Waxing Gibbous < 12.91963 <= Full Moon < 16.61096 <= Waning Gibbous < 20.30228 <= Last Quarter < 23.99361 <= Waning Crescent < 27.68493

        If dble < 1.84566 Then
            GetMoonPhase = "New"
        ElseIf dble < 5.53699 Then
            GetMoonPhase = "Waxing Crescent"
        ElseIf dble < 9.22831 Then
            GetMoonPhase = "First Quarter"
        ElseIf dble < 12.91963 Then
            GetMoonPhase = "Waxing Gibbous"
        ElseIf dble < 16.61096 Then
            GetMoonPhase = "Full"
        ElseIf dble < 20.30228 Then
            GetMoonPhase = "Waning Gibbous"
        ElseIf dble < 23.99361 Then
            GetMoonPhase = "Last Quarter"
        ElseIf dble < 27.68493 Then
            GetMoonPhase = "Waning Crescent"
        Else
            ' Values at or above the last threshold wrap back to "New".
            GetMoonPhase = "New"
        End If
    End Function

    ''' <summary>
    ''' Returns "Vollmond" or "Neumond" only when Datum exactly matches a day in one of two fixed
    ''' series. Otherwise it returns "zunehmend" or "abnehmend", or an empty string for years
    ''' outside 1901 to 2099. Datum must have no time part, because it is compared with whole-day
    ''' dates.
    ''' </summary>
    Public Function GetMondphase(ByVal Datum As Date) As String

        ' --- Anfangsphase suchen

        Dim startMondPhase As Double
        Dim mondphase As Double
        Dim aufNullRunden As Double
        Dim dateInc, dateActual As Date
        Dim i1 As Long
        Dim aktMondphase As String = ""

        ' Outside this year range no phase is computed and the empty string is returned.
        If Year(Datum) > 1900 And Year(Datum) < 2100 Then

            i1 = 1
            ' Walks the first series of whole-day OLE dates Int(105.6213922 + i1 × 29.530588). An
            ' exact hit returns "Vollmond"; the first date past Datum ends the walk with
            ' "zunehmend" and leaves that date in dateActual.
            Do Until i1 > 2470
                mondphase = 105.6213922 + i1 * 29.530588
                aufNullRunden = Int(mondphase)
                dateActual = Date.FromOADate(aufNullRunden)
                If dateActual = Datum Then
                    aktMondphase = "Vollmond"
                    Return aktMondphase
                ElseIf dateActual > Datum Then
                    aktMondphase = "zunehmend"
                    Exit Do
                End If
                i1 += 1
            Loop

            i1 = 1
            ' Walks the second series the same way with 120.3866862 as the start. An exact hit
            ' returns "Neumond"; the first date past Datum stays in dateInc.
            Do Until i1 > 2470
                mondphase = 120.3866862 + i1 * 29.530588
                aufNullRunden = Int(mondphase)
                dateInc = Date.FromOADate(aufNullRunden)
                If dateInc = Datum Then
                    aktMondphase = "Neumond"
                    Return aktMondphase
                ElseIf dateInc > Datum Then
                    Exit Do
                End If
                i1 += 1
            Loop
            ' When the next date of the second series comes before the next date of the first
            ' series, the result becomes "abnehmend".
            If dateInc < dateActual Then
                aktMondphase = "abnehmend"
            End If
        End If
        Return aktMondphase
    End Function
#End Region
End Class
