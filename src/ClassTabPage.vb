' Keeps the state of two rows of owner-drawn tab buttons on formmain, paints them and switches
' them. The Rechts row is PictureBoxTabPage1–11 with PanelTabPage1–11, and the Links row is
' PictureBoxTabPageLinks1–6 with PanelTabPageLinks1–6. Captions are stored by index in two arrays
' filled through add and addLinks. Index 0 of the Rechts array is rewritten by TabPageStatusÄndern
' as the title. The paint methods combine a caption with the current selection index to pick a
' title look for button 0, a highlighted look for the selected button and a plain look for the
' rest. TabPageStatusÄndern decides which Rechts buttons, panels and menu items a status offers,
' selectButtonRechts and selectButtonLinks swap the visible panel, and optionenLinks loads page
' values and lays out the Links buttons for the running program.
Imports System.Drawing
Imports System.Drawing.Drawing2D 'Import de LinerarGradientBrush

Public Class ClassTabPage

    'Membervariablen 
    Private tab As MyTabpage
    ''' <summary>
    ''' Links status; in this class it is only read and written through its property.
    ''' </summary>
    Private tab2 As MyTabpage
    ''' <summary>
    ''' Selected indices of the Rechts (i1) and Links (i2) rows; both start at 0, so no button from
    ''' 1 up is drawn highlighted until a selection is made.
    ''' </summary>
    Private i1, i2 As Integer
    ''' <summary>
    ''' Caption arrays held per instance; they stay Nothing until the first add or addLinks, so the
    ''' indexers fail before that.
    ''' </summary>
    Private feld1(), feld2() As String
    ''' <summary>
    ''' Shared by all instances, unlike the caption arrays: the highest index filled so far by add
    ''' (share1) and by addLinks (share2).
    ''' </summary>
    Private Shared share1, share2 As Integer

    'Property für den agtuellen Status
    Property TabpageRechtsStatus() As ClassTabPage.MyTabpage
        Get
            Return tab
        End Get
        Set(ByVal Value As ClassTabPage.MyTabpage)
            tab = Value
        End Set
    End Property

    ''' <summary>
    ''' Links counterpart of the status property; no method in this class uses it.
    ''' </summary>
    Property TabpageLinksStatus() As ClassTabPage.MyTabpage
        Get
            Return tab2
        End Get
        Set(ByVal Value As ClassTabPage.MyTabpage)
            tab2 = Value
        End Set
    End Property

    'Property für den agtuell selektierten Button
    Property TabpageRechtsSelect() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            ' TabPageStatusÄndern assigns this directly without repainting, while
            ' selectButtonRechts assigns it and then refreshes the visible buttons.
            i1 = value
        End Set
    End Property

    ''' <summary>
    ''' Compared by TabButtonLinksPaint and changed by selectButtonLinks; optionenLinks relies on
    ''' its start value 0 so that its first selectButtonLinks call is not skipped.
    ''' </summary>
    Property TabpageLinksSelect() As Integer
        Get
            Return i2
        End Get
        Set(ByVal Value As Integer)
            i2 = Value
        End Set
    End Property

    'Member für die Anzahl der Rechte Buttons 
    Shared Property count() As Integer
        Get
            ' Because the backing field is Shared, the index continues across instances: after one
            ' instance has added three names, the next add on any other instance writes index 4.
            Return share1
        End Get
        Set(ByVal Value As Integer)
            share1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared like count, so addLinks on any instance advances the same counter.
    ''' </summary>
    Shared Property countLinks() As Integer
        Get
            Return share2
        End Get
        Set(ByVal Value As Integer)
            share2 = Value
        End Set
    End Property

    'Default Property für den Elementnamen 
    Default Property text(ByVal nr As Integer) As String
        Get
            ' Works through the Default keyword, so Me(n) and obj(n) both land here; it throws
            ' while feld1 is still Nothing or for an index above count + 1.
            Return feld1(nr)
        End Get
        Set(ByVal Value As String)
            feld1(nr) = Value
        End Set
    End Property

    'Property für den Elementnamen der Linken Buttons 
    Property textLinks(ByVal nr As Integer) As String
        Get
            ' Same bounds rule as the default indexer, against feld2 and countLinks + 1.
            Return feld2(nr)
        End Get
        Set(ByVal Value As String)
            feld2(nr) = Value
        End Set
    End Property

    'Methode zum Hinzufügen eines Elementnamens zu den Rechten Buttons 
    Sub add(ByVal buttonName As String)
        ' The counter rises before the store, so with count at 0 the first name lands at index 1
        ' and index 0 is left for the title text written by TabPageStatusÄndern.
        count = count + 1
        'Vergrößere das Array
        ReDim Preserve feld1(count + 1)
        ' ReDim Preserve above keeps earlier names and sets the upper bound to count + 1, one slot
        ' past the new name; the first add gives indices 0 to 2 with the name at 1.
        feld1(count) = buttonName
    End Sub

    'Methode zum Hinzufügen eines Elementnamens zu den Linken Buttons 
    Sub addLinks(ByVal buttonName As String)
        ' Same scheme as add: the first Links name goes to index 1 and feld2(0) is not filled
        ' here.
        countLinks = countLinks + 1
        'Vergrößere das Array
        ReDim Preserve feld2(countLinks + 1)
        feld2(countLinks) = buttonName
    End Sub

    'Methode zum zeichnen eines Nicht selektierten Button 
    Sub TabButtonPaint(ByVal gr As Graphics, ByVal größe As Size, ByVal text As String)
        ' Paints from the caption passed in, not from the stored arrays. It draws an
        ' OptionenColor2-to-OptionenColor1 vertical gradient, then the caption centred with two
        ' gray copies under a black one. The rectangle starts at 0,0, so gradient and text cover
        ' the whole size given.
        Dim rec As Rectangle = New Rectangle
        rec.Size = größe

        ' Font, brush and format are created per call and disposed at the end.
        Dim font As New Font("Arial", 10, FontStyle.Bold)

        'Hintergrund Zeichnen
        Dim lgp As New LinearGradientBrush(rec, design.OptionenColor2, design.OptionenColor1, LinearGradientMode.Vertical)
        gr.FillRectangle(lgp, rec)

        'Text mittig im Rechteck zeichnen
        Dim stf As New StringFormat()
        stf.LineAlignment = StringAlignment.Center
        stf.Alignment = StringAlignment.Center

        Dim Text1 As String = Me(1)

        'Schatten Text erstmal aus Arial schreiben
        Dim tempRec As Rectangle = rec
        tempRec.X += 1
        tempRec.Y += 1
        gr.DrawString(text, font, Brushes.Gray, sf.RecToRecF(tempRec), stf)
        ' The offsets accumulate on the same copy, so the second gray shadow sits 2 pixels right
        ' and down from the button origin.
        tempRec.X += 1
        tempRec.Y += 1
        gr.DrawString(text, font, Brushes.Gray, sf.RecToRecF(tempRec), stf)

        ' Drawn last at the unshifted rectangle so the black text lies above both shadows.
        gr.DrawString(text, font, Brushes.Black, sf.RecToRecF(rec), stf)
        font.Dispose()
        lgp.Dispose()
        stf.Dispose()

    End Sub

    'Methode zum zeichnen des RechtenTabPage Button wenn selektiert 
    Sub TabButtonPaint(ByVal gr As Graphics, ByVal größe As Size, ByVal button As Integer)
        ' Chooses one of three looks from the button index. Index 0 is always the title. Otherwise
        ' the index equal to TabpageRechtsSelect gets the orange highlight, and any other index
        ' the steel-blue one. Captions come from the default indexer, so button must be a filled
        ' index of feld1.
        Dim rec As Rectangle = New Rectangle
        rec.Size = größe
        ' Every path disposes this font: the title branch at its end, and the other two branches
        ' dispose it and create an identical one before drawing the caption.
        Dim font As New Font("Arial", 10, FontStyle.Bold)

        If button = 0 Then
            'Hintergrund des 1. Button  Zeichnen
            Dim lgp As New LinearGradientBrush(rec, design.ColorTitel1, design.ColorTitel2, LinearGradientMode.Vertical)
            ' With a triangular blend at 0.3, the gradient reaches ColorTitel2 at 30% of the
            ' height and returns to ColorTitel1 at the bottom.
            lgp.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp, rec)

            'Text mittig im Rechteck zeichnen
            gr.DrawRectangle(Pens.Black, rec)
            Dim stf As New StringFormat
            stf.LineAlignment = StringAlignment.Center
            stf.Alignment = StringAlignment.Center

            Dim Text1 As String = Me(1)

            'Schatten Text erstmal aus Arial schreiben
            Dim tempRec As Rectangle = rec
            tempRec.X += 1
            tempRec.Y += 1
            Dim brush As New SolidBrush(design.ColorTitelSchatten)
            ' The title caption is text(0), the value TabPageStatusÄndern writes for each status
            ' it handles.
            gr.DrawString(Me.text(button), font, brush, sf.RecToRecF(tempRec), stf)
            tempRec.X += 1
            tempRec.Y += 1
            gr.DrawString(Me.text(button), font, brush, sf.RecToRecF(tempRec), stf)

            'Text in Optionenfarbe ausgeben
            Dim b As New SolidBrush(design.ColorTitelText)
            gr.DrawString(Me.text(button), font, b, sf.RecToRecF(rec), stf)
            font.Dispose()
            lgp.Dispose()
            stf.Dispose()
            brush.Dispose()
            b.Dispose()

            ' Returning here keeps the title button from also getting the selected or plain
            ' background below.
            Exit Sub
        End If

        ' When TabpageRechtsSelect is 0, as after Startinfo, no button from 1 up matches, so every
        ' non-title button draws plain.
        If TabpageRechtsSelect = button Then

            'Hintergrund Zeichnen
            rec = New Rectangle(0, 0, größe.Width, größe.Height)
            Dim lgp As New LinearGradientBrush(rec, Color.LightGoldenrodYellow, Color.Orange, LinearGradientMode.Vertical)
            gr.FillRectangle(lgp, rec)

            'Kopfzeile Zeichnen
            font.Dispose()
            font = New Font("Arial", 10, FontStyle.Bold)
            'text mittig im Rechteck zeichnen
            Dim sf1 As New StringFormat
            sf1.LineAlignment = StringAlignment.Center
            sf1.Alignment = StringAlignment.Center
            ' The caption is drawn before the gloss layer, so the overlay below also lightens the
            ' upper part of the text.
            gr.DrawString(Me.text(button), font, Brushes.Black, rec, sf1)
            font.Dispose()
            sf1.Dispose()
            lgp.Dispose()

            'den oberen Teil als Kopffläche zeichnen
            rec.Height /= 1.4
            ' The division by 1.4 was rounded back to an integer, so a 28-pixel button gets a
            ' 20-pixel band at the top. The brush runs from fully transparent to white at alpha
            ' 170, and the triangular blend makes it brightest at 30% of that band and transparent
            ' again at both edges.
            Dim lgp1 As New LinearGradientBrush(rec, Color.FromArgb(0, 0, 0, 0), Color.FromArgb(170, 255, 255, 255), LinearGradientMode.Vertical)
            lgp1.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp1, rec)
            lgp1.Dispose()

        Else

            'Hintergrund Zeichnen
            rec = New Rectangle(0, 0, größe.Width, größe.Height)
            ' Same layering as the selected branch (background, caption, gloss band), only with
            ' steel-blue colours.
            Dim lgp As New LinearGradientBrush(rec, Color.LightSteelBlue, Color.SteelBlue, LinearGradientMode.Vertical)
            gr.FillRectangle(lgp, rec)

            'Kopfzeile Zeichnen
            font.Dispose()
            font = New Font("Arial", 10, FontStyle.Bold)

            'text mittig im Rechteck zeichnen
            Dim sf1 As New StringFormat
            sf1.LineAlignment = StringAlignment.Center
            sf1.Alignment = StringAlignment.Center
            gr.DrawString(Me.text(button), font, Brushes.Black, rec, sf1)
            font.Dispose()
            sf1.Dispose()
            lgp.Dispose()

            'den oberen Teil als Kopffläche zeichnen
            rec.Height /= 1.4
            Dim lgp1 As New LinearGradientBrush(rec, Color.FromArgb(0, 0, 0, 0), Color.FromArgb(170, 255, 255, 255), LinearGradientMode.Vertical)
            lgp1.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp1, rec)
            lgp1.Dispose()

        End If
    End Sub

    'Methode zum zeichnen des LinksTabPage Button wenn selektiert 
    Sub TabButtonLinksPaint(ByVal gr As Graphics, ByVal größe As Size, ByVal button As Integer)
        ' Links twin of the integer TabButtonPaint: the same three looks, but captions come from
        ' textLinks and the highlight follows TabpageLinksSelect.
        Dim rec As Rectangle = New Rectangle
        rec.Size = größe
        Dim font As New Font("Arial", 10, FontStyle.Bold)

        If button = 0 Then
            'Hintergrund des 1. Button  Zeichnen
            Dim lgp As New LinearGradientBrush(rec, design.ColorTitel1, design.ColorTitel2, LinearGradientMode.Vertical)
            lgp.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp, rec)

            'Text mittig im Rechteck zeichnen
            gr.DrawRectangle(Pens.Black, rec)
            Dim stf As New StringFormat
            stf.LineAlignment = StringAlignment.Center
            stf.Alignment = StringAlignment.Center

            Dim Text1 As String = Me(1)

            'Schatten Text erstmal aus Arial schreiben
            Dim tempRec As Rectangle = rec
            tempRec.X += 1
            tempRec.Y += 1
            Dim brush As New SolidBrush(design.ColorTitelSchatten)
            ' The Links title caption is feld2(0), an index that addLinks never fills.
            gr.DrawString(Me.textLinks(button), font, brush, sf.RecToRecF(tempRec), stf)
            tempRec.X += 1
            tempRec.Y += 1
            gr.DrawString(Me.textLinks(button), font, brush, sf.RecToRecF(tempRec), stf)

            'Text in Optionenfarbe ausgeben
            Dim b As New SolidBrush(design.ColorTitelText)
            gr.DrawString(Me.textLinks(button), font, b, sf.RecToRecF(rec), stf)
            font.Dispose()
            lgp.Dispose()
            stf.Dispose()
            brush.Dispose()
            b.Dispose()

            Exit Sub
        End If

        ' As on the Rechts side, a TabpageLinksSelect of 0 highlights no button from 1 up.
        If TabpageLinksSelect = button Then

            'Hintergrund Zeichnen
            rec = New Rectangle(0, 0, größe.Width, größe.Height)
            Dim lgp As New LinearGradientBrush(rec, Color.LightGoldenrodYellow, Color.Orange, LinearGradientMode.Vertical)
            gr.FillRectangle(lgp, rec)

            'Kopfzeile Zeichnen
            font.Dispose()
            font = New Font("Arial", 10, FontStyle.Bold)
            'text mittig im Rechteck zeichnen
            Dim sf1 As New StringFormat
            sf1.LineAlignment = StringAlignment.Center
            sf1.Alignment = StringAlignment.Center
            gr.DrawString(Me.textLinks(button), font, Brushes.Black, rec, sf1)
            font.Dispose()
            sf1.Dispose()
            lgp.Dispose()

            'den oberen Teil als Kopffläche zeichnen
            rec.Height /= 1.4
            ' Same gloss band as in TabButtonPaint: reduced height, transparent to alpha-170
            ' white, brightest at 30%.
            Dim lgp1 As New LinearGradientBrush(rec, Color.FromArgb(0, 0, 0, 0), Color.FromArgb(170, 255, 255, 255), LinearGradientMode.Vertical)
            lgp1.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp1, rec)
            lgp1.Dispose()

        Else

            'Hintergrund Zeichnen
            rec = New Rectangle(0, 0, größe.Width, größe.Height)
            Dim lgp As New LinearGradientBrush(rec, Color.LightSteelBlue, Color.SteelBlue, LinearGradientMode.Vertical)
            gr.FillRectangle(lgp, rec)

            'Kopfzeile Zeichnen
            font.Dispose()
            font = New Font("Arial", 10, FontStyle.Bold)

            'text mittig im Rechteck zeichnen
            Dim sf1 As New StringFormat
            sf1.LineAlignment = StringAlignment.Center
            sf1.Alignment = StringAlignment.Center
            gr.DrawString(Me.textLinks(button), font, Brushes.Black, rec, sf1)
            font.Dispose()
            sf1.Dispose()
            lgp.Dispose()

            'den oberen Teil als Kopffläche zeichnen
            rec.Height /= 1.4
            Dim lgp1 As New LinearGradientBrush(rec, Color.FromArgb(0, 0, 0, 0), Color.FromArgb(170, 255, 255, 255), LinearGradientMode.Vertical)
            lgp1.SetBlendTriangularShape(0.3)
            gr.FillRectangle(lgp1, rec)
            lgp1.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the Rechts button row, the opening panel, the title text and the edit menus for a
    ''' status. The guard makes a repeat call with the active status change nothing, not even the
    ''' localized title. Because tab starts as Startinfo, a first call with Startinfo on a new
    ''' instance also does nothing.
    ''' </summary>
    Sub TabPageStatusÄndern(ByVal status As ClassTabPage.MyTabpage)

        If Not status = TabpageRechtsStatus Then

            With formmain
                'alle Tabpage unsichtbar schalten
                .PictureBoxTabPage1.Visible = False
                .PictureBoxTabPage2.Visible = False
                .PictureBoxTabPage3.Visible = False
                .PictureBoxTabPage4.Visible = False
                .PictureBoxTabPage5.Visible = False
                .PictureBoxTabPage6.Visible = False
                .PictureBoxTabPage7.Visible = False
                .PictureBoxTabPage8.Visible = False
                .PictureBoxTabPage9.Visible = False
                .PictureBoxTabPage10.Visible = False
                .PictureBoxTabPage11.Visible = False

                'Sicherstellen das alle Buttons vorne sind, und dann in wird in der jeweiligen Case Anweisung nur noch der letzte sichtbar geschaltet  
                .PictureBoxTabPage1.BringToFront()
                .PictureBoxTabPage2.BringToFront()
                .PictureBoxTabPage3.BringToFront()
                .PictureBoxTabPage4.BringToFront()
                .PictureBoxTabPage5.BringToFront()
                .PictureBoxTabPage6.BringToFront()
                .PictureBoxTabPage7.BringToFront()
                .PictureBoxTabPage8.BringToFront()
                .PictureBoxTabPage9.BringToFront()
                .PictureBoxTabPage10.BringToFront()
                .PictureBoxTabPage11.BringToFront()

                'nur die Tabpage der jeweilige status anzeigen
                Select Case status
                    ' text(0) becomes the caption painted on the title button; writing it needs
                    ' feld1 to exist, so add must have run before.
                    Case ClassTabPage.MyTabpage.Schrift
                        'Der 1.Tabpage als letztes sichtbar machen
                        text(0) = sprache.GetString("Schrift")

                        .PictureBoxTabPage7.Visible = True
                        .PictureBoxTabPage6.Visible = True
                        .PictureBoxTabPage5.Visible = True
                        .PictureBoxTabPage4.Visible = True
                        .PictureBoxTabPage2.Visible = True
                        ' Button 1 is offered only when the current rahmen entry has an idSeite
                        ' other than -1; the same test gates the position menu item below.
                        If rahmen(ClassRahmen.index).idSeite <> -1 Then .PictureBoxTabPage1.Visible = True

                        ' Assigned directly rather than through selectButtonRechts, so no buttons
                        ' are refreshed and earlier panels are not hidden; BringToFront below puts
                        ' PanelTabPage2 above any that are still visible.
                        TabpageRechtsSelect = 2

                        'Die ersten Tabpages und die Menüleiste anzeigen 
                        .PanelTabPage2.Visible = True
                        .PanelTabPage2.BringToFront()


                        ' EditShape is set twice and the later False is what stays, while colour,
                        ' outline and text remain enabled.
                        .ToolStripMenuItemEditShape.Enabled = True
                        .ToolStripMenuItemEditColor.Enabled = True
                        .ToolStripMenuItemEditOutline.Enabled = True
                        .ToolStripMenuItemEditText.Enabled = True
                        .ToolStripMenuItemEditShape.Enabled = False
                        If rahmen(ClassRahmen.index).idSeite <> -1 Then .ToolStripMenuItemEditPosition.Enabled = True
                        .ToolStrip2.Visible = True

                    Case ClassTabPage.MyTabpage.Form
                        'Der 1.Tabpage als letztes sichtbar machen
                        text(0) = sprache.GetString("Form")

                        .PictureBoxTabPage7.Visible = True
                        .PictureBoxTabPage6.Visible = True
                        .PictureBoxTabPage5.Visible = True
                        .PictureBoxTabPage4.Visible = True
                        .PictureBoxTabPage3.Visible = True
                        If rahmen(ClassRahmen.index).idSeite <> -1 Then .PictureBoxTabPage1.Visible = True

                        If (sf.ProgrammName = "SF-Kalender") Then
                            TabpageRechtsSelect = 5
                            .PanelTabPage5.Visible = True
                            .PanelTabPage5.BringToFront()
                        Else
                            TabpageRechtsSelect = 3
                            .PanelTabPage3.Visible = True
                            .PanelTabPage3.BringToFront()
                        End If

                        ' For shapes the pattern is the reverse of Schrift: the text item is off
                        ' and EditShape ends enabled.
                        .ToolStripMenuItemEditShape.Enabled = True
                        .ToolStripMenuItemEditColor.Enabled = True
                        .ToolStripMenuItemEditOutline.Enabled = True
                        .ToolStripMenuItemEditText.Enabled = False
                        .ToolStripMenuItemEditShape.Enabled = True
                        If rahmen(ClassRahmen.index).idSeite <> -1 Then .ToolStripMenuItemEditPosition.Enabled = True

                    Case ClassTabPage.MyTabpage.Kalender
                        'Der 1.Tabpage als letztes sichtbar machen
                        text(0) = sprache.GetString("Kalender")
                        ' Kalender offers buttons 10, 9, 8 and 1, opens button 1 and turns every
                        ' edit item off.
                        TabpageRechtsSelect = 1
                        .PictureBoxTabPage10.Visible = True
                        .PictureBoxTabPage9.Visible = True
                        .PictureBoxTabPage8.Visible = True
                        .PictureBoxTabPage1.Visible = True
                        'Die ersten Tabpages und die Menüleiste anzeigen 
                        .PanelTabPage1.Visible = True
                        .PanelTabPage1.BringToFront()
                        .ToolStripMenuItemEditShape.Enabled = False
                        .ToolStripMenuItemEditColor.Enabled = False
                        .ToolStripMenuItemEditOutline.Enabled = False
                        .ToolStripMenuItemEditText.Enabled = False
                        .ToolStripMenuItemEditShape.Enabled = False
                        .ToolStripMenuItemEditPosition.Enabled = False

                    Case ClassTabPage.MyTabpage.Startinfo
                        'Der 1.Tabpage als letztes sichtbar machen
                        text(0) = sprache.GetString("Programminfo")
                        ' An index of 0 matches no button from 1 up, so nothing is highlighted;
                        ' all Rechts buttons stay hidden from the top of the method and only the
                        ' program info panel shows.
                        TabpageRechtsSelect = 0

                        'Die ersten Tabpages und die Menüleiste anzeigen 
                        .ToolStripMenuItemEditShape.Enabled = False
                        .ToolStripMenuItemEditColor.Enabled = False
                        .ToolStripMenuItemEditOutline.Enabled = False
                        .ToolStripMenuItemEditText.Enabled = False
                        .ToolStripMenuItemEditShape.Enabled = False
                        .ToolStripMenuItemEditPosition.Enabled = False
                        .PanelTabPageProgramminfo.Visible = True
                        .PanelTabPageProgramminfo.BringToFront()


                End Select

                ' A status with no Case above, such as Multi or Bild, leaves every Rechts button
                ' hidden and keeps text(0) and the selection unchanged, yet still passes through
                ' the steps from here on.
                If Not status = ClassTabPage.MyTabpage.Schrift Then .ToolStrip2.Visible = False
                ' Its items work only while it shows; the percent box keeps the state Load and the
                ' calendar font choice give it.
                For Each item As ToolStripItem In .ToolStrip2.Items
                    If item IsNot .ToolStripComboBoxFontGrößeProzent Then item.Enabled = (status = ClassTabPage.MyTabpage.Schrift)
                Next

                ' Only Startinfo turns the clipboard, delete, position, rotate and arrange
                ' commands off and clears ClassRahmen.selektiertRahmen; every other status turns
                ' them on and sets it.
                If Not status = ClassTabPage.MyTabpage.Startinfo Then
                    'Menü und Werkzeugleiste freischalten
                    .ToolStripMenuItemCut.Enabled = True
                    .MenuItemConAusschneiden.Enabled = True
                    .ToolStripMenuItemCopy.Enabled = True
                    .MenuItemConKopieren.Enabled = True
                    .ToolStripMenuItemDelete.Enabled = True
                    .MenuItemConlöschen.Enabled = True
                    .ToolStripMenuItemPosition.Enabled = True
                    .ToolStripMenuItemRotate.Enabled = True
                    .ToolStripMenuItemDouble.Enabled = True
                    .ToolStripMenuItemEdit.Enabled = True
                    .MenuItemConPosition.Enabled = True
                    .ToolStripMenuItemRotate.Enabled = True
                    .ToolStripButtonDelete.Enabled = True
                    .ToolStripButtonCopy.Enabled = True
                    .ToolStripButtonCenterH.Enabled = True
                    .ToolStripButtonCenterV.Enabled = True
                    .ToolStripButtonFront.Enabled = True
                    .ToolStripButtonBack.Enabled = True

                    ClassRahmen.selektiertRahmen = True

                Else
                    'Menüleiste wieder abschalten 
                    formmain.ToolStripMenuItemCut.Enabled = False
                    formmain.MenuItemConAusschneiden.Enabled = False
                    formmain.ToolStripMenuItemCopy.Enabled = False
                    formmain.MenuItemConKopieren.Enabled = False
                    formmain.ToolStripMenuItemDelete.Enabled = False
                    formmain.MenuItemConlöschen.Enabled = False
                    formmain.ToolStripMenuItemPosition.Enabled = False
                    formmain.ToolStripMenuItemRotate.Enabled = False
                    formmain.ToolStripMenuItemDouble.Enabled = False
                    formmain.ToolStripMenuItemEdit.Enabled = False
                    .MenuItemConPosition.Enabled = False
                    formmain.ToolStripButtonDelete.Enabled = False
                    formmain.ToolStripButtonCopy.Enabled = False
                    .ToolStripButtonCenterH.Enabled = False
                    .ToolStripButtonCenterV.Enabled = False
                    .ToolStripButtonFront.Enabled = False
                    .ToolStripButtonBack.Enabled = False
                    ClassRahmen.selektiertRahmen = False

                End If

                'Status festhalten
                TabpageRechtsStatus = status

                'TAbpage neu zeichnen 
                formmain.PictureBoxTabPageTitel.Refresh()

            End With
        End If
    End Sub

    'Methode zum hervorheben von TabpageRechtsButton durch Selektieren 
    Sub selectButtonRechts(ByVal button As Integer)

        ' Does nothing when the button is already selected. Otherwise the index is stored first,
        ' so each Refresh repaints a visible button against the new selection. Then every panel,
        ' the program info panel included, is hidden before the one for this index is shown.
        If Not TabpageRechtsSelect = button Then
            TabpageRechtsSelect = button
            With formmain

                If .PictureBoxTabPage1.Visible Then .PictureBoxTabPage1.Refresh()
                If .PictureBoxTabPage2.Visible Then .PictureBoxTabPage2.Refresh()
                If .PictureBoxTabPage3.Visible Then .PictureBoxTabPage3.Refresh()
                If .PictureBoxTabPage4.Visible Then .PictureBoxTabPage4.Refresh()
                If .PictureBoxTabPage5.Visible Then .PictureBoxTabPage5.Refresh()
                If .PictureBoxTabPage6.Visible Then .PictureBoxTabPage6.Refresh()
                If .PictureBoxTabPage7.Visible Then .PictureBoxTabPage7.Refresh()
                If .PictureBoxTabPage8.Visible Then .PictureBoxTabPage8.Refresh()
                If .PictureBoxTabPage9.Visible Then .PictureBoxTabPage9.Refresh()
                If .PictureBoxTabPage10.Visible Then .PictureBoxTabPage10.Refresh()
                If .PictureBoxTabPage11.Visible Then .PictureBoxTabPage11.Refresh()

                'alle Tabpage unsichtbar schalten
                If .PanelTabPage1.Visible Then .PanelTabPage1.Visible = False
                If .PanelTabPage2.Visible Then .PanelTabPage2.Visible = False
                If .PanelTabPage3.Visible Then .PanelTabPage3.Visible = False
                If .PanelTabPage4.Visible Then .PanelTabPage4.Visible = False
                If .PanelTabPage5.Visible Then .PanelTabPage5.Visible = False
                If .PanelTabPage6.Visible Then .PanelTabPage6.Visible = False
                If .PanelTabPage7.Visible Then .PanelTabPage7.Visible = False
                If .PanelTabPage8.Visible Then .PanelTabPage8.Visible = False
                If .PanelTabPage9.Visible Then .PanelTabPage9.Visible = False
                If .PanelTabPage10.Visible Then .PanelTabPage10.Visible = False
                If .PanelTabPage11.Visible Then .PanelTabPage11.Visible = False
                If .PanelTabPageProgramminfo.Visible Then .PanelTabPageProgramminfo.Visible = False

                'nur die Tabpage des jeweilige button anzeigen
                Select Case button
                    ' Indices 1 to 11 map to PanelTabPage1 to PanelTabPage11; 0 or any other value
                    ' leaves all panels hidden, though the selection is still stored.
                    Case 1
                        .PanelTabPage1.BringToFront()
                        .PanelTabPage1.Visible = True
                    Case 2
                        .PanelTabPage2.BringToFront()
                        .PanelTabPage2.Visible = True
                    Case 3
                        .PanelTabPage3.BringToFront()
                        .PanelTabPage3.Visible = True
                    Case 4
                        .PanelTabPage4.BringToFront()
                        .PanelTabPage4.Visible = True
                    Case 5
                        .PanelTabPage5.BringToFront()
                        .PanelTabPage5.Visible = True
                    Case 6
                        .PanelTabPage6.BringToFront()
                        .PanelTabPage6.Visible = True
                    Case 7
                        .PanelTabPage7.BringToFront()
                        .PanelTabPage7.Visible = True
                    Case 8
                        .PanelTabPage8.BringToFront()
                        .PanelTabPage8.Visible = True
                    Case 9
                        .PanelTabPage9.BringToFront()
                        .PanelTabPage9.Visible = True
                    Case 10
                        .PanelTabPage10.BringToFront()
                        .PanelTabPage10.Visible = True
                    Case 11
                        .PanelTabPage11.BringToFront()
                        .PanelTabPage11.Visible = True
                End Select
            End With
        End If
    End Sub

    'Methode zum hervorheben von TabpageLinksButton durch Selektieren 
    Sub selectButtonLinks(ByVal button As Integer)

        ' Links version for six buttons and panels: store the index, refresh the visible buttons,
        ' hide the six panels, then show the one for 1 to 6. The program info panel is not touched
        ' here, and values outside 1 to 6 leave no Links panel shown.
        If Not TabpageLinksSelect = button Then
            TabpageLinksSelect = button

            With formmain

                If .PictureBoxTabPageLinks1.Visible Then .PictureBoxTabPageLinks1.Refresh()
                If .PictureBoxTabPageLinks2.Visible Then .PictureBoxTabPageLinks2.Refresh()
                If .PictureBoxTabPageLinks3.Visible Then .PictureBoxTabPageLinks3.Refresh()
                If .PictureBoxTabpageLinks4.Visible Then .PictureBoxTabpageLinks4.Refresh()
                If .PictureBoxTabPageLinks5.Visible Then .PictureBoxTabPageLinks5.Refresh()
                If .PictureBoxTabPageLinks6.Visible Then .PictureBoxTabPageLinks6.Refresh()

                'alle Tabpage unsichtbar schalten
                If .PanelTabPageLinks1.Visible Then .PanelTabPageLinks1.Visible = False
                If .PanelTabPageLinks2.Visible Then .PanelTabPageLinks2.Visible = False
                If .PanelTabPageLinks3.Visible Then .PanelTabPageLinks3.Visible = False
                If .PanelTabPageLinks4.Visible Then .PanelTabPageLinks4.Visible = False
                If .PanelTabPageLinks5.Visible Then .PanelTabPageLinks5.Visible = False
                If .PanelTabPageLinks6.Visible Then .PanelTabPageLinks6.Visible = False


                'nur die Tabpage des jeweilige button anzeigen
                Select Case button
                    Case 1
                        .PanelTabPageLinks1.BringToFront()
                        .PanelTabPageLinks1.Visible = True
                    Case 2
                        .PanelTabPageLinks2.BringToFront()
                        .PanelTabPageLinks2.Visible = True
                    Case 3
                        .PanelTabPageLinks3.BringToFront()
                        .PanelTabPageLinks3.Visible = True
                    Case 4
                        .PanelTabPageLinks4.BringToFront()
                        .PanelTabPageLinks4.Visible = True
                    Case 5
                        .PanelTabPageLinks5.BringToFront()
                        .PanelTabPageLinks5.Visible = True
                    Case 6
                        .PanelTabPageLinks6.BringToFront()
                        .PanelTabPageLinks6.Visible = True

                End Select

            End With
        End If

    End Sub


    ''' <summary>
    ''' Shows the margins of the current page in the margin boxes. They are divided by 25.4 when
    ''' inches are chosen, so a margin of 25.4 appears as 1. NumericUpDown.Value throws if a result
    ''' lies outside the box's Minimum and Maximum.
    ''' </summary>
    Sub randAnzeigen()
        Dim teiler As Single = If(prg.inch, 25.4!, 1)
        ' The caller's optionenSetzen is saved and restored at the end, so the flag is True while
        ' the four boxes are written and back to its old value afterwards; if an assignment
        ' throws, the restore line is not reached.
        Dim setzen As Boolean = prg.optionenSetzen
        prg.optionenSetzen = True
        With formmain
            .NumericUpDownRandLinks.Value = seite(ClassSeite.index).randlinks / teiler
            .NumericUpDownRandOben.Value = seite(ClassSeite.index).randoben / teiler
            .NumericUpDownRandRechts.Value = seite(ClassSeite.index).randrechts / teiler
            .NumericUpDownRandUnten.Value = seite(ClassSeite.index).randunten / teiler
        End With
        prg.optionenSetzen = setzen
    End Sub

    'Methode zum öffnen eines neuen (leeren) Dokuments
    Sub optionenLinks()

        ' Fills the page and grid boxes and clears undo and redo for a fresh document. When at
        ' least one page exists, it then lays out the Links buttons for the running program and
        ' updates the page navigation texts.
        With formmain

            ' Set True here and still True after randAnzeigen, which restores the value it found;
            ' it drops to False only after the history is cleared.
            prg.optionenSetzen = True

            randAnzeigen()
            ' Grid values are shown unconverted also in inch mode.
            .NumericUpDownGridWidht.Value = prg.rasterLinieX
            .NumericUpDownGridHeight.Value = prg.rasterLinieY


            ' Both history lists are emptied and all four undo and redo controls disabled, so
            ' nothing from a previous document can be undone or redone.
            prg.listRedo.Clear()
            prg.listUndo.Clear()
            formmain.ToolStripButtonUndo.Enabled = False
            formmain.ToolStripMenuItemUndo.Enabled = False
            formmain.ToolStripMenuItemRedo.Enabled = False
            formmain.ToolStripButtonRedo.Enabled = False

        End With

        ' From here on the flag is False, so the card values written below are set with it off.
        prg.optionenSetzen = False

        With formmain

            'Umschalten auf die Startinfo und Menüleiste aktivieren
            If ClassSeite.count > 0 Then

                ' For SF-Visitenkarte and SF-Etikett the card size, spacing, count and margin
                ' boxes come from dokument(1); with no page at all this whole block is skipped.
                If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then
                    .NumericUpDownKarteBreite.Value = dokument(1).breite
                    .NumericUpDownKarteHöhe.Value = dokument(1).höhe
                    .NumericUpDownKarteAbstandX.Value = dokument(1).KarteAbstandX
                    .NumericUpDownKarteAbstandY.Value = dokument(1).KarteAbstandY
                    .NumericUpDownKarteAnzahlX.Value = dokument(1).KarteAnzahlX
                    .NumericUpDownKarteAnzahlY.Value = dokument(1).KarteAnzahlY
                    .NumericUpDownKarteRandLinks.Value = dokument(1).KarteRandlins
                    .NumericUpDownKarteRandOben.Value = dokument(1).KarteRandoben
                End If


                ' The buttons are laid out only while PictureBoxTabPageLinks1 is hidden, which in
                ' effect means the first call. For SF-Ordnerbeschriftung that button is hidden
                ' again below, so this block runs on every call for that program.
                If .PictureBoxTabPageLinks1.Visible = False Then
                    .PictureBoxTabPageLinks1.Visible = True
                    ' Resulting buttons per program: SF-Kalender 1 and 4; SF-Visitenkarte and
                    ' SF-Etikett 1 and 3; SF-Rechnung and SF-Briefkopf 1, 3 and 5;
                    ' SF-Ordnerbeschriftung only 6; any other name 1 and 2.
                    If Not sf.ProgrammName = "SF-Kalender" Then .PictureBoxTabPageLinks2.Visible = True
                    If sf.ProgrammName = "SF-Kalender" Then
                        .PictureBoxTabpageLinks4.Visible = True
                    End If

                    If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then
                        .PictureBoxTabPageLinks2.Visible = False
                        .PictureBoxTabPageLinks3.Visible = True
                    End If

                    If sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf" Then
                        .PictureBoxTabPageLinks2.Visible = False
                        .PictureBoxTabPageLinks3.Visible = True
                        .PictureBoxTabPageLinks5.Visible = True
                    End If
                    If sf.ProgrammName = "SF-Ordnerbeschriftung" Then
                        .PictureBoxTabPageLinks2.Visible = False
                        .PictureBoxTabPageLinks1.Visible = False
                        .PictureBoxTabPageLinks6.Visible = True
                    End If

                    ' Z-order is set for buttons 1 to 5 only; button 6 keeps its place.
                    .PictureBoxTabPageLinks1.BringToFront()
                    .PictureBoxTabPageLinks2.BringToFront()
                    .PictureBoxTabPageLinks3.BringToFront()
                    .PictureBoxTabpageLinks4.BringToFront()
                    .PictureBoxTabPageLinks5.BringToFront()

                    ' The same card values as above are written again, only on this first-layout
                    ' pass.
                    If sf.ProgrammName = "SF-Visitenkarte" Or sf.ProgrammName = "SF-Etikett" Then
                        .NumericUpDownKarteBreite.Value = dokument(1).breite
                        .NumericUpDownKarteHöhe.Value = dokument(1).höhe
                        .NumericUpDownKarteAbstandX.Value = dokument(1).KarteAbstandX
                        .NumericUpDownKarteAbstandY.Value = dokument(1).KarteAbstandY
                        .NumericUpDownKarteAnzahlX.Value = dokument(1).KarteAnzahlX
                        .NumericUpDownKarteAnzahlY.Value = dokument(1).KarteAnzahlY
                        .NumericUpDownKarteRandLinks.Value = dokument(1).KarteRandlins
                        .NumericUpDownKarteRandOben.Value = dokument(1).KarteRandoben
                    ElseIf sf.ProgrammName = "SF-Kalender" Then
                        ' The backside check box takes its value from dokument(1) before button 4
                        ' is opened.
                        .CheckBoxUseBackside.Checked = dokument(1).benutzeRückseite
                        ' selectButtonLinks acts only when the index differs from
                        ' TabpageLinksSelect, which starts at 0, so this first call opens the
                        ' panel; SF-Visitenkarte, SF-Etikett and unlisted programs get no Links
                        ' panel from this method.
                        selectButtonLinks(4)
                    ElseIf sf.ProgrammName = "SF-CDHülle" Then
                        selectButtonLinks(2)
                    ElseIf sf.ProgrammName = "SF-Ordnerbeschriftung" Then
                        selectButtonLinks(6)
                    ElseIf sf.ProgrammName = "SF-Rechnung" Or sf.ProgrammName = "SF-Briefkopf" Then
                        selectButtonLinks(5)

                    End If

                End If

                'Grösse der Dokumente neu setzen
                .ToolStripMenuItemFullSize.PerformClick()
                'Seitenzahl anzeigen
                .TextBoxSeitenzahl.Text = sprache.GetString("Seite") & " " & dokument(1).seiteIndex & " " & sprache.GetString("von") & " " & dokument(1).seiteAnzahl

                ' Navigation texts come from seiteIndex and seiteAnzahl: on page 3 of 5 the
                ' buttons read "2<" and ">4", on page 1 the back button reads "1", and on page 5
                ' the forward button reads "5".
                .ButtonSeiteVor.Text = (dokument(1).seiteIndex - 1).ToString & "<"
                If dokument(1).seiteIndex = 1 Then formmain.ButtonSeiteVor.Text = "1"
                .ButtonSeiteNach.Text = ">" & (dokument(1).seiteIndex + 1).ToString
                If dokument(1).seiteIndex = dokument(1).seiteAnzahl Then formmain.ButtonSeiteNach.Text = dokument(1).seiteAnzahl
                ' The page label is the localized text for the bezeichnung key of the seite entry
                ' at ClassSeite.index.
                .LabelSeitenbezeichnung.Text = sprache.GetString(seite(ClassSeite.index).bezeichnung)

            End If


        End With
    End Sub

    'Die 2 Seitenstatuse setzen auf dem leeren Dokument
    Enum MyTabpage
        ''' <summary>
        ''' Values run from 0 to 10 in declaration order, so Startinfo is what any unset MyTabpage
        ''' field holds. TabPageStatusÄndern has a Case only for Startinfo, Schrift, Form and
        ''' Kalender.
        ''' </summary>
        Startinfo
        Schrift
        Form
        Multi
        Seiteneinstellung
        Hintergrund
        Rahmen
        Bild
        Text
        Kalender
        RTF
    End Enum

End Class
