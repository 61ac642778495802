''' <summary>
''' Arranging frames: the Bearbeiten menu, ContextMenu1, the matching toolbar buttons and the
''' position page. The commands work on the selected frames of the current page; every change is
''' recorded with prg.undoAdd before it is made.
''' </summary>
Partial Public Class FrmMain

#Region "Auswahl"
    ''' <summary>
    ''' The selected frames of the current page in slot order. Calendar child frames sit on no page
    ''' and are never among them. Nothing is selected after a new document, a load or a page change,
    ''' so optionenLinks' click on Volle Größe changes nothing there.
    ''' </summary>
    Private Function rahmenAuswahl() As List(Of ClassRahmen)
        Dim liste As New List(Of ClassRahmen)
        For cx = 1 To ClassRahmen.count
            If rahmen(cx).selektiert And rahmen(cx).idSeite = ClassSeite.index Then liste.Add(rahmen(cx))
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Paints the page again and shows the current frame's values on the position page.
    ''' </summary>
    Private Sub anordnenFertig()
        If ClassRahmen.index > 0 Then rahmen(ClassRahmen.index).optionen()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Sets the width; a proportional frame keeps its ratio.
    ''' </summary>
    Private Sub breiteSetzen(ByVal r As ClassRahmen, ByVal wert As Single)
        If r.proportional And r.breite > 0 Then r.höhe = r.höhe * wert / r.breite
        r.breite = wert
    End Sub

    ''' <summary>
    ''' Sets the height; a proportional frame keeps its ratio.
    ''' </summary>
    Private Sub höheSetzen(ByVal r As ClassRahmen, ByVal wert As Single)
        If r.proportional And r.höhe > 0 Then r.breite = r.breite * wert / r.höhe
        r.höhe = wert
    End Sub
#End Region

#Region "Position"
    ''' <summary>
    ''' Aligns the selected frames to the page inside its margins: L left, R right, O top, U bottom,
    ''' H centred horizontally, V centred vertically, G full size. Anchored frames stay.
    ''' </summary>
    Private Sub seiteAusrichten(ByVal wie As Char)
        With seite(ClassSeite.index)
            For Each r In rahmenAuswahl()
                If r.verankert Then Continue For
                prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, r.id, 0, 0)
                Select Case wie
                    Case "L"c : r.x = .randlinks
                    Case "R"c : r.x = .breite - .randrechts - r.breite
                    Case "O"c : r.y = .randoben
                    Case "U"c : r.y = .höhe - .randunten - r.höhe
                    Case "H"c : r.x = (.randlinks + .breite - .randrechts - r.breite) / 2
                    Case "V"c : r.y = (.randoben + .höhe - .randunten - r.höhe) / 2
                    Case "G"c
                        ' A proportional frame grows until one side meets the margins.
                        breiteSetzen(r, .breite - .randlinks - .randrechts)
                        If r.höhe > .höhe - .randoben - .randunten Or Not r.proportional Then höheSetzen(r, .höhe - .randoben - .randunten)
                        r.x = .randlinks
                        r.y = .randoben
                End Select
            Next
        End With
        anordnenFertig()
    End Sub

    Private Sub PositionLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLeft.Click, MenuItemConLeft.Click, LinkLabelLinks.LinkClicked
        seiteAusrichten("L"c)
    End Sub

    Private Sub PositionRechts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRight.Click, MenuItemConRight.Click, LinkLabelRechts.LinkClicked
        seiteAusrichten("R"c)
    End Sub

    Private Sub PositionOben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTop.Click, MenuItemConTop.Click, LinkLabelOben.LinkClicked
        seiteAusrichten("O"c)
    End Sub

    Private Sub PositionUnten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemButton.Click, MenuItem19.Click, LinkLabelUnten.LinkClicked
        seiteAusrichten("U"c)
    End Sub

    Private Sub PositionHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCenterH.Click, MenuItemConHor.Click, ToolStripButtonCenterH.Click, LinkLabelHöhezentrieren.LinkClicked
        seiteAusrichten("H"c)
    End Sub

    Private Sub PositionVertikal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCenterV.Click, MenuItemConVert.Click, ToolStripButtonCenterV.Click, LinkLabelBreitezentrieren.LinkClicked
        seiteAusrichten("V"c)
    End Sub

    Private Sub PositionVolleGröße_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemFullSize.Click, MenuItemConFullSize.Click, LinkLabelVolleGröße.LinkClicked
        seiteAusrichten("G"c)
    End Sub

    Private Sub ToolStripMenuItemEditPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditPosition.Click
        tab.selectButtonRechts(1)
    End Sub

    ''' <summary>
    ''' Position and size boxes, shown in inches when prg.inch is on, as ClassRahmen.optionen fills
    ''' them. An anchored frame keeps its place.
    ''' </summary>
    Private Sub NumericUpDownRahmen_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRahmenLinks.ValueChanged, NumericUpDownRahmenOben.ValueChanged, NumericUpDownRahmenBreite.ValueChanged, NumericUpDownRahmenHöhe.ValueChanged
        If prg.optionenSetzen Or ClassRahmen.index < 1 Then Exit Sub
        Dim r As ClassRahmen = rahmen(ClassRahmen.index)
        Dim wert As Single = CSng(CType(sender, NumericUpDown).Value) * prg.InchWert
        If Not (r.verankert And (sender Is NumericUpDownRahmenLinks Or sender Is NumericUpDownRahmenOben)) Then
            prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, r.id, 0, 0)
            If sender Is NumericUpDownRahmenLinks Then r.x = wert
            If sender Is NumericUpDownRahmenOben Then r.y = wert
            If sender Is NumericUpDownRahmenBreite Then breiteSetzen(r, wert)
            If sender Is NumericUpDownRahmenHöhe Then höheSetzen(r, wert)
        End If
        anordnenFertig()
    End Sub

    Private Sub NumericUpDownRahmenLinks_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRahmenLinks.LostFocus
        ' Reading Value takes over a typed number, which raises ValueChanged.
        Dim wert As Decimal = NumericUpDownRahmenLinks.Value
    End Sub

    Private Sub NumericUpDownWinkelSchrift_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownWinkelSchrift.ValueChanged
        If prg.optionenSetzen Or ClassRahmen.index < 1 Then Exit Sub
        Dim r As ClassRahmen = rahmen(ClassRahmen.index)
        If r.typ = ClassRahmen.MyRahmentyp.Schrift Then
            prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, r.id, 0, 0)
            schrift(schrift(0).getIndex(r.id)).winkel = CInt(NumericUpDownWinkelSchrift.Value)
        ElseIf r.typ = ClassRahmen.MyRahmentyp.Form Then
            prg.undoAdd(ClassProgramm.MyUndotyp.Formänderung, r.id, 0, 0)
            formen(formen(0).getIndex(r.id)).winkel = CInt(NumericUpDownWinkelSchrift.Value)
        End If
        anzeige.paint()
    End Sub

    Private Sub CheckBoxRahmen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVerschiebbar.CheckedChanged, CheckBoxProportional.CheckedChanged, CheckBoxLöschbar.CheckedChanged
        If prg.optionenSetzen Or ClassRahmen.index < 1 Then Exit Sub
        With rahmen(ClassRahmen.index)
            .verankert = CheckBoxVerschiebbar.Checked
            .proportional = CheckBoxProportional.Checked
            .löschbar = CheckBoxLöschbar.Checked
        End With
    End Sub
#End Region

#Region "Ebenen"
    ''' <summary>
    ''' Moves the selected frames in the current page's drawing order with one of ClassGruppe's
    ''' z-order methods.
    ''' </summary>
    Private Sub ebeneÄndern(ByVal aktion As Action(Of ClassGruppe, Integer))
        For Each r In rahmenAuswahl()
            prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, r.id, 0, 0)
            aktion(seite(ClassSeite.index).reihenfolge(), r.id)
        Next
        anordnenFertig()
    End Sub

    Private Sub NachVorne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMoveToFront.Click, MenuItemConFront.Click, ToolStripButtonFront.Click, LinkLabelVordergrund.LinkClicked
        ebeneÄndern(Sub(g, id) g.rahmenBringToFront(id))
    End Sub

    Private Sub NachHinten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMoveToBack.Click, MenuItemConBack.Click, ToolStripButtonBack.Click, LinkLabelHintergrund.LinkClicked
        ebeneÄndern(Sub(g, id) g.rahmenBringToBack(id))
    End Sub

    Private Sub EineEbeneVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOneStepFront.Click, MenuItemConOneFront.Click, LinkLabelEinsvorne.LinkClicked
        ebeneÄndern(Sub(g, id) g.rahmenBringForward(id))
    End Sub

    Private Sub EineEbeneZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOneStepBack.Click, MenuItemConOneBack.Click, LinkLabelEinshinten.LinkClicked
        ebeneÄndern(Sub(g, id) g.rahmenBringBackward(id))
    End Sub
#End Region

#Region "Gruppe"
    ''' <summary>
    ''' Aligns or sizes the other selected frames to the first one: L left, R right, O top, U bottom
    ''' edge, H same height, B same width. Anchored frames stay.
    ''' </summary>
    Private Sub gruppeAusrichten(ByVal wie As Char)
        Dim liste As List(Of ClassRahmen) = rahmenAuswahl()
        If liste.Count < 2 Then Exit Sub
        Dim erster As ClassRahmen = liste(0)
        For Each r In liste.Skip(1)
            If r.verankert Then Continue For
            prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, r.id, 0, 0)
            Select Case wie
                Case "L"c : r.x = erster.x
                Case "R"c : r.x = erster.x + erster.breite - r.breite
                Case "O"c : r.y = erster.y
                Case "U"c : r.y = erster.y + erster.höhe - r.höhe
                Case "H"c : höheSetzen(r, erster.höhe)
                Case "B"c : breiteSetzen(r, erster.breite)
            End Select
        Next
        anordnenFertig()
    End Sub

    Private Sub GruppeLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupLeft.Click, MenuItemConGroupLeft.Click
        gruppeAusrichten("L"c)
    End Sub

    Private Sub GruppeRechts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupRight.Click, MenuItemConGroupRight.Click
        gruppeAusrichten("R"c)
    End Sub

    Private Sub GruppeOben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupTop.Click, MenuItemConGroupTop.Click
        gruppeAusrichten("O"c)
    End Sub

    Private Sub GruppeUnten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupButton.Click, MenuItemConGroupButton.Click
        gruppeAusrichten("U"c)
    End Sub

    Private Sub GruppeHöhe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupHeight.Click, MenuItemConGroupHeight.Click
        gruppeAusrichten("H"c)
    End Sub

    Private Sub GruppeBreite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemGroupWidht.Click, MenuItemConGroupWidht.Click
        gruppeAusrichten("B"c)
    End Sub
#End Region

#Region "Drehen"
    ''' <summary>
    ''' Turns the content of the selected frames by 90 degrees: a text's drehung90 runs 0, 90, 180,
    ''' 270. Shapes and calendars draw winkel, counter-clockwise, so they turn by it the other way.
    ''' </summary>
    Private Sub drehen(ByVal grad As Integer)
        For Each r In rahmenAuswahl()
            Select Case r.typ
                Case ClassRahmen.MyRahmentyp.Schrift
                    prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, r.id, 0, 0)
                    With schrift(schrift(0).getIndex(r.id))
                        .drehung90 = (.drehung90 + grad) Mod 360
                    End With
                Case ClassRahmen.MyRahmentyp.Form
                    prg.undoAdd(ClassProgramm.MyUndotyp.Formänderung, r.id, 0, 0)
                    With formen(formen(0).getIndex(r.id))
                        .winkel = (.winkel + 360 - grad) Mod 360
                    End With
                Case ClassRahmen.MyRahmentyp.Kalender
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, r.id, 0, 0)
                    With kalender(kalender(0).getIndex(r.id))
                        .winkel = (.winkel + 360 - grad) Mod 360
                    End With
            End Select
        Next
        anordnenFertig()
    End Sub

    Private Sub ToolStripMenuItemRotateLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRotateLeft.Click
        drehen(270)
    End Sub

    Private Sub ToolStripMenuItemRotateRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRotateRight.Click
        drehen(90)
    End Sub
#End Region

#Region "Zwischenablage"
    ''' <summary>
    ''' Puts copies {frame, content} of the selected frames into ziel. A calendar's content is bound
    ''' to its own child frames, so copies of those come along as a third part, in slot order.
    ''' </summary>
    Private Sub kopieren(ByVal ziel As ArrayList)
        ziel.Clear()
        For Each r In rahmenAuswahl()
            ziel.Add(teilKopieren(r))
        Next
    End Sub

    Private Function teilKopieren(ByVal r As ClassRahmen) As Object()
        Select Case r.typ
            Case ClassRahmen.MyRahmentyp.Schrift : Return New Object() {r.copy(), schrift(0).copy(schrift(schrift(0).getIndex(r.id)))}
            Case ClassRahmen.MyRahmentyp.Form : Return New Object() {r.copy(), formen(0).copy(formen(formen(0).getIndex(r.id)))}
            Case Else : Return New Object() {r.copy(), kalender(0).copy(kalender(kalender(0).getIndex(r.id))),
                                             rahmen.Where(Function(k) k.idSeite = -1 And k.idGruppenRahmen = r.id).Select(AddressOf teilKopieren).ToArray()}
        End Select
    End Function

    ''' <summary>
    ''' Makes a new frame on the current page from each copy in quelle, 5 mm further right and down,
    ''' and selects the new frames. The copies move on too, so the next paste lands further on.
    ''' </summary>
    Private Sub einfügen(ByVal quelle As ArrayList)
        If ClassSeite.index < 1 Or quelle.Count = 0 Then Exit Sub
        rahmen(0).selektierenAlleAus()
        For Each teil As Object() In quelle
            Dim vorlage As ClassRahmen = CType(teil(0), ClassRahmen)
            vorlage.x += 5
            vorlage.y += 5
            Dim id As Integer = seite(ClassSeite.index).addRahmen(vorlage.typ)
            teilEinsetzen(teil, id)
            With rahmen(rahmen(0).getIndex(id))
                .idSeite = ClassSeite.index
                .löschbar = True
                .selektiert = True
            End With
            prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenneu, id, 0, 0)
            rahmen(rahmen(0).getIndex(id)).optionen()
        Next
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Puts copies of a part from teilKopieren into the new frame with this id and its content. A
    ''' new calendar keeps the child frames addRahmen made for it (its Id properties); they take
    ''' over the copied child parts in slot order.
    ''' </summary>
    Private Sub teilEinsetzen(ByVal teil As Object(), ByVal id As Integer)
        Dim pos As Integer = rahmen(0).getIndex(id)
        Dim gruppe As Integer = rahmen(pos).idGruppenRahmen
        rahmen(pos) = CType(teil(0), ClassRahmen).copy()
        rahmen(pos).id = id
        rahmen(pos).idGruppenRahmen = gruppe
        ' The content copies carry the old id, so the slot is found before they replace it.
        If TypeOf teil(1) Is ClassSchrift Then
            pos = schrift(0).getIndex(id)
            schrift(pos) = schrift(0).copy(CType(teil(1), ClassSchrift))
            schrift(pos).id = id
        ElseIf TypeOf teil(1) Is ClassForm Then
            pos = formen(0).getIndex(id)
            formen(pos) = formen(0).copy(CType(teil(1), ClassForm))
            formen(pos).id = id
        Else
            pos = kalender(0).getIndex(id)
            Dim neu As ClassKalender = kalender(0).copy(CType(teil(1), ClassKalender))
            For Each eigenschaft In GetType(ClassKalender).GetProperties().Where(Function(e) e.Name.StartsWith("id", StringComparison.OrdinalIgnoreCase))
                eigenschaft.SetValue(neu, eigenschaft.GetValue(kalender(pos), Nothing), Nothing)
            Next
            kalender(pos) = neu
            Dim kinder() As ClassRahmen = rahmen.Where(Function(k) k.idSeite = -1 And k.idGruppenRahmen = id).ToArray()
            For k = 0 To kinder.Length - 1
                teilEinsetzen(CType(teil(2), Object())(k), kinder(k).id)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected frames that are löschbar, with their content.
    ''' </summary>
    Private Sub löschen()
        For Each r In rahmenAuswahl()
            If r.löschbar Then
                prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenlöschung, r.id, 0, 0)
                rahmen(0).delete(r.id)
            End If
        Next
        ' With the current frame gone the right side goes back to the program info.
        If ClassRahmen.index = 0 Then tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Startinfo)
        anordnenFertig()
    End Sub

    Private Sub Ausschneiden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCut.Click, MenuItemConAusschneiden.Click
        Kopieren_Click(sender, e)
        löschen()
    End Sub

    Private Sub Kopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCopy.Click, MenuItemConKopieren.Click, ToolStripButtonCopy.Click
        kopieren(prg.listClipboard)
        ToolStripButtonPaste.Enabled = prg.listClipboard.Count > 0
    End Sub

    Private Sub Einfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPaste.Click, ToolStripButtonPaste.Click
        einfügen(prg.listClipboard)
    End Sub

    Private Sub Verdoppeln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDouble.Click, MenuItemConverdoppeln.Click
        ' Through a list of its own, so the clipboard is kept.
        Dim liste As New ArrayList
        kopieren(liste)
        einfügen(liste)
    End Sub

    Private Sub Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDelete.Click, MenuItemConlöschen.Click, ToolStripButtonDelete.Click, LinkLabel5.LinkClicked
        löschen()
    End Sub

    Private Sub Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemUndo.Click, ToolStripButtonUndo.Click
        prg.undo()
    End Sub

    Private Sub ToolStripButtonRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRedo.Click
        prg.redo()
    End Sub
#End Region

End Class
