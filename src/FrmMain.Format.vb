Imports System.Drawing.Drawing2D

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a format change into the content of every selected text (mitSchrift) and shape
    ''' (mitForm) frame, each with its undo step first, then repaints once. Calendar child frames
    ''' sit on no page (idSeite -1); their calendars paint from a cached picture that is rebuilt
    ''' here. Does nothing while optionen fills the controls.
    ''' </summary>
    Friend Sub inhaltÄndern(ByVal mitSchrift As Boolean, ByVal mitForm As Boolean, ByVal ändern As Action(Of Object))
        ' Setting the toolbar controls in formatAnzeigen fires their change handlers, which end up
        ' here; this flag is what keeps those events from adding undo steps and writing the shown
        ' values back.
        If prg.optionenSetzen = True Then Exit Sub
        Dim kalenderTeil As Boolean = False
        ' The loop starts at 1, since slot 0 serves the lookups such as getIndex.
        For i As Int32 = 1 To ClassRahmen.count
            If rahmen(i).selektiert = True Then
                ' The content is found in schrift by the frame's id, because frame and content
                ' share one id; the undo step is added before ändern runs.
                If rahmen(i).typ = ClassRahmen.MyRahmentyp.Schrift And mitSchrift Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, rahmen(i).id, 0, 0)
                    ändern(schrift(schrift(0).getIndex(rahmen(i).id)))
                ElseIf rahmen(i).typ = ClassRahmen.MyRahmentyp.Form And mitForm Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Formänderung, rahmen(i).id, 0, 0)
                    ändern(formen(formen(0).getIndex(rahmen(i).id)))
                Else
                    ' Calendars, and types switched off by the flags, get no undo step and do not
                    ' set kalenderTeil. For example, with mitForm False, a selected shape beside a
                    ' text frame stays as it is.
                    Continue For
                End If
                ' The rebuild waits until after the loop, so several selected child frames cost
                ' one rebuild, not one each.
                If rahmen(i).idSeite = -1 Then kalenderTeil = True
            End If
        Next
        If kalenderTeil Then kalender(0).imageNeuzeichnen()
        ' One repaint covers all changed frames.
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' The same for the effects, which belong to the frame itself, not to its content.
    ''' </summary>
    Private Sub effektÄndern(ByVal ändern As Action(Of ClassRahmen))
        If prg.optionenSetzen = True Then Exit Sub
        For i As Int32 = 1 To ClassRahmen.count
            If rahmen(i).selektiert = True Then
                ' Unlike inhaltÄndern, every selected frame of any type takes the change, and the
                ' undo step is recorded for the frame rather than its content.
                prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, rahmen(i).id, 0, 0)
                ändern(rahmen(i))
            End If
        Next
        ' The two clip pickers draw the current frame's clipPath and clipPosition, so they are
        ' repainted after either changes.
        PictureBoxClipping.Invalidate()
        PictureBoxClipPosition.Invalidate()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Called by ClassRahmen.optionen: shows the content of the current frame (a ClassSchrift or a
    ''' ClassForm) in the settings panels and, for text, in the font toolbar.
    ''' </summary>
    Friend Sub formatAnzeigen(ByVal inhalt As Object)
        formColor.anzeigen(inhalt)
        formRahmen.anzeigen(inhalt)
        formSchatten.anzeigen(inhalt)
        ' The clip pickers read rahmen(ClassRahmen.index), so they are repainted to mark the newly
        ' shown frame.
        PictureBoxClipping.Invalidate()
        PictureBoxClipPosition.Invalidate()
        If TypeOf inhalt Is ClassForm Then formFormen.anzeigen(CType(inhalt, ClassForm))
        ' For a shape the font toolbar is left as it was and keeps the values last shown.
        If Not TypeOf inhalt Is ClassSchrift Then Exit Sub
        Dim s As ClassSchrift = CType(inhalt, ClassSchrift)
        formSchrift.anzeigen(s)
        ' A family that the list does not hold shows none, so that leaving the box changes nothing.
        ToolStripComboboxFontFamily.SelectedIndex = ToolStripComboboxFontFamily.Items.IndexOf(s.fontName)
        ' A size being typed stays as typed (Mono selects the whole text when it is set).
        If Not ToolStripComboBoxFontSize.Focused Then ToolStripComboBoxFontSize.Text = CStr(s.Size)
        ' Bold, Italic and Stretch are read back from Checked by their Click handlers, so Checked
        ' must match the frame. Shadow and Line flip the content's own value instead.
        ToolStripButtonFontBold.Checked = s.Bold
        ToolStripButtonFontItalic.Checked = s.Italic
        ToolStripButtonFontStretch.Checked = s.gefüllt
        ToolStripButtonFontShadow.Checked = s.schattenSichtbar
        ToolStripButtonFontLine.Checked = s.rahmenSichtbar
        ' The percentage belongs to the calendar fonts chosen in ComboBoxSchriftÄndern.
        ToolStripComboBoxFontGrößeProzent.Enabled = (rahmen(ClassRahmen.index).idSeite = -1)
        ' KeyWert holds the percentage last set through the percent box.
        If ToolStripComboBoxFontGrößeProzent.Enabled Then ToolStripComboBoxFontGrößeProzent.Text = prg.KeyWert & "%"
    End Sub

    Friend Sub schriftÄndern(ByVal ändern As Action(Of ClassSchrift))
        ' The ClassSchrift action is wrapped into the Object action inhaltÄndern takes; mitForm
        ' False leaves shapes alone.
        inhaltÄndern(True, False, Sub(o) ändern(CType(o, ClassSchrift)))
        ' The panels and the font toolbar show the frame's new values.
        If Not prg.optionenSetzen Then rahmen(ClassRahmen.index).optionen()
    End Sub

#Region "Font toolbar"
    Private Sub ToolStripComboboxFontFamily_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboboxFontFamily.SelectedIndexChanged, ToolStripComboboxFontFamily.LostFocus
        ' Because LostFocus is handled too, a family typed into the box is taken when leaving it.
        ' Empty text changes nothing.
        If ToolStripComboboxFontFamily.Text <> "" Then schriftÄndern(Sub(s) s.fontName = ToolStripComboboxFontFamily.Text)
    End Sub

    Private Sub ToolStripComboBoxFontSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxFontSize.TextChanged, ToolStripComboBoxFontSize.LostFocus
        ' Val reads the leading number: "12pt" gives 12, and "12.6" gives 13 after CInt. Text with
        ' no number gives 0, which the check below ignores.
        Dim größe As Integer = CInt(Val(ToolStripComboBoxFontSize.Text))
        If größe > 0 Then schriftÄndern(Sub(s) s.Size = größe)
    End Sub

    ''' <summary>A click in a size box selects its text, ready to type over.</summary>
    Private Sub ToolStripComboBoxFontSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxFontSize.Click, ToolStripComboBoxFontGrößeProzent.Click
        CType(sender, ToolStripComboBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Size in percent of the calendar font chosen in ComboBoxSchriftÄndern (prg.Key), for every
    ''' calendar, as that choice selects the font frames of every calendar.
    ''' </summary>
    Private Sub ToolStripComboBoxFontGrößeProzent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxFontGrößeProzent.TextChanged
        ' Val("120%") gives 120, so the % sign that formatAnzeigen adds does not matter.
        Dim prozent As Integer = CInt(Val(ToolStripComboBoxFontGrößeProzent.Text))
        Dim schlüssel() As String = {"KalenderTitel", "KalenderMonat", "KalenderTermine", "KalenderFeiertage", "KalenderDatum", "KalenderWochentag", "KalenderWoche"}
        Dim eigenschaft() As String = {"Titel", "Monat", "Termin", "Feiertag", "Datum", "Wochentag", "Woche"}
        ' The position of prg.Key in schlüssel picks the property name from eigenschaft; for
        ' example, "KalenderDatum" at 4 gives prozentSchriftDatum. Both arrays must therefore keep
        ' the same order.
        Dim nr As Integer = Array.IndexOf(schlüssel, prg.Key)
        ' Setting the box's Text in formatAnzeigen fires this handler; optionenSetzen stops that
        ' from writing back. A frame on a page, an unknown key or a percentage of 0 or less also
        ' changes nothing.
        If prg.optionenSetzen Or prozent <= 0 Or nr < 0 Or rahmen(ClassRahmen.index).idSeite <> -1 Then Exit Sub
        For k As Int32 = 1 To ClassKalender.count
            prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, kalender(k).id, 0, 0)
            ' The property is set by a name built at run time, so the name must match a property
            ' of ClassKalender.
            CallByName(kalender(k), "prozentSchrift" & eigenschaft(nr), CallType.Let, prozent)
        Next
        ' Stored so formatAnzeigen shows the same percentage next time.
        prg.KeyWert = prozent
        kalender(0).imageNeuzeichnen()
        anzeige.paint()
    End Sub

    Private Sub ToolStripButtonFontBig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontBig.Click
        ' There is no upper bound here; the button for smaller sizes stops at 1.
        schriftÄndern(Sub(s) s.Size += 1)
    End Sub

    Private Sub ToolStripButtonFontSmaller_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontSmaller.Click
        schriftÄndern(Sub(s) s.Size = Math.Max(1, s.Size - 1))
    End Sub

    Private Sub ToolStripButtonFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontBold.Click
        ' Every selected text frame takes the button's Checked state, whatever each frame had
        ' before.
        schriftÄndern(Sub(s) s.Bold = ToolStripButtonFontBold.Checked)
    End Sub

    Private Sub ToolStripButtonFontItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontItalic.Click
        schriftÄndern(Sub(s) s.Italic = ToolStripButtonFontItalic.Checked)
    End Sub

    Private Sub ToolStripButtonFontStretch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontStretch.Click
        schriftÄndern(Sub(s) s.gefüllt = ToolStripButtonFontStretch.Checked)
    End Sub

    Private Sub ToolStripButtonFontLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontLeft.Click, ToolStripButtonFontCenterH.Click, ToolStripButtonFontRight.Click
        ' The sender's position in the array is cast to StringAlignment: 0 is Near, 1 is Center
        ' and 2 is Far. The array order must therefore stay left, centre, right.
        Dim ausrichtung As StringAlignment = CType(Array.IndexOf({ToolStripButtonFontLeft, ToolStripButtonFontCenterH, ToolStripButtonFontRight}, sender), StringAlignment)
        schriftÄndern(Sub(s) s.StringformatAlignment = ausrichtung)
    End Sub

    Private Sub ToolStripButtonFontTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontTop.Click, ToolStripButtonFontCenterV.Click, ToolStripButtonFontButton.Click
        ' Same mapping for the vertical alignment: the first button gives Near, the second Center
        ' and the third Far.
        Dim ausrichtung As StringAlignment = CType(Array.IndexOf({ToolStripButtonFontTop, ToolStripButtonFontCenterV, ToolStripButtonFontButton}, sender), StringAlignment)
        schriftÄndern(Sub(s) s.StringformatLinealignment = ausrichtung)
    End Sub

    Private Sub ToolStripButtonFontRotateLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontRotateLeft.Click
        ' Adding 270 instead of subtracting 90 keeps the value from going negative: 0 becomes 270
        ' and 90 becomes 0.
        schriftÄndern(Sub(s) s.drehung90 = (s.drehung90 + 270) Mod 360)
    End Sub

    Private Sub ToolStripButtonFontRotateRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontRotateRight.Click
        ' 270 becomes 0, so the value stays within 0, 90, 180 and 270.
        schriftÄndern(Sub(s) s.drehung90 = (s.drehung90 + 90) Mod 360)
    End Sub

    ''' <summary>The text colour is the fill, solid.</summary>
    Private Sub ToolStripButtonFontColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontColor.Click
        ' Cancel returns before schriftÄndern, so no undo step is added.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        schriftÄndern(Sub(s)
                          s.füllungSichtbar = True
                          s.füllungFarbart = 1
                          s.füllungColor1 = ColorDialog1.Color
                      End Sub)
    End Sub

    Private Sub ToolStripButtonFontShadow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontShadow.Click
        ' Each frame flips its own value, so a mixed selection stays mixed, only inverted.
        schriftÄndern(Sub(s) s.schattenSichtbar = Not s.schattenSichtbar)
    End Sub

    Private Sub ToolStripButtonFontLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontLine.Click
        schriftÄndern(Sub(s) s.rahmenSichtbar = Not s.rahmenSichtbar)
    End Sub
#End Region

#Region "Bearbeiten › Bearbeiten"
    Private Sub ToolStripMenuItemEditText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditText.Click
        ' The number picks the settings panel in tab; 2 to 6 follow the order of these menu items.
        tab.selectButtonRechts(2)
    End Sub

    Private Sub ToolStripMenuItemEditShape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditShape.Click
        tab.selectButtonRechts(3)
    End Sub

    Private Sub ToolStripMenuItemEditOutline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditOutline.Click
        tab.selectButtonRechts(4)
    End Sub

    Private Sub ToolStripMenuItemEditColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditColor.Click
        tab.selectButtonRechts(5)
    End Sub

    Private Sub ToolStripMenuItemEditShadow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditShadow.Click
        tab.selectButtonRechts(6)
    End Sub
#End Region

#Region "Effekte"
    Private Sub CheckBoxEffekte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxEffekte.CheckedChanged
        effektÄndern(Sub(r) r.effekteSichtbar = CheckBoxEffekte.Checked)
    End Sub

    Private Sub TrackBarTransparenz_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarTransparenz.Scroll
        ' Scroll fires only when the user moves the slider, not when Value is set in code, so
        ' showing a frame writes nothing back.
        effektÄndern(Sub(r) r.transparenz = TrackBarTransparenz.Value)
    End Sub

    Private Sub TrackBarClipping_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarClipping.Scroll
        effektÄndern(Sub(r) r.clipProzente = TrackBarClipping.Value)
    End Sub

    ''' <summary>
    ''' The clip shapes prg.pathClip(1..countClipPath), one a 43-px cell in a column; the current
    ''' frame's shape is marked.
    ''' </summary>
    Private Sub PictureBoxClipping_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxClipping.Paint
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' The highlight is drawn first so that the shapes lie on top of it. clipPath 3, for
        ' example, fills y 86 to 129.
        e.Graphics.FillRectangle(Brushes.LightSteelBlue, 0, (rahmen(ClassRahmen.index).clipPath - 1) * 43, 43, 43)
        For n As Integer = 1 To prg.countClipPath
            ' Transform changes a path in place, so a clone keeps the shared prg.pathClip shape
            ' unchanged.
            Dim pfad As GraphicsPath = CType(prg.pathClip(n).Clone, GraphicsPath)
            Dim matrix As New Matrix
            matrix.Translate(4, (n - 1) * 43 + 4)
            ' With the default prepend order, points are scaled first and then moved. A 100-px
            ' shape becomes 35 px, leaving 4 px on each side of the 43-px cell.
            matrix.Scale(0.35!, 0.35!)
            pfad.Transform(matrix)
            e.Graphics.FillPath(Brushes.Gray, pfad)
        Next
    End Sub

    Private Sub PictureBoxClipping_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxClipping.MouseDown
        ' Integer division picks the cell: e.Y 90 gives 2, so n is 3. Clicks below the last shape
        ' are ignored.
        Dim n As Integer = e.Y \ 43 + 1
        If n <= prg.countClipPath Then effektÄndern(Sub(r) r.clipPath = n)
    End Sub

    ''' <summary>
    ''' The nine anchors of the clip shape, 1 top left to 9 bottom right; the current one is filled.
    ''' </summary>
    Private Sub PictureBoxClipPosition_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxClipPosition.Paint
        ' A width of 60 gives 20-px cells, each drawn as a 16-px square inset by 2.
        Dim zelle As Integer = PictureBoxClipPosition.ClientSize.Width \ 3
        For n As Integer = 1 To 9
            ' n 5 gives column 4 Mod 3 = 1 and row 4 \ 3 = 1, the centre cell.
            Dim r As New Rectangle(((n - 1) Mod 3) * zelle + 2, ((n - 1) \ 3) * zelle + 2, zelle - 4, zelle - 4)
            If n = rahmen(ClassRahmen.index).clipPosition Then e.Graphics.FillRectangle(Brushes.DarkBlue, r)
            e.Graphics.DrawRectangle(Pens.Gray, r)
        Next
    End Sub

    Private Sub PictureBoxClipPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxClipPosition.MouseDown
        Dim zelle As Integer = PictureBoxClipPosition.ClientSize.Width \ 3
        ' Math.Min puts clicks on the leftover strip right of or below the grid into the last
        ' column or row. With width 62, zelle is 20, and x 61 gives 3, clamped to 2.
        Dim n As Integer = Math.Min(2, e.Y \ zelle) * 3 + Math.Min(2, e.X \ zelle) + 1
        effektÄndern(Sub(r) r.clipPosition = n)
    End Sub
#End Region

End Class
