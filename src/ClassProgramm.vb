' Holds the editor's program-wide state in one object: settings exposed as properties over
' numbered backing fields, the invoice lines with their totals, the template libraries
' (backgrounds, frames, fonts, designs, shape paths, patterns, clipart), the undo and redo
' histories, the label presets and the selection pictures drawn from the libraries. The libraries
' are 1-based: each add method raises its count first and grows its arrays to that count, so the
' add methods never fill slot 0, and createImages, saveVorlagen and bildListe loop from 1 to the
' count. Undo entries snapshot a frame and its content before a change. undoSchritt swaps such a
' snapshot back into the module arrays and records the replaced state on the other list, so undo
' and redo are one operation with the lists swapped. SetDatababind ties the main window's data
' fields to the first DataSet table and must run again whenever those columns change.
Imports System.Drawing.Drawing2D
Imports System.IO

Partial Public Class ClassProgramm

    Private i1 As Integer
    Private i2 As Single
    Private i3 As Single
    Private i4 As Single
    Private i5 As Single
    Private i6 As Integer
    Private i7 As Integer
    Private i8 As Integer
    Private i9 As Integer
    Private i10 As Integer
    Private i11 As Integer
    Private i12 As Integer
    Private i13 As Single
    Private i14 As Integer
    Private i15 As Integer
    Private i16 As Integer
    Private i17 As Integer
    Private i18 As Integer
    Private i19 As Integer
    Private i20 As Integer
    Private i21 As Single
    Private i22 As Single
    Private i23 As Integer
    Private i24 As Integer
    Private i25 As Single
    Private i26 As Single
    Private i27 As Single
    Private i28 As Single
    Private i29 As Single
    Private i30 As Single
    Private i31 As Integer
    Private i32 As Integer
    Private i33 As Single
    Private i34 As Integer
    Private s1 As String
    Private s2 As String
    Private s3 As String
    Private s4 As String
    Private s5 As String
    Private s6 As String
    Private s7 As String
    Private s8 As String
    Private s9 As String
    Private s10 As String
    Private s11 As String
    Private s12 As String
    Private s13 As String
    Private s14 As String
    Private s15 As String
    Private s16 As String
    Private s17 As String
    Private s18 As String
    Private s19 As String
    Private s20 As String
    Private s21 As String
    Private s22 As String
    Private s23 As String
    Private s24 As String
    Private s25 As String
    Private s26 As String
    Private s27 As String
    Private s28 As String
    Private s29 As String
    Private s30 As String
    Private s31 As String
    Private s32 As String
    Private s33 As String
    Private s34 As String
    Private s35 As String
    Private s36 As String
    Private s37 As String
    Private s38 As String
    Private s39 As String
    Private s40 As String
    Private s41 As String
    Private s42 As String
    Private s43 As String
    Private s44 As String
    Private s45 As String
    Private s46 As String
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
    ''' <summary>
    ''' Pattern and clipart images, numbered from 1: musterAdd and addClipart grow each array to its
    ''' count, so the upper bound equals the count and the add methods leave index 0 empty.
    ''' </summary>
    Private feld1() As Image
    Private feld2() As Image
    ''' <summary>
    ''' Visibility flag per data column, indexed like the columns of the first table; SetDatababind
    ''' reads entries 0 to 32.
    ''' </summary>
    Private feld3(50) As Boolean
    ''' <summary>
    ''' ReZeile's fields of lines 1 to 20, and the delivery date, which starts as today.
    ''' </summary>
    Private feld4(20, 3) As String
    Private datum1 As Date = Today
    Public Key As String
    Public KeyWert As Integer
    Public rec(31, 12) As RectangleF
    Public recMonat(12) As RectangleF
    Public recBildStandardgröße As RectangleF
    ''' <summary>
    ''' Shape paths, numbered from 1 like the other libraries. formBild looks a path up by a form's
    ''' formtyp, so formtyp values are indexes into pfade.
    ''' </summary>
    Private pfadClip() As GraphicsPath
    Private pfade() As GraphicsPath
    ''' <summary>
    ''' Parallel arrays: entry n of RahmenHintergründe belongs to entry n of FormHintergründe, and
    ''' likewise for frames, designs and the font pairs RahmenFonts/Fonts. The add methods grow both
    ''' arrays of a pair to the same bound, and saveVorlagen writes them together.
    ''' </summary>
    Private RahmenHintergründe() As ClassRahmen
    Private RahmenFrames() As ClassRahmen
    Private RahmenDesigns() As ClassRahmen
    Private RahmenFonts() As ClassRahmen
    Private FormHintergründe() As ClassForm
    Private FormFrames() As ClassForm
    Private FormDesigns() As ClassForm
    Private Fonts() As ClassSchrift
    Public ResetTextabstand As Boolean
    ''' <summary>
    ''' Set by undoAdd for every recorded undo step.
    ''' </summary>
    Public speichernFragen As Boolean
    Private imageBackground As Bitmap
    Private imageClipart As Bitmap
    Private imageFrame As Bitmap
    Private imageFont As Bitmap
    Private imageDesign As Bitmap
    Private imageMuster As Bitmap
    Private imageFarbwahl As Bitmap
    Private imageTextDesign As Bitmap
    Private imageMusterwahl As Bitmap
    ''' <summary>
    ''' listUndo and listRedo hold UndoEintrag entries, newest last. undoSchritt always takes from
    ''' the end, and undoButtons enables each direction by whether its list is empty.
    ''' </summary>
    Public listClipboard As New ArrayList
    Public listUndo As New ArrayList
    Public listRedo As New ArrayList
    Public dataset As New DataSet
    Public seriennummer As Integer
    Public tabPosition As Integer
    Public tabText As String
    Public kalenderNr As Integer
    Public importFile As String
    Public drucken As Boolean
    Public tabDrucken As Boolean
    Public druckSeitenweise As Boolean
    Public alleKalender As Boolean
    Public clickNeuerRahmen As Boolean
    ''' <summary>
    ''' Label presets, rows 1 to 1000, values in columns 1 to 9 in the order etikettenLaden lists;
    ''' etikettenName gives each row its name, and an empty name ends the list when saving.
    ''' </summary>
    Public etiketten(1000, 10) As Single
    Public etikettenName(1000) As String
    Public tabColor As Color
    Public ladefile As String
    Public datenSelektiert As New ArrayList
    Public VersionAktuell As String
    Public VersionAktuellLink As String
    Public VersionNews As String
    Public VersionUpgrade As String
    Public VersionUpgradeLink As String
    Public VersionUpgradePreis As String
    Public VersionUpgradeNews As String

#Region "Optionen"
    ''' <summary>The colour palette createImages draws, in the grid farbauswahlbox_click reads.</summary>
    Public ReadOnly Property bildFarbwahl As Bitmap
        Get
            Return imageFarbwahl
        End Get
    End Property
    ''' <summary>The pattern thumbnails createImages draws, 8 in a row of 14 × 15-px cells.</summary>
    Public ReadOnly Property bildMusterwahl As Bitmap
        Get
            Return imageMusterwahl
        End Get
    End Property
    ''' <summary>
    ''' The gallery createImages draws for a FrmAuswahl choice ("Hintergrund", "Rahmen", "Design" or
    ''' "Bild"), one column of 60 × 60-px cells, entry 1 on top.
    ''' </summary>
    Public ReadOnly Property bildVorlagen(ByVal auswahl As String) As Bitmap
        Get
            Select Case auswahl
                Case "Hintergrund"
                    Return imageBackground
                Case "Rahmen"
                    Return imageFrame
                Case "Design"
                    Return imageDesign
                Case Else
                    Return imageClipart
            End Select
        End Get
    End Property
    Public Property countMuster() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property
    Public Property DruckProzentX() As Single
        Get
            Return i2
        End Get
        Set(ByVal value As Single)
            i2 = value
        End Set
    End Property
    Public Property DruckProzentY() As Single
        Get
            Return i3
        End Get
        Set(ByVal value As Single)
            i3 = value
        End Set
    End Property
    Public Property DruckKalibrierungX() As Single
        Get
            Return i4
        End Get
        Set(ByVal value As Single)
            i4 = value
        End Set
    End Property
    Public Property DruckKalibrierungY() As Single
        Get
            Return i5
        End Get
        Set(ByVal value As Single)
            i5 = value
        End Set
    End Property
    Public Property FensterX() As Integer
        Get
            Return i6
        End Get
        Set(ByVal value As Integer)
            i6 = value
        End Set
    End Property
    Public Property FensterY() As Integer
        Get
            Return i7
        End Get
        Set(ByVal value As Integer)
            i7 = value
        End Set
    End Property
    Public Property FensterBreite() As Integer
        Get
            Return i8
        End Get
        Set(ByVal value As Integer)
            i8 = value
        End Set
    End Property
    Public Property FensterHöhe() As Integer
        Get
            Return i9
        End Get
        Set(ByVal value As Integer)
            i9 = value
        End Set
    End Property
    Public Property Texteingabesteuerung() As Integer
        Get
            Return i10
        End Get
        Set(ByVal value As Integer)
            i10 = value
        End Set
    End Property
    Public Property DpiExport() As Integer
        Get
            Return i11
        End Get
        Set(ByVal value As Integer)
            i11 = value
        End Set
    End Property
    Public Property DpiMail() As Integer
        Get
            Return i12
        End Get
        Set(ByVal value As Integer)
            i12 = value
        End Set
    End Property
    ''' <summary>
    ''' The inch setter writes this value as well, so setting inch afterwards replaces whatever was
    ''' stored here.
    ''' </summary>
    Public Property InchWert As Single
        Get
            Return i13
        End Get
        Set(ByVal value As Single)
            i13 = value
        End Set
    End Property
    Public Property countCliparts As Integer
        Get
            Return i14
        End Get
        Set(ByVal value As Integer)
            i14 = value
        End Set
    End Property
    Public Property countClipPath As Integer
        Get
            Return i15
        End Get
        Set(ByVal value As Integer)
            i15 = value
        End Set
    End Property
    ''' <summary>
    ''' Also gates saveVorlagen, together with the other template counts. While all of them are 0,
    ''' only the header lines are written.
    ''' </summary>
    Public Property countHintergründe As Integer
        Get
            Return i16
        End Get
        Set(ByVal value As Integer)
            i16 = value
        End Set
    End Property
    Public Property countFrames As Integer
        Get
            Return i17
        End Get
        Set(ByVal value As Integer)
            i17 = value
        End Set
    End Property
    Public Property countFonts As Integer
        Get
            Return i18
        End Get
        Set(ByVal value As Integer)
            i18 = value
        End Set
    End Property
    Public Property countPath As Integer
        Get
            Return i19
        End Get
        Set(ByVal value As Integer)
            i19 = value
        End Set
    End Property
    Public Property dataIndex As Integer
        Get
            Return i20
        End Get
        Set(ByVal value As Integer)
            i20 = value
        End Set
    End Property
    Public Property rasterLinieX As Single
        Get
            Return i21
        End Get
        Set(ByVal value As Single)
            i21 = value
        End Set
    End Property
    Public Property rasterLinieY As Single
        Get
            Return i22
        End Get
        Set(ByVal value As Single)
            i22 = value
        End Set
    End Property
    Public Property karteAnzahlX As Integer
        Get
            Return i23
        End Get
        Set(ByVal value As Integer)
            i23 = value
        End Set
    End Property
    Public Property karteAnzahlY As Integer
        Get
            Return i24
        End Get
        Set(ByVal value As Integer)
            i24 = value
        End Set
    End Property
    Public Property KarteAbstandX As Single
        Get
            Return i25
        End Get
        Set(ByVal value As Single)
            i25 = value
        End Set
    End Property
    Public Property KarteAbstandY As Single
        Get
            Return i26
        End Get
        Set(ByVal value As Single)
            i26 = value
        End Set
    End Property
    Public Property KarteRandLinks As Single
        Get
            Return i27
        End Get
        Set(ByVal value As Single)
            i27 = value
        End Set
    End Property
    Public Property KarteRandOben As Single
        Get
            Return i28
        End Get
        Set(ByVal value As Single)
            i28 = value
        End Set
    End Property
    Public Property KarteBreite As Single
        Get
            Return i29
        End Get
        Set(ByVal value As Single)
            i29 = value
        End Set
    End Property
    Public Property KarteHöhe As Single
        Get
            Return i30
        End Get
        Set(ByVal value As Single)
            i30 = value
        End Set
    End Property
    Public Property countDesign As Integer
        Get
            Return i31
        End Get
        Set(ByVal value As Integer)
            i31 = value
        End Set
    End Property
    Public Property papierart As Integer
        Get
            Return i32
        End Get
        Set(ByVal value As Integer)
            i32 = value
        End Set
    End Property
    ''' <summary>
    ''' Default VAT rate in whole percent. ReZahl falls back to it when a line's rate field is not
    ''' numeric; 19 becomes satz 0.19 in ReSummen.
    ''' </summary>
    Public Property MwSt As Integer
        Get
            Return i34
        End Get
        Set(ByVal value As Integer)
            i34 = value
        End Set
    End Property


    Public Property DateiDefault() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property
    Public Property DateiLast1() As String
        Get
            Return s2
        End Get
        Set(ByVal value As String)
            s2 = value
        End Set
    End Property
    Public Property DateiLast2() As String
        Get
            Return s3
        End Get
        Set(ByVal value As String)
            s3 = value
        End Set
    End Property
    Public Property DateiLast3() As String
        Get
            Return s4
        End Get
        Set(ByVal value As String)
            s4 = value
        End Set
    End Property
    Public Property DateiLast4() As String
        Get
            Return s5
        End Get
        Set(ByVal value As String)
            s5 = value
        End Set
    End Property
    Public Property DateiLast5() As String
        Get
            Return s6
        End Get
        Set(ByVal value As String)
            s6 = value
        End Set
    End Property
    Public Property DruckerName() As String
        Get
            Return s7
        End Get
        Set(ByVal value As String)
            s7 = value
        End Set
    End Property
    Public Property MailBenutzer() As String
        Get
            Return s8
        End Get
        Set(ByVal value As String)
            s8 = value
        End Set
    End Property
    Public Property MailServer() As String
        Get
            Return s9
        End Get
        Set(ByVal value As String)
            s9 = value
        End Set
    End Property
    Public Property MailPasswort() As String
        Get
            Return s10
        End Get
        Set(ByVal value As String)
            s10 = value
        End Set
    End Property
    Public Property MailAdresse() As String
        Get
            Return s11
        End Get
        Set(ByVal value As String)
            s11 = value
        End Set
    End Property
    Public Property MailVon() As String
        Get
            Return s12
        End Get
        Set(ByVal value As String)
            s12 = value
        End Set
    End Property
    Public Property pfadMuster() As String
        Get
            Return s13
        End Get
        Set(ByVal value As String)
            s13 = value
        End Set
    End Property
    Public Property rechnungsnummer As String
        Get
            Return s14
        End Get
        Set(ByVal value As String)
            s14 = value
        End Set
    End Property
    Public Property userRegistrierung As String
        Get
            Return s15
        End Get
        Set(ByVal value As String)
            s15 = value
        End Set
    End Property
    Public Property pfadClipart As String
        Get
            Return s16
        End Get
        Set(ByVal value As String)
            s16 = value
        End Set
    End Property
    Public Property sprachKultur As String
        Get
            Return s17
        End Get
        Set(ByVal value As String)
            s17 = value
        End Set
    End Property
    Public Property ReRechnungsnummer As String
        Get
            Return s18
        End Get
        Set(ByVal value As String)
            s18 = value
        End Set
    End Property
    Public Property ReBemerkung As String
        Get
            Return s19
        End Get
        Set(ByVal value As String)
            s19 = value
        End Set
    End Property
    Public Property ReWährung As String
        Get
            Return s20
        End Get
        Set(ByVal value As String)
            s20 = value
        End Set
    End Property
    Public Property rtfText As String
        Get
            Return s21
        End Get
        Set(ByVal value As String)
            s21 = value
        End Set
    End Property
    Public Property ReFirma As String
        Get
            Return s22
        End Get
        Set(ByVal value As String)
            s22 = value
        End Set
    End Property
    Public Property ReName As String
        Get
            Return s23
        End Get
        Set(ByVal value As String)
            s23 = value
        End Set
    End Property
    Public Property ReStraße As String
        Get
            Return s24
        End Get
        Set(ByVal value As String)
            s24 = value
        End Set
    End Property
    Public Property ReOrt As String
        Get
            Return s25
        End Get
        Set(ByVal value As String)
            s25 = value
        End Set
    End Property
    Public Property RePostfach As String
        Get
            Return s26
        End Get
        Set(ByVal value As String)
            s26 = value
        End Set
    End Property
    Public Property ReArtikel1 As String
        Get
            Return s27
        End Get
        Set(ByVal value As String)
            s27 = value
        End Set
    End Property
    Public Property ReArtikel2 As String
        Get
            Return s28
        End Get
        Set(ByVal value As String)
            s28 = value
        End Set
    End Property
    Public Property ReArtikel3 As String
        Get
            Return s29
        End Get
        Set(ByVal value As String)
            s29 = value
        End Set
    End Property
    Public Property ReArtikel4 As String
        Get
            Return s30
        End Get
        Set(ByVal value As String)
            s30 = value
        End Set
    End Property
    Public Property ReArtikel5 As String
        Get
            Return s31
        End Get
        Set(ByVal value As String)
            s31 = value
        End Set
    End Property
    Public Property ReArtikel6 As String
        Get
            Return s32
        End Get
        Set(ByVal value As String)
            s32 = value
        End Set
    End Property
    Public Property ReArtikel7 As String
        Get
            Return s33
        End Get
        Set(ByVal value As String)
            s33 = value
        End Set
    End Property
    Public Property ReArtikel8 As String
        Get
            Return s34
        End Get
        Set(ByVal value As String)
            s34 = value
        End Set
    End Property
    Public Property RePreis1 As String
        Get
            Return s35
        End Get
        Set(ByVal value As String)
            s35 = value
        End Set
    End Property
    Public Property RePreis2 As String
        Get
            Return s36
        End Get
        Set(ByVal value As String)
            s36 = value
        End Set
    End Property
    Public Property RePreis3 As String
        Get
            Return s37
        End Get
        Set(ByVal value As String)
            s37 = value
        End Set
    End Property
    Public Property RePreis4 As String
        Get
            Return s38
        End Get
        Set(ByVal value As String)
            s38 = value
        End Set
    End Property
    Public Property RePreis5 As String
        Get
            Return s39
        End Get
        Set(ByVal value As String)
            s39 = value
        End Set
    End Property
    Public Property RePreis6 As String
        Get
            Return s40
        End Get
        Set(ByVal value As String)
            s40 = value
        End Set
    End Property
    Public Property RePreis7 As String
        Get
            Return s41
        End Get
        Set(ByVal value As String)
            s41 = value
        End Set
    End Property
    Public Property RePreis8 As String
        Get
            Return s42
        End Get
        Set(ByVal value As String)
            s42 = value
        End Set
    End Property
    ''' <summary>
    ''' FrmRechnung's 20 invoice lines (nr 1 to 20) as text: spalte 0 the item, 1 the quantity, 2 the
    ''' price, 3 the VAT rate in %. Item and price of lines 1 to 8 are ReArtikel1..8 and RePreis1..8,
    ''' which the side panel shows.
    ''' </summary>
    Public Property ReZeile(ByVal nr As Integer, ByVal spalte As Integer) As String
        Get
            If nr <= 8 And spalte Mod 2 = 0 Then Return CStr(CallByName(Me, If(spalte = 0, "ReArtikel", "RePreis") & nr, CallType.Get))
            Return feld4(nr, spalte)
        End Get
        Set(ByVal value As String)
            If nr <= 8 And spalte Mod 2 = 0 Then
                CallByName(Me, If(spalte = 0, "ReArtikel", "RePreis") & nr, CallType.Let, value)
            Else
                feld4(nr, spalte) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The delivery date of FrmRechnung. The invoice date is the main window's DateTimePickerReDatum.
    ''' </summary>
    Public Property ReLieferdatum As Date
        Get
            Return datum1
        End Get
        Set(ByVal value As Date)
            datum1 = value
        End Set
    End Property
    ''' <summary>
    ''' The number in spalte 1 (quantity), 2 (price) or 3 (VAT rate in %) of invoice line nr. Text
    ''' that is no number counts as empty: a quantity of 1, a price of 0 and the side panel's rate.
    ''' </summary>
    Public Function ReZahl(ByVal nr As Integer, ByVal spalte As Integer) As Decimal
        If IsNumeric(ReZeile(nr, spalte)) Then Return CDec(ReZeile(nr, spalte))
        ' Fallbacks are quantity 1, rate MwSt, and 0 for any other spalte, which covers the price.
        ' An empty line therefore gives 1 × 0 = 0 and adds nothing, while a line with a price but
        ' no quantity counts once.
        Return If(spalte = 1, 1, If(spalte = 3, MwSt, 0))
    End Function
    ''' <summary>
    ''' Net, VAT and gross total of the 20 invoice lines in cents: quantity × price at the line's
    ''' VAT rate. The prices are net with nettopreise (side panel "Nettopreise") and include VAT
    ''' otherwise. zahl(nr, spalte) gives the numbers of a line; without it, ReZahl does.
    ''' </summary>
    Public Function ReSummen(Optional ByVal zahl As Func(Of Integer, Integer, Decimal) = Nothing) As Decimal()
        Dim netto, steuer As Decimal
        ' Without a delegate the totals follow the stored lines through ReZahl. A caller can pass
        ' other numbers and still get the same loop and rounding.
        If zahl Is Nothing Then zahl = AddressOf ReZahl
        For i As Integer = 1 To 20
            ' Example with prices that include VAT: quantity 2, price 11.90, rate 19 gives betrag
            ' 23.80 and satz 0.19. The net amount is 23.80 / 1.19 = 20.00, the tax 3.80 and the
            ' gross 23.80. With nettopreise the same line gives net 23.80 and tax 4.522.
            Dim betrag As Decimal = zahl(i, 1) * zahl(i, 2)
            Dim satz As Decimal = zahl(i, 3) / 100
            If Not nettopreise Then betrag = betrag / (1 + satz)
            netto += betrag
            steuer += betrag * satz
        Next
        ' Rounding to cents happens once, after all 20 lines, so cent fractions from several lines
        ' add up before they are rounded. In the example 4.522 becomes 4.52. The gross total is
        ' the sum of the rounded net and tax, 28.32, so the three values always add up exactly.
        ' Half cents round away from zero, so 0.125 becomes 0.13.
        netto = Math.Round(netto, 2, MidpointRounding.AwayFromZero)
        steuer = Math.Round(steuer, 2, MidpointRounding.AwayFromZero)
        Return New Decimal() {netto, steuer, netto + steuer}
    End Function

    Public Property einfügen() As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property
    Public Property RahmenAlleAnzeigen() As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal value As Boolean)
            bool2 = value
        End Set
    End Property
    Public Property RasterlinienAnzeigen() As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal value As Boolean)
            bool3 = value
        End Set
    End Property
    Public Property AusrichtenRasterlinien() As Boolean
        Get
            Return bool4
        End Get
        Set(ByVal value As Boolean)
            bool4 = value
        End Set
    End Property
    Public Property AusrichtenMMRaster() As Boolean
        Get
            Return bool5
        End Get
        Set(ByVal value As Boolean)
            bool5 = value
        End Set
    End Property
    Public Property optionenSetzen() As Boolean
        Get
            Return bool6
        End Get
        Set(ByVal value As Boolean)
            bool6 = value
        End Set
    End Property
    ''' <summary>
    ''' Also sets InchWert: 25.4 (millimetres per inch) when True, 1 when False. Example: 4 shown
    ''' times InchWert gives 101.6 mm with inch on and stays 4 with it off.
    ''' </summary>
    Public Property inch() As Boolean
        Get
            Return bool7
        End Get
        Set(ByVal Value As Boolean)
            bool7 = Value
            If bool7 Then
                InchWert = 25.4
            Else : InchWert = 1
            End If
        End Set
    End Property
    Public Property MailOutlook() As Boolean
        Get
            Return bool8
        End Get
        Set(ByVal value As Boolean)
            bool8 = value
        End Set
    End Property
    Public Property vorschau() As Boolean
        Get
            Return bool9
        End Get
        Set(ByVal value As Boolean)
            bool9 = value
        End Set
    End Property
    Public Property textEingabeAktiv() As Boolean
        Get
            Return bool10
        End Get
        Set(ByVal value As Boolean)
            bool10 = value
        End Set
    End Property

    Public Property änderungVorhanden() As Boolean
        Get
            Return bool11
        End Get
        Set(ByVal value As Boolean)
            bool11 = value
        End Set
    End Property
    Public Property schnittmarken() As Boolean
        Get
            Return bool12
        End Get
        Set(ByVal value As Boolean)
            bool12 = value
        End Set
    End Property
    Public Property knickmarken() As Boolean
        Get
            Return bool13
        End Get
        Set(ByVal value As Boolean)
            bool13 = value
        End Set
    End Property
    Public Property fensterMaximize() As Boolean
        Get
            Return bool14
        End Get
        Set(ByVal value As Boolean)
            bool14 = value
        End Set
    End Property
    Public Property nettopreise() As Boolean
        Get
            Return bool15
        End Get
        Set(ByVal value As Boolean)
            bool15 = value
        End Set
    End Property
    Public Property erststart() As Boolean
        Get
            Return bool16
        End Get
        Set(ByVal value As Boolean)
            bool16 = value
        End Set
    End Property

    Default Public Property muster(ByVal nr As Integer) As Image
        Get
            Return Me.feld1(nr)
        End Get
        Set(ByVal value As Image)
            Me.feld1(nr) = value
        End Set
    End Property
    Public Property clipart(ByVal nr As Integer) As Image
        Get
            Return feld2(nr)
        End Get
        Set(ByVal Value As Image)
            feld2(nr) = Value
        End Set
    End Property
    Public Property dataColumnVisible(ByVal nr As Integer) As Boolean
        Get
            Return feld3(nr)
        End Get
        Set(ByVal value As Boolean)
            feld3(nr) = value
        End Set
    End Property
    Public Property path(ByVal nr As Integer) As GraphicsPath
        Get
            Return Me.pfade(nr)
        End Get
        Set(ByVal value As GraphicsPath)
            Me.pfade(nr) = value
        End Set
    End Property
    Public Property pathClip(ByVal nr As Integer) As GraphicsPath
        Get
            Return Me.pfadClip(nr)
        End Get
        Set(ByVal value As GraphicsPath)
            Me.pfadClip(nr) = value
        End Set
    End Property
    Public Property RahmenHintergrund(ByVal nr As Integer) As ClassRahmen
        Get
            Return Me.RahmenHintergründe(nr)
        End Get
        Set(ByVal value As ClassRahmen)
            Me.RahmenHintergründe(nr) = value
        End Set
    End Property
    Public Property FormHintergrund(ByVal nr As Integer) As ClassForm
        Get
            Return Me.FormHintergründe(nr)
        End Get
        Set(ByVal value As ClassForm)
            Me.FormHintergründe(nr) = value
        End Set
    End Property
    Public Property RahmenFrame(ByVal nr As Integer) As ClassRahmen
        Get
            Return Me.RahmenFrames(nr)
        End Get
        Set(ByVal value As ClassRahmen)
            Me.RahmenFrames(nr) = value
        End Set
    End Property
    Public Property FormFrame(ByVal nr As Integer) As ClassForm
        Get
            Return Me.FormFrames(nr)
        End Get
        Set(ByVal value As ClassForm)
            Me.FormFrames(nr) = value
        End Set
    End Property
    Public Property RahmenFont(ByVal nr As Integer) As ClassRahmen
        Get
            Return Me.RahmenFonts(nr)
        End Get
        Set(ByVal value As ClassRahmen)
            Me.RahmenFonts(nr) = value
        End Set
    End Property
    Public Property RahmenDesign(ByVal nr As Integer) As ClassRahmen
        Get
            Return Me.RahmenDesigns(nr)
        End Get
        Set(ByVal value As ClassRahmen)
            Me.RahmenDesigns(nr) = value
        End Set
    End Property
    Public Property Font(ByVal nr As Integer) As ClassSchrift
        Get
            Return Me.Fonts(nr)
        End Get
        Set(ByVal value As ClassSchrift)
            Me.Fonts(nr) = value
        End Set
    End Property
    Public Property FormDesign(ByVal nr As Integer) As ClassForm
        Get
            Return Me.FormDesigns(nr)
        End Get
        Set(ByVal value As ClassForm)
            Me.FormDesigns(nr) = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Raises the count before growing the array, so the new image lands at index countMuster and
    ''' entries run from 1. createImages and bildListe depend on that numbering.
    ''' </summary>
    Public Sub musterAdd(ByVal file As String)
        countMuster += 1
        ReDim Preserve feld1(countMuster)
        feld1(countMuster) = Image.FromFile(sf.datei(file))
    End Sub
    Public Sub addClipart(ByVal file As String)
        countCliparts += 1
        ReDim Preserve feld2(countCliparts)
        feld2(countCliparts) = Image.FromFile(sf.datei(file))
    End Sub
    ''' <summary>
    ''' Same 1-based scheme for shape paths. The new path gets index countPath, and that index is
    ''' what a form's formtyp must hold for formBild to find the shape.
    ''' </summary>
    Public Sub addPath(ByVal pfad As GraphicsPath)
        countPath += 1
        ReDim Preserve pfade(countPath)
        pfade(countPath) = New GraphicsPath
        ' The caller's GraphicsPath object itself is stored, not a copy. formBild clones it before
        ' transforming so this stored path keeps its coordinates.
        pfade(countPath) = pfad
    End Sub
    ''' <summary>
    ''' Same scheme for clip paths, counted by countClipPath. It writes through the pathClip
    ''' property, which indexes the same pfadClip array.
    ''' </summary>
    Public Sub addPathClip(ByVal pfad As GraphicsPath)
        countClipPath += 1
        ReDim Preserve pfadClip(countClipPath)
        pathClip(countClipPath) = New GraphicsPath
        pathClip(countClipPath) = pfad
    End Sub
    ''' <summary>
    ''' Turns a frame/form pair into background template number countHintergründe. The frame's key
    ''' marks it as a background template, its id becomes its slot in the library, and
    ''' sichtbar_rahmen is switched off. Both objects go into the parallel arrays at that same slot,
    ''' which saveVorlagen and createImages rely on. The passed objects themselves are changed and
    ''' stored.
    ''' </summary>
    Public Sub addBackgrounds(ByVal rahmen As ClassRahmen, ByVal form As ClassForm)
        countHintergründe += 1
        rahmen.key = "VorlageHintergrund"
        rahmen.id = countHintergründe
        rahmen.sichtbar_rahmen = False
        ReDim Preserve RahmenHintergründe(countHintergründe)
        RahmenHintergründe(countHintergründe) = New ClassRahmen
        RahmenHintergründe(countHintergründe) = rahmen
        ReDim Preserve FormHintergründe(countHintergründe)
        FormHintergründe(countHintergründe) = New ClassForm
        FormHintergründe(countHintergründe) = form
    End Sub
    ''' <summary>
    ''' Same as addBackgrounds for frame templates, with key VorlageRahmen and ids counted by
    ''' countFrames.
    ''' </summary>
    Public Sub addFrames(ByVal rahmen As ClassRahmen, ByVal form As ClassForm)
        countFrames += 1
        rahmen.key = "VorlageRahmen"
        rahmen.id = countFrames
        rahmen.sichtbar_rahmen = False
        ReDim Preserve RahmenFrames(countFrames)
        RahmenFrames(countFrames) = New ClassRahmen
        RahmenFrames(countFrames) = rahmen
        ReDim Preserve FormFrames(countFrames)
        FormFrames(countFrames) = New ClassForm
        FormFrames(countFrames) = form
    End Sub
    ''' <summary>
    ''' Same for design templates, counted by countDesign. The form is stored through the FormDesign
    ''' property, which writes into FormDesigns.
    ''' </summary>
    Public Sub addDesign(ByVal rahmen As ClassRahmen, ByVal form As ClassForm)
        countDesign += 1
        rahmen.key = "VorlageDesign"
        rahmen.id = countDesign
        rahmen.sichtbar_rahmen = False
        ReDim Preserve RahmenDesigns(countDesign)
        RahmenDesigns(countDesign) = New ClassRahmen
        RahmenDesigns(countDesign) = rahmen
        ReDim Preserve FormDesigns(countDesign)
        FormDesign(countDesign) = New ClassForm
        FormDesign(countDesign) = form
    End Sub
    ''' <summary>
    ''' Same for font templates, except that the second half of each pair is a ClassSchrift kept in
    ''' Fonts. createImages uses its fontName and füllungColor1 for the samples.
    ''' </summary>
    Public Sub addFonts(ByVal rahmen As ClassRahmen, ByVal schrift As ClassSchrift)
        countFonts += 1
        rahmen.key = "VorlageFonts"
        rahmen.id = countFonts
        rahmen.sichtbar_rahmen = False
        ReDim Preserve RahmenFonts(countFonts)
        RahmenFonts(countFonts) = New ClassRahmen
        RahmenFonts(countFonts) = rahmen
        ReDim Preserve Fonts(countFonts)
        Fonts(countFonts) = New ClassSchrift
        Fonts(countFonts) = schrift
    End Sub
    Public Sub saveVorlagen()
        ' Opens Vorlagen.dat in the program folder for output, which replaces any earlier file. It
        ' uses the fixed file number 1, which must not be open elsewhere while this runs. Each
        ' entry is a tag line followed by the save calls of its frame and then its form or font.
        ' Sections come in the order background, frame, font, design.
        FileOpen(1, ModInit.sf.PfadProgramm & "/Vorlagen.dat", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        ' The two header lines, program name and then version, are always written. WriteLine puts
        ' strings in quotes, in the form Input reads back.
        WriteLine(1, ModInit.sf.ProgrammName)
        WriteLine(1, ModInit.sf.ProgrammVersion)
        ' All four sections and the closing "Ende" line sit inside this check. With no
        ' backgrounds, frames, fonts or designs, the file holds only the two header lines.
        If countHintergründe > 0 OrElse countFrames > 0 OrElse countFonts > 0 OrElse countDesign > 0 Then
            For i = 1 To countHintergründe
                WriteLine(1, "Hintergrund")
                RahmenHintergrund(i).save()
                FormHintergrund(i).save()
            Next
            For i = 1 To countFrames
                WriteLine(1, "Frame")
                RahmenFrames(i).save()
                FormFrames(i).save()
            Next
            For i = 1 To countFonts
                WriteLine(1, "Font")
                RahmenFont(i).save()
                Font(i).save()
            Next
            For i = 1 To countDesign
                WriteLine(1, "Design")
                RahmenDesign(i).save()
                FormDesign(i).save()
            Next
            WriteLine(1, "Ende")
        End If
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Maps a point in the palette picture to one of 48 colours laid out 8 across and 6 down, in
    ''' cells 14 pixels wide and 15 high. The column is clamped to 8 and the 0-based row to 5, so a
    ''' point to the right of or below the grid picks the nearest edge cell.
    ''' </summary>
    Public Function farbauswahlbox_click(ByVal x As Integer, ByVal y As Integer) As System.Drawing.Color
        Dim farbe As Color
        Dim X1 As Integer
        Dim Y1 As Integer
        Dim nr As Integer

        X1 = x \ 14 + 1
        If X1 > 8 Then X1 = 8
        Y1 = y \ 15
        If Y1 > 5 Then Y1 = 5
        ' Example: x 30, y 20 gives X1 = 30 \ 14 + 1 = 3 and Y1 = 20 \ 15 = 1, so nr = 3 + 1 × 8 =
        ' 11, the colour (255, 192, 128). Negative coordinates can give nr 0 or less. No case
        ' matches then, and the default Color is returned.
        nr = X1 + (Y1 * 8)

        ' Each row of 8 runs grey, red, orange, yellow, green, cyan, blue, magenta. The rows get
        ' darker from top to bottom, from white and pastels in row 0 to black and the 64-level
        ' shades in row 5.
        Select Case nr
            Case 1 : farbe = Color.FromArgb(255, 255, 255)
            Case 2 : farbe = Color.FromArgb(255, 192, 192)
            Case 3 : farbe = Color.FromArgb(255, 224, 192)
            Case 4 : farbe = Color.FromArgb(255, 255, 192)
            Case 5 : farbe = Color.FromArgb(192, 255, 192)
            Case 6 : farbe = Color.FromArgb(192, 255, 255)
            Case 7 : farbe = Color.FromArgb(192, 192, 255)
            Case 8 : farbe = Color.FromArgb(255, 192, 255)
            Case 9 : farbe = Color.FromArgb(224, 224, 224)
            Case 10 : farbe = Color.FromArgb(255, 128, 128)
            Case 11 : farbe = Color.FromArgb(255, 192, 128)
            Case 12 : farbe = Color.FromArgb(255, 255, 128)
            Case 13 : farbe = Color.FromArgb(128, 255, 128)
            Case 14 : farbe = Color.FromArgb(128, 255, 255)
            Case 15 : farbe = Color.FromArgb(128, 128, 255)
            Case 16 : farbe = Color.FromArgb(255, 128, 255)
            Case 17 : farbe = Color.Silver
            Case 18 : farbe = Color.Red
            Case 19 : farbe = Color.FromArgb(255, 128, 0)
            Case 20 : farbe = Color.Yellow
            Case 21 : farbe = Color.Lime
            Case 22 : farbe = Color.Aqua
            Case 23 : farbe = Color.Blue
            Case 24 : farbe = Color.Magenta
            Case 25 : farbe = Color.Gray
            Case 26 : farbe = Color.FromArgb(192, 0, 0)
            Case 27 : farbe = Color.FromArgb(192, 64, 0)
            Case 28 : farbe = Color.FromArgb(192, 192, 0)
            Case 29 : farbe = Color.FromArgb(0, 192, 0)
            Case 30 : farbe = Color.FromArgb(0, 192, 192)
            Case 31 : farbe = Color.FromArgb(0, 0, 192)
            Case 32 : farbe = Color.FromArgb(192, 0, 192)
            Case 33 : farbe = Color.FromArgb(64, 64, 64)
            Case 34 : farbe = Color.Maroon
            Case 35 : farbe = Color.FromArgb(128, 64, 0)
            Case 36 : farbe = Color.Olive
            Case 37 : farbe = Color.Green
            Case 38 : farbe = Color.Teal 'GreenCyan
            Case 39 : farbe = Color.Navy
            Case 40 : farbe = Color.Purple
            Case 41 : farbe = Color.Black
            Case 42 : farbe = Color.FromArgb(64, 0, 0)
            Case 43 : farbe = Color.FromArgb(128, 64, 64)
            Case 44 : farbe = Color.FromArgb(64, 64, 0)
            Case 45 : farbe = Color.FromArgb(0, 64, 0)
            Case 46 : farbe = Color.FromArgb(0, 64, 64)
            Case 47 : farbe = Color.FromArgb(0, 0, 64)
            Case 48 : farbe = Color.FromArgb(64, 0, 64)
        End Select

        farbauswahlbox_click = farbe
    End Function

#Region "Undo"
    ''' <summary>
    ''' Kind of element an undo step holds a copy of. Every step also keeps the frame's position,
    ''' size, visibility and place on the page; Rahmenänderung holds a copy of the frame itself, for
    ''' its effects.
    ''' Rahmenlöschung is recorded before a frame is deleted and brings it back; Rahmenneu after a
    ''' frame is made and takes it away again.
    ''' </summary>
    Public Enum MyUndotyp
        Rahmenänderung
        Schriftänderung
        Kalenderänderung
        Formänderung
        Rahmenlöschung
        Rahmenneu
    End Enum

    ''' <summary>
    ''' One entry of listUndo or listRedo: the state of the element with this id at the time the
    ''' entry was made.
    ''' </summary>
    Private Class UndoEintrag
        Public typ As MyUndotyp
        Public id As Integer
        ''' <summary>
        ''' undoSichern copies these from the frame for every type. undoSchritt writes them back
        ''' before it swaps in any stored content.
        ''' </summary>
        Public x, y, breite, höhe As Single
        Public sichtbar As Boolean
        ' A copy of the ClassSchrift, ClassKalender or ClassForm content; Nothing for a frame step.
        Public inhalt As Object
        ''' <summary>
        ''' seiteNr is the frame's idSeite. platz is its position in that page's drawing order; it
        ''' is filled only when idSeite is above 0 and stays 0 otherwise, which undoSchritt treats
        ''' as no place to restore.
        ''' </summary>
        Public seiteNr, platz As Integer
        ' The frame did not exist: this step deletes it.
        Public gelöscht As Boolean
        ' For Rahmenlöschung: pairs {frame, content} of the frame and a calendar's child frames.
        Public teile As ArrayList
    End Class

    ''' <summary>
    ''' Records the state of the element with this id before a change, so callers must call it before
    ''' they change anything. A new change makes the redo history invalid. n1 and n2 are not used.
    ''' </summary>
    Public Sub undoAdd(ByVal typ As MyUndotyp, ByVal id As Integer, ByVal n1 As Single, ByVal n2 As Single)
        ' A frame without text, such as a picture frame, has no text to keep.
        If typ = MyUndotyp.Schriftänderung AndAlso schrift(0).getIndex(id) < 0 Then Exit Sub
        ' The entry goes on the end of listUndo, so the most recent change is the first to be
        ' taken back.
        listUndo.Add(undoSichern(typ, id))
        listRedo.Clear()
        undoButtons()
        ' This is set for every recorded step, even if the caller then changes nothing.
        speichernFragen = True
    End Sub

    ''' <summary>
    ''' Takes back the last recorded change. Its current state goes onto listRedo.
    ''' </summary>
    Public Sub undo()
        undoSchritt(listUndo, listRedo)
    End Sub

    ''' <summary>
    ''' Repeats the last change taken back by undo. Its current state goes onto listUndo.
    ''' </summary>
    Public Sub redo()
        undoSchritt(listRedo, listUndo)
    End Sub

    Private Function undoSichern(ByVal typ As MyUndotyp, ByVal id As Integer) As UndoEintrag
        Dim eintrag As New UndoEintrag
        eintrag.typ = typ
        eintrag.id = id
        ' A new frame, or an id with no frame, is recorded only as a deletion marker: typ becomes
        ' Rahmenlöschung and gelöscht is set, with no geometry or content. Traced for a new frame:
        ' undo pops this marker, finds the frame and records a full Rahmenlöschung entry with its
        ' parts on listRedo, then deletes the frame. Redo puts the parts back and records a new
        ' marker on listUndo.
        If typ = MyUndotyp.Rahmenneu OrElse rahmen(0).getIndex(id) < 0 Then
            eintrag.typ = MyUndotyp.Rahmenlöschung
            eintrag.gelöscht = True
            Return eintrag
        End If
        ' getIndex turns the id into the frame's current slot in rahmen. Entries store only the
        ' id, never a slot.
        With rahmen(rahmen(0).getIndex(id))
            eintrag.x = .x
            eintrag.y = .y
            eintrag.breite = .breite
            eintrag.höhe = .höhe
            eintrag.sichtbar = .sichtbar
            eintrag.seiteNr = .idSeite
            If .idSeite > 0 Then eintrag.platz = seite(.idSeite).platz(id)
        End With
        Select Case typ
            Case MyUndotyp.Rahmenänderung
                eintrag.inhalt = rahmen(rahmen(0).getIndex(id)).copy()
            Case MyUndotyp.Schriftänderung
                eintrag.inhalt = schrift(0).copy(schrift(schrift(0).getIndex(id)))
            Case MyUndotyp.Kalenderänderung
                eintrag.inhalt = kalender(0).copy(kalender(kalender(0).getIndex(id)))
            Case MyUndotyp.Formänderung
                eintrag.inhalt = formen(0).copy(formen(formen(0).getIndex(id)))
            Case MyUndotyp.Rahmenlöschung
                ' The objects themselves: the deletion only drops them from the arrays.
                eintrag.teile = New ArrayList
                ' Slots 1 to ClassRahmen.count are searched; slot 0 is not. Each matching frame's
                ' content object is found by that frame's own id, not by the id being deleted.
                For cx = 1 To ClassRahmen.count
                    If rahmen(cx).id = id Or (rahmen(cx).idSeite = -1 And rahmen(cx).idGruppenRahmen = id) Then
                        Select Case rahmen(cx).typ
                            Case ClassRahmen.MyRahmentyp.Schrift
                                eintrag.teile.Add(New Object() {rahmen(cx), schrift(schrift(0).getIndex(rahmen(cx).id))})
                            Case ClassRahmen.MyRahmentyp.Form
                                eintrag.teile.Add(New Object() {rahmen(cx), formen(formen(0).getIndex(rahmen(cx).id))})
                            Case ClassRahmen.MyRahmentyp.Kalender
                                eintrag.teile.Add(New Object() {rahmen(cx), kalender(kalender(0).getIndex(rahmen(cx).id))})
                        End Select
                    End If
                Next
        End Select
        Return eintrag
    End Function

    ''' <summary>
    ''' Moves the last entry of von back into the document and puts the state it replaces onto nach.
    ''' An entry whose frame no longer exists is dropped, unless it holds the deleted frame.
    ''' </summary>
    Private Sub undoSchritt(ByVal von As ArrayList, ByVal nach As ArrayList)
        If von.Count = 0 Then Exit Sub
        ' The newest entry is removed before anything else. A stale entry is therefore dropped,
        ' and the next call reaches the entry beneath it.
        Dim eintrag As UndoEintrag = CType(von(von.Count - 1), UndoEintrag)
        von.RemoveAt(von.Count - 1)
        ' da tells whether the frame exists now. An entry with teile can restore a missing frame.
        ' Any other entry for a missing frame records nothing and changes nothing.
        Dim da As Boolean = rahmen(0).getIndex(eintrag.id) >= 0
        If da Or eintrag.teile IsNot Nothing Then
            ' The current state is recorded under the entry's own typ before the entry is applied,
            ' which lets the opposite list reverse this step. For a marker the typ is already
            ' Rahmenlöschung, so the frame about to be deleted is saved with all its parts.
            nach.Add(undoSichern(eintrag.typ, eintrag.id))
        End If
        If eintrag.gelöscht Then
            ' A marker only deletes the frame; geometry and content are not touched.
            rahmen(0).delete(eintrag.id)
        ElseIf da Or eintrag.teile IsNot Nothing Then
            If Not da Then
                ' Puts the kept objects back at the end of their arrays and sets each class's
                ' count to the new last slot. This requires each count to equal its array's upper
                ' bound beforehand.
                For Each teil As Object() In eintrag.teile
                    ClassRahmen.count = anhängen(rahmen, CType(teil(0), ClassRahmen))
                    If TypeOf teil(1) Is ClassSchrift Then ClassSchrift.count = anhängen(schrift, CType(teil(1), ClassSchrift))
                    If TypeOf teil(1) Is ClassForm Then ClassForm.count = anhängen(formen, CType(teil(1), ClassForm))
                    If TypeOf teil(1) Is ClassKalender Then ClassKalender.count = anhängen(kalender, CType(teil(1), ClassKalender))
                Next
                ' Only the main frame's id goes back into its page at the recorded place. Child
                ' frames with idSeite -1 return only through the arrays.
                seite(eintrag.seiteNr).rahmenEinfügen(eintrag.id, eintrag.platz)
            ElseIf eintrag.platz > 0 AndAlso seite(eintrag.seiteNr).platz(eintrag.id) <> eintrag.platz Then
                ' Back to its place in the drawing order.
                seite(eintrag.seiteNr).rahmenEntfernen(eintrag.id)
                seite(eintrag.seiteNr).rahmenEinfügen(eintrag.id, eintrag.platz)
            End If
            ' Geometry and visibility go to whatever object now sits in the frame's slot. The slot
            ' is looked up again because appending may have placed the frame elsewhere.
            With rahmen(rahmen(0).getIndex(eintrag.id))
                .x = eintrag.x
                .y = eintrag.y
                .breite = eintrag.breite
                .höhe = eintrag.höhe
                .sichtbar = eintrag.sichtbar
            End With
            ' The stored copy itself goes into the array; it is no longer held by either list.
            Select Case eintrag.typ
                Case MyUndotyp.Rahmenänderung
                    ' The selection stays as it is now.
                    CType(eintrag.inhalt, ClassRahmen).selektiert = rahmen(rahmen(0).getIndex(eintrag.id)).selektiert
                    rahmen(rahmen(0).getIndex(eintrag.id)) = CType(eintrag.inhalt, ClassRahmen)
                Case MyUndotyp.Schriftänderung
                    ' Text, calendar and form contents are replaced as a whole by the stored
                    ' object, in the slot that currently holds this id.
                    schrift(schrift(0).getIndex(eintrag.id)) = CType(eintrag.inhalt, ClassSchrift)
                Case MyUndotyp.Kalenderänderung
                    kalender(kalender(0).getIndex(eintrag.id)) = CType(eintrag.inhalt, ClassKalender)
                Case MyUndotyp.Formänderung
                    formen(formen(0).getIndex(eintrag.id)) = CType(eintrag.inhalt, ClassForm)
            End Select
        End If
        ' This runs after every step, including one whose entry was dropped, so the buttons match
        ' the list sizes and the page is repainted.
        undoButtons()
        ' The right-hand page shows the current frame's values as they are now.
        If ClassRahmen.index > 0 Then rahmen(ClassRahmen.index).optionen()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Appends an element to one of the module arrays and returns its slot, the new count.
    ''' </summary>
    Private Function anhängen(Of T)(ByRef feld() As T, ByVal wert As T) As Integer
        ' ByRef, so the grown array replaces the caller's module array. ReDim Preserve to bound
        ' feld.Length adds exactly one slot and keeps the contents. Example: rahmen with slots 0
        ' to 5 grows to 0 to 6, the value goes into slot 6 and 6 is returned. The array must
        ' already exist, because reading Length on Nothing throws.
        ReDim Preserve feld(feld.Length)
        feld(feld.Length - 1) = wert
        Return feld.Length - 1
    End Function

    Private Sub undoButtons()
        ' Toolbar button and menu item stay in step for each direction, enabled exactly while that
        ' list has entries.
        formmain.ToolStripButtonUndo.Enabled = listUndo.Count > 0
        formmain.ToolStripMenuItemUndo.Enabled = listUndo.Count > 0
        formmain.ToolStripButtonRedo.Enabled = listRedo.Count > 0
        formmain.ToolStripMenuItemRedo.Enabled = listRedo.Count > 0
    End Sub
#End Region

    ''' <summary>
    ''' Binds the data entry fields TextBoxData0 to TextBoxData32 of the main window to the columns
    ''' of the first table, by column name, and shows each field with its caption as
    ''' dataColumnVisible says. It is called again after columns are renamed. The record position
    ''' goes back to the first record.
    ''' </summary>
    Public Sub SetDatababind()
        ' Only the first table is bound. It must have at least 33 columns, because columns 0 to 32
        ' are read by position.
        Dim tabelle As DataTable = dataset.Tables(0)
        ' Invoice and letterhead hide the record navigation: their one record, the sender under
        ' "Meine Adresse", is there for the fields to write to.
        If (sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf") And tabelle.Rows.Count = 0 Then tabelle.Rows.Add(tabelle.NewRow())
        ' Same height rule as the column choice in FrmDatenauswahl: 355 pixels plus 43 for each
        ' visible column, and 43 more each for columns 31 and 32.
        Dim höhe As Integer = 355
        For i As Integer = 0 To 32
            ' Controls are found by name in PanelDatenfelder, so TextBoxData0 to TextBoxData32 and
            ' LabelData1 to LabelData29, LabelData31 and LabelData32 must exist there. Captions 0
            ' and 30 are other controls.
            Dim feld As Control = formmain.PanelDatenfelder.Controls("TextBoxData" & i)
            Dim beschriftung As Control
            Select Case i
                Case 0
                    beschriftung = formmain.Label37
                Case 30
                    beschriftung = formmain.LinkLabelBilddatei
                Case Else
                    beschriftung = formmain.PanelDatenfelder.Controls("LabelData" & i)
            End Select
            ' Mono keeps a removed binding at work on the record list; after a column is renamed it
            ' would fill the field with the whole record, so it is stopped first.
            For Each alt As Binding In feld.DataBindings
                alt.ControlUpdateMode = ControlUpdateMode.Never
                alt.DataSourceUpdateMode = DataSourceUpdateMode.Never
            Next
            feld.DataBindings.Clear()
            ' The binding uses the column's current name, which is why a rename needs this method
            ' again. The caption shows that same name.
            feld.DataBindings.Add("Text", tabelle, tabelle.Columns(i).ColumnName)
            beschriftung.Text = tabelle.Columns(i).ColumnName
            feld.Visible = dataColumnVisible(i)
            beschriftung.Visible = dataColumnVisible(i)
            ' Example: with columns 2, 5 and 31 visible, the loop gives 355 + 3 × 43 = 484, and
            ' column 31 adds another 43, so the panel is 527 pixels high.
            If dataColumnVisible(i) Then höhe += 43
        Next
        If dataColumnVisible(31) Then höhe += 43
        If dataColumnVisible(32) Then höhe += 43
        formmain.PanelDatenfelder.Height = höhe
        ' Position 0 shows the first record. dataIndex and the position box are reset to match,
        ' with the box counting from 1.
        formmain.BindingContext(tabelle).Position = 0
        dataIndex = 0
        formmain.TextBoxDataPos.Text = "1"
    End Sub

#Region "Etiketten"
    ''' <summary>
    ''' Fills the label presets from etiketten.dat beside config.xml, one line per preset: the name,
    ''' then columns 1 to 9 (width, height, count across, count down, spacing X and Y, left and top
    ''' margin, all lengths in tenths of a millimetre, and the round flag 1 or 0). Without the file
    ''' the built-in presets are used. Rows 1 to 5 are the ones the user may change.
    ''' </summary>
    Public Sub etikettenLaden()
        Dim datei As String = pfadEinstellungen("etiketten.dat")
        ' Without the file, rows 1 to 9 get the built-in presets and rows above 9 are left as they
        ' are. Row 1, for example, holds 85.0 × 54.0 mm cards, 2 across and 5 down, 10.0 mm apart
        ' across, with a 15.0 mm left and 13.5 mm top margin. That uses 15 + 85 + 10 + 85 = 195 mm
        ' across and 13.5 + 5 × 54 = 283.5 mm down.
        If Not File.Exists(datei) Then
            etikettSetzen(1, "Visitenkarte 85 x 54 (2 x 5)", 850, 540, 2, 5, 100, 0, 150, 135, 0)
            etikettSetzen(2, "Etikett 70 x 58 (3 x 5)", 700, 580, 3, 5, 0, 0, 0, 0, 0)
            etikettSetzen(3, "Etikett 70 x 37 (3 x 8)", 700, 370, 3, 8, 0, 0, 0, 5, 0)
            etikettSetzen(4, "Etikett 105 x 148 (2 x 2)", 1050, 1480, 2, 2, 0, 0, 0, 5, 0)
            etikettSetzen(5, "CD-Etikett 117 rund (1 x 2)", 1170, 1170, 1, 2, 0, 200, 465, 215, 1)
            etikettSetzen(6, "Visitenkarte 85 x 55 (2 x 5)", 850, 550, 2, 5, 100, 0, 150, 110, 0)
            ' 151.5! is a Single literal, a top margin of 15.15 mm. The ParamArray is Single, so
            ' the whole-number values convert to it as well.
            etikettSetzen(7, "Etikett 63,5 x 38,1 (3 x 7)", 635, 381, 3, 7, 25, 0, 72, 151.5!, 0)
            etikettSetzen(8, "Etikett 48,5 x 25,4 (4 x 10)", 485, 254, 4, 10, 0, 0, 80, 215, 0)
            etikettSetzen(9, "Etikett 210 x 297 (1 x 1)", 2100, 2970, 1, 1, 0, 0, 0, 0, 0)
            Exit Sub
        End If
        ' FreeFile picks an unused file number, unlike the fixed number 1 in saveVorlagen.
        Dim nr As Integer = FreeFile()
        Try
            FileOpen(nr, datei, OpenMode.Input)
            Dim zeile As Integer = 0
            ' Stops at end of file or after row 1000, the last row etiketten has room for. A read
            ' error is logged and ends loading. Rows read before it keep their new values, and
            ' later rows keep their old ones.
            Do Until EOF(nr) Or zeile = 1000
                zeile += 1
                Input(nr, etikettenName(zeile))
                For spalte As Integer = 1 To 9
                    Input(nr, etiketten(zeile, spalte))
                Next
            Loop
        Catch ex As Exception
            sf.fehlerLog("Etiketten " & ex.Message)
        End Try
        ' Placed outside the Try so the file number is released after an error as well.
        FileClose(nr)
    End Sub

    Private Sub etikettSetzen(ByVal zeile As Integer, ByVal name As String, ByVal ParamArray werte() As Single)
        ' werte(0) to werte(8) go into columns 1 to 9, so at least nine values are needed. Column
        ' 0 is left alone.
        etikettenName(zeile) = name
        For spalte As Integer = 1 To 9
            etiketten(zeile, spalte) = werte(spalte - 1)
        Next
    End Sub

    ''' <summary>
    ''' Writes every named preset, from row 1 up to the first row without a name, in the format
    ''' etikettenLaden reads.
    ''' </summary>
    Public Sub etikettenSpeichern()
        Dim datei As String = pfadEinstellungen("etiketten.dat")
        Dim nr As Integer = FreeFile()
        Try
            ' DirectoryInfo.Create makes the settings folder when it is missing and does nothing
            ' when it exists.
            Directory.GetParent(datei).Create()
            FileOpen(nr, datei, OpenMode.Output)
            Dim zeile As Integer = 1
            ' Stops at row 1000 or at the first empty name. In VB an unset name compares equal to
            ' an empty string, so an unused row also ends the list, and named rows after a gap are
            ' not written. AndAlso keeps zeile 1001 from being indexed.
            Do While zeile <= 1000 AndAlso etikettenName(zeile) <> ""
                ' WriteLine separates the fields with commas and quotes the name, which is the
                ' layout Input expects in etikettenLaden.
                WriteLine(nr, etikettenName(zeile), etiketten(zeile, 1), etiketten(zeile, 2), etiketten(zeile, 3), etiketten(zeile, 4), _
                          etiketten(zeile, 5), etiketten(zeile, 6), etiketten(zeile, 7), etiketten(zeile, 8), etiketten(zeile, 9))
                zeile += 1
            Loop
        Catch ex As Exception
            sf.fehlerLog("Etiketten " & ex.Message)
        End Try
        FileClose(nr)
    End Sub
#End Region

    ''' <summary>
    ''' Draws the selection pictures of the libraries: one cell per entry, entry 1 in the first
    ''' cell. Templates show their shape outline in their fill and border colours, fonts a sample
    ''' in their font. imageFarbwahl and imageMusterwahl use the 8 × 6 grid of 14 × 15 pixel cells
    ''' that farbauswahlbox_click maps back; the other pictures are one column of 60 × 60 cells.
    ''' </summary>
    Public Sub createImages()
        Dim zelle As New Size(60, 60)
        Dim wahl As New Size(14, 15)
        ' Each palette cell's top-left corner is fed back into farbauswahlbox_click, so the
        ' picture and the click mapping stay in step. Cell 11 has its corner at (28, 15), which
        ' maps back to nr 11. 48 colours in 8 columns give 6 rows, a 112 × 90 pixel picture.
        imageFarbwahl = bildListe(48, 8, wahl, Sub(g, r, nr) g.FillRectangle(New SolidBrush(farbauswahlbox_click(r.X, r.Y)), r))
        ' The pattern chooser uses the same 14 × 15 grid, 8 per row, with one cell per pattern
        ' starting at muster(1).
        imageMusterwahl = bildListe(countMuster, 8, wahl, Sub(g, r, nr) g.DrawImage(muster(nr), r))
        imageMuster = bildListe(countMuster, 1, zelle, Sub(g, r, nr) g.DrawImage(muster(nr), r))
        imageClipart = bildListe(countCliparts, 1, zelle, Sub(g, r, nr) g.DrawImage(clipart(nr), r))
        imageBackground = bildListe(countHintergründe, 1, zelle, Sub(g, r, nr) formBild(g, r, FormHintergrund(nr)))
        imageFrame = bildListe(countFrames, 1, zelle, Sub(g, r, nr) formBild(g, r, FormFrame(nr)))
        imageDesign = bildListe(countDesign, 1, zelle, Sub(g, r, nr) formBild(g, r, FormDesign(nr)))
        ' System.Drawing.Font is written out in full because inside this class Font is the indexed
        ' property that returns ClassSchrift. Each sample draws Abc at 14 points in the entry's
        ' font, black here and in the font's first fill colour for imageTextDesign.
        imageFont = bildListe(countFonts, 1, zelle, Sub(g, r, nr) g.DrawString("Abc", New System.Drawing.Font(Font(nr).fontName, 14), Brushes.Black, r))
        imageTextDesign = bildListe(countFonts, 1, zelle, Sub(g, r, nr) g.DrawString("Abc", New System.Drawing.Font(Font(nr).fontName, 14), New SolidBrush(Font(nr).füllungColor1), r))
    End Sub

    Private Function bildListe(ByVal anzahl As Integer, ByVal spalten As Integer, ByVal zelle As Size, ByVal zeichnen As Action(Of Graphics, Rectangle, Integer)) As Bitmap
        ' The height is the number of rows, rounded up, with at least one row, so an empty library
        ' still yields a bitmap; Bitmap rejects a height of 0. Example: 20 patterns in 8 columns
        ' give (20 + 7) \ 8 = 3 rows, 112 × 45 pixels.
        Dim bild As New Bitmap(spalten * zelle.Width, Math.Max(1, (anzahl + spalten - 1) \ spalten) * zelle.Height)
        Using g As Graphics = Graphics.FromImage(bild)
            ' Cleared to white, so cells without an entry stay blank, such as the last four of the
            ' 24 cells in that example.
            g.Clear(Color.White)
            For nr As Integer = 1 To anzahl
                ' Entry nr goes to column (nr - 1) Mod spalten and row (nr - 1) \ spalten. With 8
                ' columns, entry 10 sits at column 1, row 1, which is (14, 15) in the 14 × 15
                ' grid.
                zeichnen(g, New Rectangle(((nr - 1) Mod spalten) * zelle.Width, ((nr - 1) \ spalten) * zelle.Height, zelle.Width, zelle.Height), nr)
            Next
        End Using
        Return bild
    End Function

    ''' <summary>
    ''' The shape of a form template (0–100 grid) scaled into the cell with a small margin.
    ''' </summary>
    Private Sub formBild(ByVal g As Graphics, ByVal r As Rectangle, ByVal form As ClassForm)
        ' Cloned because Transform changes a path in place. The library path in pfade keeps its 0
        ' to 100 coordinates for the next call.
        Dim pfad As GraphicsPath = CType(path(form.formtyp).Clone, GraphicsPath)
        Dim matrix As New Matrix
        matrix.Translate(r.X + 4, r.Y + 4)
        ' Translate followed by Scale in the default prepend order scales first and translates
        ' second, leaving a 4 pixel margin on every side. Example: for a 60 × 60 cell at (0, 60)
        ' the factor is 52 / 100 = 0.52, so the grid corner (100, 100) ends at (52, 52) + (4, 64)
        ' = (56, 116).
        matrix.Scale((r.Width - 8) / 100.0!, (r.Height - 8) / 100.0!)
        pfad.Transform(matrix)
        ' The fill is drawn before the outline so the border stays on top. Each part is drawn only
        ' if the form marks it visible, and always in its first colour.
        If form.füllungSichtbar Then g.FillPath(New SolidBrush(form.füllungColor1), pfad)
        If form.rahmenSichtbar Then g.DrawPath(New Pen(form.rahmenColor1), pfad)
    End Sub

End Class
