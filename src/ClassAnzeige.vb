Imports CALVILIN.ModInit
Imports System.Drawing.Drawing2D

''' <summary>
''' Screen display of one page in formmain.PictureBoxAnzeige, with the rulers PictureBoxLinealx and
''' PictureBoxLinealy. A millimetre on the page is x_mm × Zoom pixels wide. The setters only store
''' their value; whoever changes Zoom, Breite or Höhe calls init and paint.
''' </summary>
Public Class ClassAnzeige

    ''' <summary>
    ''' Grey border in pixels around the page in PictureBoxAnzeige. A mouse position there is at
    ''' (pixel - seitenVersatz) / (x_mm × Zoom) millimetres on the page.
    ''' </summary>
    Public Const seitenVersatz As Integer = 10

    Private i1 As Single = 1
    Private i2 As Single
    Private i3 As Single
    Private i4 As Single = 96 / 25.4!
    Private i5 As Single = 96 / 25.4!
    Private i6 As Integer
    Private i7 As Single
    Private i8 As Single
    Private i9 As Integer
    Private col1 As Color
    Private col2 As Color

    ' Zoom, Breite and Höhe of the last layout of PictureBoxAnzeige.
    Private zoomLayout As Single
    Private breiteLayout As Single
    Private höheLayout As Single

    ''' <summary>
    ''' Screen scale, 1 = 100 %. It must stay above 0, because the fonts are created at Size × Zoom.
    ''' </summary>
    Property Zoom() As Single
        Get
            Return i1
        End Get
        Set(ByVal value As Single)
            i1 = value
        End Set
    End Property

    ''' <summary>
    ''' Size in millimetres of the page shown.
    ''' </summary>
    Property Breite() As Single
        Get
            Return i2
        End Get
        Set(ByVal value As Single)
            i2 = value
        End Set
    End Property

    Property Höhe() As Single
        Get
            Return i3
        End Get
        Set(ByVal value As Single)
            i3 = value
        End Set
    End Property

    ''' <summary>
    ''' Screen pixels per millimetre at zoom 1 (DpiX / 25.4).
    ''' </summary>
    Property x_mm() As Single
        Get
            Return i4
        End Get
        Set(ByVal value As Single)
            i4 = value
        End Set
    End Property

    Property y_mm() As Single
        Get
            Return i5
        End Get
        Set(ByVal value As Single)
            i5 = value
        End Set
    End Property

    ''' <summary>
    ''' Id (= slot) of the page shown. ClassDokument.seiteIndex sets it too.
    ''' </summary>
    Property Seiten_id() As Integer
        Get
            Return i6
        End Get
        Set(ByVal value As Integer)
            i6 = value
        End Set
    End Property

    ''' <summary>
    ''' Snap step in millimetres. The visible help grid uses prg.rasterLinieX/Y instead.
    ''' </summary>
    Property rasterX() As Single
        Get
            Return i7
        End Get
        Set(ByVal value As Single)
            i7 = value
        End Set
    End Property

    Property rasterY() As Single
        Get
            Return i8
        End Get
        Set(ByVal value As Single)
            i8 = value
        End Set
    End Property

    ''' <summary>
    ''' Thickness of the rulers in pixels.
    ''' </summary>
    Property Lineal_breite() As Integer
        Get
            Return i9
        End Get
        Set(ByVal value As Integer)
            i9 = value
        End Set
    End Property

    ''' <summary>
    ''' Marks the page's extent on the rulers.
    ''' </summary>
    Property Lineal_Color() As Color
        Get
            Return col1
        End Get
        Set(ByVal value As Color)
            col1 = value
        End Set
    End Property

    ''' <summary>
    ''' Colour of the margin guides.
    ''' </summary>
    Property Color() As Color
        Get
            Return col2
        End Get
        Set(ByVal value As Color)
            col2 = value
        End Set
    End Property

    ''' <summary>
    ''' Lays the view out again after Breite, Höhe, Zoom or x_mm changed, or the panel was resized,
    ''' and paints it.
    ''' </summary>
    Sub init()
        zoomLayout = 0
        paint()
    End Sub

    ''' <summary>
    ''' Draws the page Seiten_id with its frames, then the screen-only guides and the selection, into
    ''' a new bitmap for PictureBoxAnzeige, and redraws the rulers. Nothing is drawn while no
    ''' document or page exists.
    ''' </summary>
    Sub paint()
        Dim bild As Bitmap
        Dim g As Graphics
        Dim alt As Image
        Dim stift As Pen
        Dim dünn As Pen
        Dim pinsel As SolidBrush
        Dim r As RectangleF
        Dim wert As Single
        Dim intA, nr, a, b As Integer
        Dim punkt As Single

        ' ClassDokument.count is 0 until dokument(1) exists.
        If formmain Is Nothing Or ClassDokument.count < 1 Then Return
        If Seiten_id < 1 Or Seiten_id > ClassSeite.count Then Return
        If Zoom <= 0 Or Breite <= 0 Or Höhe <= 0 Then Return
        If Zoom <> zoomLayout Or Breite <> breiteLayout Or Höhe <> höheLayout Then ansichtAnpassen()

        bild = New Bitmap(formmain.PictureBoxAnzeige.Width, formmain.PictureBoxAnzeige.Height)
        ' With this resolution a millimetre in g is x_mm pixels, and the scale adds the zoom.
        ' libgdiplus (Mono) ignores PageScale, so the zoom is a world transform with PageScale 1.
        bild.SetResolution(x_mm * 25.4!, y_mm * 25.4!)
        g = Graphics.FromImage(bild)
        g.Clear(SystemColors.ControlDark)
        g.SmoothingMode = SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        g.PageUnit = GraphicsUnit.Millimeter
        g.TranslateTransform(seitenVersatz / x_mm, seitenVersatz / y_mm)
        g.ScaleTransform(Zoom, Zoom)

        ' Width 0 draws one pixel at every zoom.
        dünn = New Pen(System.Drawing.Color.Black, 0)
        g.FillRectangle(Brushes.White, 0, 0, Breite, Höhe)
        g.DrawRectangle(dünn, 0, 0, Breite, Höhe)
        dünn.Color = System.Drawing.Color.Gray
        If dokument(1).karteRund Then g.DrawEllipse(dünn, 0, 0, Breite, Höhe)

        seite(Seiten_id).paint(g)

        ' Guides come after the frames, which may cover the whole page.
        With seite(Seiten_id)
            If .randlinks > 0 Or .randoben > 0 Or .randrechts > 0 Or .randunten > 0 Then
                stift = New Pen(Me.Color, 0)
                stift.DashStyle = DashStyle.Dash
                g.DrawRectangle(stift, .randlinks, .randoben, Breite - .randlinks - .randrechts, Höhe - .randoben - .randunten)
                stift.Dispose()
            End If
        End With

        dünn.Color = System.Drawing.Color.LightGray
        If prg.RasterlinienAnzeigen Then
            If prg.rasterLinieX > 0 Then
                For wert = prg.rasterLinieX To Breite Step prg.rasterLinieX
                    g.DrawLine(dünn, wert, 0, wert, Höhe)
                Next
            End If
            If prg.rasterLinieY > 0 Then
                For wert = prg.rasterLinieY To Höhe Step prg.rasterLinieY
                    g.DrawLine(dünn, 0, wert, Breite, wert)
                Next
            End If
        End If

        ' The handles keep their screen size at every zoom.
        punkt = design.Ziehpunkt_größe / Zoom
        stift = New Pen(design.Ziehrahmen_farbe, design.Ziehrahmen_breite)
        pinsel = New SolidBrush(design.Ziehpunkt_farbe)
        dünn.Color = System.Drawing.Color.Silver
        For intA = 1 To seite(Seiten_id).rahmenAnzahl
            nr = rahmen(0).getIndex(seite(Seiten_id)(intA))
            If nr > 0 Then
                r = rahmen(nr).rect
                If prg.RahmenAlleAnzeigen Then g.DrawRectangle(dünn, r.X, r.Y, r.Width, r.Height)
                If rahmen(nr).selektiert Then
                    g.DrawRectangle(stift, r.X, r.Y, r.Width, r.Height)
                    ' Corners and edge midpoints.
                    For a = 0 To 2
                        For b = 0 To 2
                            If a <> 1 Or b <> 1 Then
                                g.FillRectangle(pinsel, r.X + r.Width * a / 2 - punkt / 2, r.Y + r.Height * b / 2 - punkt / 2, punkt, punkt)
                            End If
                        Next b
                    Next a
                End If
            End If
        Next intA
        stift.Dispose()
        pinsel.Dispose()
        dünn.Dispose()
        g.Dispose()

        ' PictureBoxAnzeige has no Paint handler, so the drawing must live in its Image.
        alt = formmain.PictureBoxAnzeige.Image
        formmain.PictureBoxAnzeige.Image = bild
        If Not IsNothing(alt) Then alt.Dispose()

        linealZeichnen(formmain.PictureBoxLinealx, True)
        linealZeichnen(formmain.PictureBoxLinealy, False)
    End Sub

    ''' <summary>
    ''' Sizes PictureBoxAnzeige to the page plus its border, centres it in PanelSeite while it is
    ''' smaller (otherwise AutoScroll takes over) and shows it with the rulers.
    ''' </summary>
    Private Sub ansichtAnpassen()
        Dim pxB, pxH As Integer

        pxB = CInt(Breite * x_mm * Zoom) + 2 * seitenVersatz
        pxH = CInt(Höhe * y_mm * Zoom) + 2 * seitenVersatz
        With formmain
            .PictureBoxLinealx.Height = Lineal_breite
            .PictureBoxLinealy.Width = Lineal_breite
            .PictureBoxAnzeige.Size = New Size(pxB, pxH)
            .PictureBoxAnzeige.Location = New Point(Math.Max(0, (.PanelSeite.ClientSize.Width - pxB) \ 2) + .PanelSeite.AutoScrollPosition.X, _
                                                    Math.Max(0, (.PanelSeite.ClientSize.Height - pxH) \ 2) + .PanelSeite.AutoScrollPosition.Y)
            .PictureBoxAnzeige.Visible = True
            .PictureBoxLinealx.Visible = True
            .PictureBoxLinealy.Visible = True
        End With
        zoomLayout = Zoom
        breiteLayout = Breite
        höheLayout = Höhe
    End Sub

    ''' <summary>
    ''' Draws one ruler: the page's extent in Lineal_Color, ticks every millimetre (tenth of an inch
    ''' in inch mode), longer ones every 5 and 10, and a label every 10 ticks. The zero sits at the
    ''' page edge as it is shown in PictureBoxAnzeige.
    ''' </summary>
    Private Sub linealZeichnen(ByVal p_lineal As PictureBox, ByVal p_waagerecht As Boolean)
        Dim bild As Bitmap
        Dim g As Graphics
        Dim alt As Image
        Dim ecke As Point
        Dim start, pxSchritt, pxLänge, pos, strich As Single
        Dim dicke, anzahl, i As Integer
        Dim schritt As Single = 1
        Dim schrift As Font
        Dim pinsel As SolidBrush

        If p_lineal.ClientSize.Width < 1 Or p_lineal.ClientSize.Height < 1 Then Return
        If prg.inch Then schritt = 2.54!

        ' The rulers and PanelSeite share one parent and the same 3D border, so the page corner in
        ' ruler pixels follows from their positions. PictureBoxAnzeige moves when PanelSeite scrolls.
        With formmain
            ecke = New Point(.PanelSeite.Left - p_lineal.Left + .PictureBoxAnzeige.Left + seitenVersatz, _
                             .PanelSeite.Top - p_lineal.Top + .PictureBoxAnzeige.Top + seitenVersatz)
        End With
        If p_waagerecht Then
            start = ecke.X
            pxLänge = Breite * x_mm * Zoom
            pxSchritt = schritt * x_mm * Zoom
            anzahl = CInt(Int(Breite / schritt))
            dicke = p_lineal.ClientSize.Height
        Else
            start = ecke.Y
            pxLänge = Höhe * y_mm * Zoom
            pxSchritt = schritt * y_mm * Zoom
            anzahl = CInt(Int(Höhe / schritt))
            dicke = p_lineal.ClientSize.Width
        End If

        bild = New Bitmap(p_lineal.ClientSize.Width, p_lineal.ClientSize.Height)
        g = Graphics.FromImage(bild)
        g.Clear(p_lineal.BackColor)
        schrift = New Font("Arial", 6)
        pinsel = New SolidBrush(Lineal_Color)
        If p_waagerecht Then
            g.FillRectangle(pinsel, start, 0, pxLänge, dicke)
        Else
            g.FillRectangle(pinsel, 0, start, dicke, pxLänge)
        End If

        For i = 0 To anzahl
            pos = start + i * pxSchritt
            If i Mod 10 = 0 Then
                strich = dicke / 2
            ElseIf i Mod 5 = 0 Then
                strich = dicke / 3
            Else
                strich = dicke / 6
            End If
            ' Single ticks are left out where they would run together.
            If strich < dicke / 3 And pxSchritt < 3 Then Continue For
            If p_waagerecht Then
                g.DrawLine(Pens.Black, pos, dicke - strich, pos, dicke)
                ' Labels too close for their width are kept only every 50 ticks.
                If i Mod 10 = 0 And (pxSchritt >= 2.5 Or i Mod 50 = 0) Then g.DrawString(CStr(If(prg.inch, i \ 10, i)), schrift, Brushes.Black, pos + 1, 0)
            Else
                g.DrawLine(Pens.Black, dicke - strich, pos, dicke, pos)
                If i Mod 10 = 0 And (pxSchritt >= 2.5 Or i Mod 50 = 0) Then g.DrawString(CStr(If(prg.inch, i \ 10, i)), schrift, Brushes.Black, 0, pos + 1)
            End If
        Next i
        schrift.Dispose()
        pinsel.Dispose()
        g.Dispose()

        alt = p_lineal.Image
        p_lineal.Image = bild
        If Not IsNothing(alt) Then alt.Dispose()
    End Sub

End Class
