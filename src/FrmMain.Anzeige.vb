Imports CALVILIN.ModInit
Imports System.Drawing.Drawing2D

''' <summary>
''' The page view: zoom, pages, side panel buttons, grid and margins, and selecting, moving and
''' resizing frames with the mouse and the keys.
''' </summary>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' Values of mausstatus. Pressed becomes Verschieben or Größe with the first move, which records
    ' the undo entries once.
    Private Const mausFrei As Integer = 0
    Private Const mausGedrückt As Integer = 1
    Private Const mausVerschieben As Integer = 2
    Private Const mausGrößeGedrückt As Integer = 3
    Private Const mausGröße As Integer = 4
    Private Const mausGummiband As Integer = 5

    ''' <summary>
    ''' The zoom levels of the Ansicht menu, which ButtonZoomVor and ButtonZoomNach step through.
    ''' </summary>
    Private ReadOnly zoomStufen() As Single = {0.5!, 1, 1.5!, 2, 3, 4}

#Region "Zoom"
    ''' <summary>
    ''' Shows the page at p_zoom (1 = 100 %), kept between 10 and 400 %.
    ''' </summary>
    Private Sub zoomSetzen(ByVal p_zoom As Single)
        anzeige.Zoom = Math.Min(4, Math.Max(0.1!, p_zoom))
        TextBoxZoom.Text = "Zoom " + CStr(anzeige.Zoom * 100) + "%"
        anzeige.init()
    End Sub

    ''' <summary>
    ''' Fits the page into PanelSeite, by its width alone when p_breite is True.
    ''' </summary>
    Private Sub zoomEinpassen(ByVal p_breite As Boolean)
        Dim zoomX, zoomY As Single
        If anzeige.Breite <= 0 Or anzeige.Höhe <= 0 Then Exit Sub
        zoomX = (PanelSeite.ClientSize.Width - 2 * ClassAnzeige.seitenVersatz) / (anzeige.Breite * anzeige.x_mm)
        zoomY = (PanelSeite.ClientSize.Height - 2 * ClassAnzeige.seitenVersatz) / (anzeige.Höhe * anzeige.y_mm)
        ' Whole percents, so TextBoxZoom shows the zoom exactly.
        zoomSetzen(CSng(Math.Floor(If(p_breite, zoomX, Math.Min(zoomX, zoomY)) * 100) / 100))
    End Sub

    Private Sub ToolStripMenuItemZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemZ50.Click, ToolStripMenuItemZ100.Click, ToolStripMenuItemZ150.Click, ToolStripMenuItemZ200.Click, ToolStripMenuItemZ300.Click, ToolStripMenuItemZ400.Click
        ' The item names carry the percentage: ToolStripMenuItemZ150 is 150 %.
        zoomSetzen(CSng(Val(CType(sender, ToolStripItem).Name.Substring("ToolStripMenuItemZ".Length)) / 100))
    End Sub

    Private Sub ToolStripMenuItemZFullWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemZFullWidth.Click
        zoomEinpassen(True)
    End Sub

    Private Sub ToolStripMenuItemZFullSide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemZFullSide.Click, ButtonGanzeSeite.Click
        zoomEinpassen(False)
    End Sub

    Private Sub ToolStripMenuItemUpdateView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemUpdateView.Click
        anzeige.init()
    End Sub

    Private Sub ButtonZoomVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoomVor.Click
        ' The next smaller level; below 50 % nothing changes.
        For i As Integer = zoomStufen.Length - 1 To 0 Step -1
            If zoomStufen(i) < anzeige.Zoom - 0.001 Then
                zoomSetzen(zoomStufen(i))
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ButtonZoomNach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoomNach.Click
        For Each stufe As Single In zoomStufen
            If stufe > anzeige.Zoom + 0.001 Then
                zoomSetzen(stufe)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the first number in TextBoxZoom as a percentage; without one the box shows the zoom
    ''' again.
    ''' </summary>
    Private Sub TextBoxZoom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZoom.LostFocus
        Dim zahl As String = System.Text.RegularExpressions.Regex.Match(TextBoxZoom.Text, "\d+").Value
        zoomSetzen(If(zahl = "", anzeige.Zoom, CSng(Val(zahl) / 100)))
    End Sub

    Private Sub TextBoxZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxZoom.KeyDown
        If e.KeyCode = Keys.Enter Then TextBoxZoom_LostFocus(sender, e)
    End Sub
#End Region

#Region "Seiten"
    ''' <summary>
    ''' Shows page p_nr of dokument(1), kept within its pages, and updates the page captions.
    ''' </summary>
    Private Sub seiteZeigen(ByVal p_nr As Integer)
        If ClassSeite.count < 1 Then Exit Sub
        p_nr = Math.Min(dokument(1).seiteAnzahl, Math.Max(1, p_nr))
        rahmen(0).selektierenAlleAus()
        tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Startinfo)
        dokument(1).seiteIndex = p_nr
        anzeige.Breite = seite(p_nr).breite
        anzeige.Höhe = seite(p_nr).höhe
        anzeige.init()
        tab.optionenLinks()
    End Sub

    Private Sub ButtonSeiteVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSeiteVor.Click
        If ClassSeite.count > 0 Then seiteZeigen(dokument(1).seiteIndex - 1)
    End Sub

    Private Sub ButtonSeiteNach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSeiteNach.Click
        If ClassSeite.count > 0 Then seiteZeigen(dokument(1).seiteIndex + 1)
    End Sub

    ''' <summary>
    ''' Goes to the first number typed into TextBoxSeitenzahl; without one the caption is shown
    ''' again.
    ''' </summary>
    Private Sub TextBoxSeitenzahl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSeitenzahl.LostFocus
        Dim zahl As String = System.Text.RegularExpressions.Regex.Match(TextBoxSeitenzahl.Text, "\d+").Value
        If ClassSeite.count > 0 Then seiteZeigen(If(zahl = "", dokument(1).seiteIndex, CInt(Val(zahl))))
    End Sub

    Private Sub TextBoxSeitenzahl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSeitenzahl.KeyDown
        If e.KeyCode = Keys.Enter Then TextBoxSeitenzahl_LostFocus(sender, e)
    End Sub
#End Region

#Region "Seitenleisten"
    Private Sub PictureBoxTabPage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxTabPageTitel.Paint, PictureBoxTabPage1.Paint, PictureBoxTabPage2.Paint, PictureBoxTabPage3.Paint, PictureBoxTabPage4.Paint, PictureBoxTabPage5.Paint, PictureBoxTabPage6.Paint, PictureBoxTabPage7.Paint, PictureBoxTabPage8.Paint, PictureBoxTabPage9.Paint, PictureBoxTabPage10.Paint, PictureBoxTabPage11.Paint
        tab.TabButtonPaint(e.Graphics, CType(sender, Control).Size, buttonRechts(sender))
    End Sub

    Friend Sub PictureBoxTabPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxTabPageTitel.Click, PictureBoxTabPage1.Click, PictureBoxTabPage2.Click, PictureBoxTabPage3.Click, PictureBoxTabPage4.Click, PictureBoxTabPage5.Click, PictureBoxTabPage6.Click, PictureBoxTabPage7.Click, PictureBoxTabPage8.Click, PictureBoxTabPage9.Click, PictureBoxTabPage10.Click, PictureBoxTabPage11.Click
        tab.selectButtonRechts(buttonRechts(sender))
    End Sub

    Private Sub PictureBoxTabPageLinks_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxTabpageLinksTitel.Paint, PictureBoxTabPageLinks1.Paint, PictureBoxTabPageLinks2.Paint, PictureBoxTabPageLinks3.Paint, PictureBoxTabpageLinks4.Paint, PictureBoxTabPageLinks5.Paint, PictureBoxTabPageLinks6.Paint
        tab.TabButtonLinksPaint(e.Graphics, CType(sender, Control).Size, buttonLinks(sender))
    End Sub

    Friend Sub PictureBoxTabPageLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxTabpageLinksTitel.Click, PictureBoxTabPageLinks1.Click, PictureBoxTabPageLinks2.Click, PictureBoxTabPageLinks3.Click, PictureBoxTabpageLinks4.Click, PictureBoxTabPageLinks5.Click, PictureBoxTabPageLinks6.Click
        tab.selectButtonLinks(buttonLinks(sender))
    End Sub

    ''' <summary>
    ''' Button number of a right tab button as ClassTabPage counts them: 0 is the title.
    ''' </summary>
    Private Function buttonRechts(ByVal p_button As Object) As Integer
        Return Array.IndexOf(New Object() {PictureBoxTabPageTitel, PictureBoxTabPage1, PictureBoxTabPage2, PictureBoxTabPage3, PictureBoxTabPage4, PictureBoxTabPage5, PictureBoxTabPage6, PictureBoxTabPage7, PictureBoxTabPage8, PictureBoxTabPage9, PictureBoxTabPage10, PictureBoxTabPage11}, p_button)
    End Function

    Private Function buttonLinks(ByVal p_button As Object) As Integer
        Return Array.IndexOf(New Object() {PictureBoxTabpageLinksTitel, PictureBoxTabPageLinks1, PictureBoxTabPageLinks2, PictureBoxTabPageLinks3, PictureBoxTabpageLinks4, PictureBoxTabPageLinks5, PictureBoxTabPageLinks6}, p_button)
    End Function

    ''' <summary>
    ''' Panel background: a vertical blend from design.OptionenColor1 to OptionenColor2.
    ''' </summary>
    Private Sub PanelTabPage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTabPage2.Paint, PanelTabPage3.Paint, PanelTabPage4.Paint, PanelTabPage5.Paint, PanelTabPage6.Paint, PanelTabPage8.Paint, PanelTabPage9.Paint, PanelTabPage10.Paint, PanelTabPageProgramminfo.Paint, PanelTabPageRechts.Paint
        Dim fläche As Rectangle = CType(sender, Control).ClientRectangle
        If fläche.Width < 1 Or fläche.Height < 1 Then Exit Sub
        Using pinsel As New LinearGradientBrush(fläche, design.OptionenColor1, design.OptionenColor2, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(pinsel, fläche)
        End Using
    End Sub
#End Region

#Region "Hilfsgitter und Ränder"
    Private Sub ToolStripButtonGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonGrid.Click
        ' The button checks itself on click.
        prg.RasterlinienAnzeigen = ToolStripButtonGrid.Checked
        Check_Menue()
        anzeige.paint()
    End Sub

    Private Sub ToolStripMenuItemShowGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShowGrid.Click
        prg.RasterlinienAnzeigen = Not prg.RasterlinienAnzeigen
        Check_Menue()
        anzeige.paint()
    End Sub

    Private Sub ToolStripMenuItemSnapToGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSnapToGrid.Click
        prg.AusrichtenRasterlinien = Not prg.AusrichtenRasterlinien
        Check_Menue()
    End Sub

    Private Sub ToolStripMenuItemSnapTo1Mm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSnapTo1Mm.Click
        prg.AusrichtenMMRaster = Not prg.AusrichtenMMRaster
        Check_Menue()
    End Sub

    ''' <summary>
    ''' Leaving a box also takes a typed value that ValueChanged has not seen yet.
    ''' </summary>
    Private Sub NumericUpDownGrid_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownGridWidht.ValueChanged, NumericUpDownGridHeight.ValueChanged, NumericUpDownGridWidht.LostFocus, NumericUpDownGridHeight.LostFocus
        If prg.optionenSetzen Then Exit Sub
        prg.rasterLinieX = NumericUpDownGridWidht.Value
        prg.rasterLinieY = NumericUpDownGridHeight.Value
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' The boxes show the margins of the current page, in inches when prg.inch is on.
    ''' </summary>
    Private Sub NumericUpDownRand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRandLinks.ValueChanged, NumericUpDownRandOben.ValueChanged, NumericUpDownRandRechts.ValueChanged, NumericUpDownRandUnten.ValueChanged, NumericUpDownRandLinks.LostFocus, NumericUpDownRandOben.LostFocus, NumericUpDownRandRechts.LostFocus, NumericUpDownRandUnten.LostFocus
        If prg.optionenSetzen Or ClassSeite.count < 1 Then Exit Sub
        With seite(ClassSeite.index)
            .randlinks = NumericUpDownRandLinks.Value * prg.InchWert
            .randoben = NumericUpDownRandOben.Value * prg.InchWert
            .randrechts = NumericUpDownRandRechts.Value * prg.InchWert
            .randunten = NumericUpDownRandUnten.Value * prg.InchWert
        End With
        anzeige.paint()
    End Sub

    Private Sub GroupBoxSeitenränder_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBoxSeitenränder.Enter
        If ClassSeite.count > 0 Then tab.randAnzeigen()
    End Sub
#End Region

#Region "Maus und Tasten"
    ''' <summary>
    ''' Millimetres on the page of a pixel position in PictureBoxAnzeige.
    ''' </summary>
    Private Function seitenPunkt(ByVal p_px As Point) As PointF
        Return New PointF((p_px.X - ClassAnzeige.seitenVersatz) / (anzeige.x_mm * anzeige.Zoom), (p_px.Y - ClassAnzeige.seitenVersatz) / (anzeige.y_mm * anzeige.Zoom))
    End Function

    ''' <summary>
    ''' Rounds a length to the help grid or to anzeige.rasterX/Y (1 mm) when snapping is on.
    ''' </summary>
    Private Function rastern(ByVal p_wert As Single, ByVal p_waagerecht As Boolean) As Single
        Dim schritt As Single
        If prg.AusrichtenRasterlinien Then
            schritt = If(p_waagerecht, prg.rasterLinieX, prg.rasterLinieY)
        ElseIf prg.AusrichtenMMRaster Then
            schritt = If(p_waagerecht, anzeige.rasterX, anzeige.rasterY)
        End If
        If schritt <= 0 Then Return p_wert
        Return CSng(Math.Round(p_wert / schritt) * schritt)
    End Function

    ''' <summary>
    ''' Slots in rahmen of the selectable frames on the current page, back to front.
    ''' </summary>
    Private Function seitenRahmen() As List(Of Integer)
        Dim liste As New List(Of Integer)
        Dim nr As Integer
        If ClassSeite.count < 1 Then Return liste
        For i As Integer = 1 To seite(ClassSeite.index).rahmenAnzahl
            nr = rahmen(0).getIndex(seite(ClassSeite.index)(i))
            If nr > 0 AndAlso rahmen(nr).seleketierbar Then liste.Add(nr)
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Moves every selected frame of the page that is not verankert by p_dx, p_dy millimetres.
    ''' p_undo records each one first.
    ''' </summary>
    Private Sub auswahlVerschieben(ByVal p_dx As Single, ByVal p_dy As Single, ByVal p_undo As Boolean)
        For Each nr As Integer In seitenRahmen()
            If rahmen(nr).selektiert And Not rahmen(nr).verankert Then
                If p_undo Then prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, rahmen(nr).id, 0, 0)
                rahmen(nr).x += p_dx
                rahmen(nr).y += p_dy
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection and switches the right side back to the program info.
    ''' </summary>
    Private Sub auswahlAufheben()
        rahmen(0).selektierenAlleAus()
        tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Startinfo)
    End Sub

    ''' <summary>
    ''' A handle of a selected frame (steuerung_rahmen = 3 × column + row, 0 to 8 without the centre
    ''' 4) starts a resize, a frame selects it (Ctrl adds it) and starts a move, the empty page
    ''' starts a rubber band. A right click on a frame shows ContextMenu1. A verankert frame keeps
    ''' its position: only its right and bottom handles resize it, its other handles do nothing.
    ''' </summary>
    Friend Sub PictureBoxAnzeige_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxAnzeige.MouseDown
        Dim p As PointF = seitenPunkt(e.Location)
        Dim liste As List(Of Integer) = seitenRahmen()
        Dim punkt As Single = design.Ziehpunkt_größe / anzeige.Zoom
        Dim r As RectangleF

        If ClassSeite.count < 1 Then Exit Sub
        strg = (Control.ModifierKeys And Keys.Control) = Keys.Control
        steuerung_x = p.X
        steuerung_y = p.Y
        select_start = 0
        liste.Reverse()

        If e.Button = MouseButtons.Left And Not strg Then
            For Each nr As Integer In liste
                r = rahmen(nr).rect
                If rahmen(nr).selektiert Then
                    For a As Integer = 0 To 2
                        For b As Integer = 0 To 2
                            If (a <> 1 Or b <> 1) AndAlso Math.Abs(p.X - r.X - r.Width * a / 2) <= punkt AndAlso Math.Abs(p.Y - r.Y - r.Height * b / 2) <= punkt Then
                                ' A verankert frame's other handles do nothing; the press reaches no frame beneath.
                                If rahmen(nr).verankert And (a = 0 Or b = 0) Then Exit Sub
                                select_start = nr
                                steuerung_rahmen = 3 * a + b
                                rect_einfügen = r
                                mausstatus = mausGrößeGedrückt
                                Exit Sub
                            End If
                        Next b
                    Next a
                End If
            Next
        End If

        For Each nr As Integer In liste
            If rahmen(nr).rect.Contains(p) Then
                select_start = nr
                Exit For
            End If
        Next

        If select_start > 0 Then
            ' A click into the selection keeps it, so several frames move together.
            If Not strg And Not rahmen(select_start).selektiert Then rahmen(0).selektierenAlleAus()
            rahmen(select_start).selektiert = True
            rahmen(select_start).optionen()
            rect_einfügen = rahmen(select_start).rect
            If e.Button = MouseButtons.Left And Not rahmen(select_start).verankert Then mausstatus = mausGedrückt
        Else
            If Not strg Then auswahlAufheben()
            If e.Button = MouseButtons.Left Then
                mausstatus = mausGummiband
                rect_rubber = New Rectangle(e.Location, Size.Empty)
            End If
        End If
        anzeige.paint()
        ' The page takes the keys from a field that had them (PictureBoxAnzeige cannot take the
        ' focus), so the arrow keys then reach FrmMain_KeyDown.
        PanelSeite.Focus()
        If e.Button = MouseButtons.Right And select_start > 0 Then ContextMenu1.Show(PictureBoxAnzeige, e.Location)
    End Sub

    Friend Sub PictureBoxAnzeige_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxAnzeige.MouseMove
        Dim p As PointF = seitenPunkt(e.Location)
        Dim r As RectangleF = rect_einfügen
        Dim a, b As Integer

        PictureBoxLinealx.Invalidate()
        PictureBoxLinealy.Invalidate()
        ' A press without a move changes nothing and records no undo entry.
        If (mausstatus = mausGedrückt Or mausstatus = mausGrößeGedrückt) And p.X = steuerung_x And p.Y = steuerung_y Then Exit Sub

        Select Case mausstatus
            Case mausGedrückt, mausVerschieben
                ' The dragged frame's corner snaps; the others keep their distance to it.
                auswahlVerschieben(rastern(r.X + p.X - steuerung_x, True) - rahmen(select_start).x, _
                                   rastern(r.Y + p.Y - steuerung_y, False) - rahmen(select_start).y, mausstatus = mausGedrückt)
                mausstatus = mausVerschieben
                anzeige.paint()
            Case mausGrößeGedrückt, mausGröße
                If mausstatus = mausGrößeGedrückt Then prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, rahmen(select_start).id, 0, 0)
                mausstatus = mausGröße
                a = steuerung_rahmen \ 3
                b = steuerung_rahmen Mod 3
                ' The dragged edges follow the mouse, the opposite ones stay; at least 1 mm remains.
                If a = 0 Then r = RectangleF.FromLTRB(Math.Min(rastern(r.Left + p.X - steuerung_x, True), r.Right - 1), r.Top, r.Right, r.Bottom)
                If a = 2 Then r.Width = Math.Max(rastern(r.Right + p.X - steuerung_x, True), r.Left + 1) - r.Left
                If b = 0 Then r = RectangleF.FromLTRB(r.Left, Math.Min(rastern(r.Top + p.Y - steuerung_y, False), r.Bottom - 1), r.Right, r.Bottom)
                If b = 2 Then r.Height = Math.Max(rastern(r.Bottom + p.Y - steuerung_y, False), r.Top + 1) - r.Top
                ' A proportional frame dragged at a corner keeps its aspect ratio by its width.
                If rahmen(select_start).proportional And a <> 1 And b <> 1 Then
                    r = RectangleF.FromLTRB(r.Left, If(b = 0, r.Bottom - r.Width * rect_einfügen.Height / rect_einfügen.Width, r.Top), r.Right, _
                                            If(b = 0, r.Bottom, r.Top + r.Width * rect_einfügen.Height / rect_einfügen.Width))
                End If
                With rahmen(select_start)
                    .x = r.X
                    .y = r.Y
                    .breite = r.Width
                    .höhe = r.Height
                End With
                anzeige.paint()
            Case mausGummiband
                rect_rubber.Size = New Size(e.X - rect_rubber.X, e.Y - rect_rubber.Y)
                PictureBoxAnzeige.Invalidate()
        End Select
    End Sub

    ''' <summary>
    ''' Ends a move or resize and shows the new position; a rubber band selects the frames that lie
    ''' wholly inside it.
    ''' </summary>
    Friend Sub PictureBoxAnzeige_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxAnzeige.MouseUp
        Dim ecke1, ecke2 As PointF
        Dim band As RectangleF

        If mausstatus = mausGummiband Then
            ecke1 = seitenPunkt(rect_rubber.Location)
            ecke2 = seitenPunkt(rect_rubber.Location + rect_rubber.Size)
            band = RectangleF.FromLTRB(Math.Min(ecke1.X, ecke2.X), Math.Min(ecke1.Y, ecke2.Y), Math.Max(ecke1.X, ecke2.X), Math.Max(ecke1.Y, ecke2.Y))
            select_start = 0
            For Each nr As Integer In seitenRahmen()
                If band.Contains(rahmen(nr).rect) Then
                    rahmen(nr).selektiert = True
                    select_start = nr
                End If
            Next
            rect_rubber = Rectangle.Empty
        End If
        If mausstatus <> mausFrei And select_start > 0 Then rahmen(select_start).optionen()
        mausstatus = mausFrei
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Draws the rubber band over the page image.
    ''' </summary>
    Private Sub PictureBoxAnzeige_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxAnzeige.Paint
        If mausstatus <> mausGummiband Then Exit Sub
        Using stift As New Pen(design.Ziehrahmen_farbe)
            stift.DashStyle = DashStyle.Dash
            e.Graphics.DrawRectangle(stift, Rectangle.FromLTRB(Math.Min(rect_rubber.Left, rect_rubber.Right), Math.Min(rect_rubber.Top, rect_rubber.Bottom), _
                                                               Math.Max(rect_rubber.Left, rect_rubber.Right), Math.Max(rect_rubber.Top, rect_rubber.Bottom)))
        End Using
    End Sub

    Private Sub PictureBoxAnzeige_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxAnzeige.LostFocus
        ' A drag cut off (for example by a dialog) ends where it is.
        If mausstatus <> mausFrei Then PictureBoxAnzeige_MouseUp(sender, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
    End Sub

    Private Sub PanelSeite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelSeite.Click
        ' A click on the grey area beside the page clears the selection.
        If ClassSeite.count < 1 Then Exit Sub
        auswahlAufheben()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Marks the mouse position on the rulers in anzeige.Color while the mouse is over the page.
    ''' </summary>
    Private Sub PictureBoxLineal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxLinealx.Paint, PictureBoxLinealy.Paint
        Dim lineal As Control = CType(sender, Control)
        Dim stelle As Point = lineal.PointToClient(Control.MousePosition)
        If Not PictureBoxAnzeige.Visible OrElse Not PictureBoxAnzeige.ClientRectangle.Contains(PictureBoxAnzeige.PointToClient(Control.MousePosition)) Then Exit Sub
        Using stift As New Pen(anzeige.Color)
            If lineal Is PictureBoxLinealx Then
                e.Graphics.DrawLine(stift, stelle.X, 0, stelle.X, lineal.Height)
            Else
                e.Graphics.DrawLine(stift, 0, stelle.Y, lineal.Width, stelle.Y)
            End If
        End Using
    End Sub

    Private Sub PictureBoxLineal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLinealx.Click, PictureBoxLinealy.Click
        ' A click on a ruler switches the help grid, whose lines run from the rulers.
        ToolStripMenuItemShowGrid.PerformClick()
    End Sub

    ''' <summary>
    ''' The arrow keys would move the focus between controls before KeyDown sees them, so they are
    ''' handed to FrmMain_KeyDown here first.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim taste As New KeyEventArgs(keyData)
        If keyData >= Keys.Left And keyData <= Keys.Down Then FrmMain_KeyDown(Me, taste)
        Return taste.Handled OrElse MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' KeyPreview is on: the arrow keys move the selection by 1 mm (by the grid while snapping to it)
    ''' and Delete deletes it, unless a text or list field has the focus.
    ''' </summary>
    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim feld As Control = ActiveControl
        Dim dx, dy As Single

        Do While TypeOf feld Is ContainerControl AndAlso CType(feld, ContainerControl).ActiveControl IsNot Nothing
            feld = CType(feld, ContainerControl).ActiveControl
        Loop
        If TypeOf feld Is TextBoxBase Or TypeOf feld Is ListControl Or Not ClassRahmen.selektiertRahmen Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                dx = If(prg.AusrichtenRasterlinien, prg.rasterLinieX, 1) * If(e.KeyCode = Keys.Left, -1, 1)
            Case Keys.Up, Keys.Down
                dy = If(prg.AusrichtenRasterlinien, prg.rasterLinieY, 1) * If(e.KeyCode = Keys.Up, -1, 1)
            Case Keys.Delete
                löschen()
                e.Handled = True
                Exit Sub
            Case Else
                Exit Sub
        End Select
        auswahlVerschieben(dx, dy, True)
        anordnenFertig()
        e.Handled = True
    End Sub
#End Region

End Class
