''' <summary>
''' Keeps the calendar options panel and the calendar objects in step both ways. When a control
''' changes, its handler walks frames 1 to ClassRahmen.count. For each selected calendar frame (or,
''' in most handlers, every calendar frame when prg.alleKalender is set) it adds a Kalenderänderung
''' undo step, then writes the control's value into the kalender entry that kalender(0).getIndex
''' finds for the frame's id, followed by one anzeige.paint. anzeigen copies a calendar into the
''' controls and depends on prg.optionenSetzen being True, which the write-back handlers check
''' first. The shared kalenderÄndern offers the same loop to other panels through a delegate.
''' </summary>
Public Class FrmEinstKalender

    Private Sub GroupBox5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Unlike the other write-back handlers, this one ignores prg.alleKalender, so even with that
    ''' flag set a new start value reaches only the selected calendars.
    ''' </summary>
    Private Sub NumericUpDownKalMonatStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKalMonatStart.ValueChanged
        ' Setting a control from code raises this event too; without this check each control that
        ' anzeigen fills would add an undo step per calendar and trigger a repaint.
        If prg.optionenSetzen = False Then
            ' rahmen is read from index 1 to ClassRahmen.count inclusive, so slot 0 is never
            ' visited; with a count of 0 the loop body does not run and only the repaint follows.
            For i As Int32 = 1 To ClassRahmen.count
                If rahmen(i).selektiert = True And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    ' The undo step is added before the field is assigned, one per affected
                    ' calendar, so a change applied to three selected calendars adds three steps.
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    ' The frame id links a frame to its calendar: getIndex, called on kalender(0),
                    ' turns that id into the position in the kalender array that receives the
                    ' value.
                    kalender(kalender(0).getIndex(rahmen(i).id)).monat = NumericUpDownKalMonatStart.Value
                End If
            Next
            ' Repainting once after the loop, not once per calendar, means several calendars
            ' changed together produce a single redraw.
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownKalMonatX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKalMonatX.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                ' prg.alleKalender widens the match to every calendar frame, selected or not,
                ' while the type test still keeps other frame types out; this same selection test
                ' recurs in every handler below and in kalenderÄndern.
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).AnzahlMonatX = NumericUpDownKalMonatX.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownKalMonatY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKalMonatY.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).AnzahlMonatY = NumericUpDownKalMonatY.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownKalDateSpalten_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKalDateSpalten.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).spalten = NumericUpDownKalDateSpalten.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxDatumObenNachUnten_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDatumObenNachUnten.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).obenNachUnten = CheckBoxDatumObenNachUnten.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxBlankFrames_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxBlankFrames.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    ' alleKalenderRahmen is a field of each calendar, set from this check box; it
                    ' is separate from prg.alleKalender, which here decides which calendars the
                    ' loop writes.
                    kalender(kalender(0).getIndex(rahmen(i).id)).alleKalenderRahmen = CheckBoxBlankFrames.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxWochentagUnterDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxWochentagUnterDatum.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).wochentagUnterZahl = CheckBoxWochentagUnterDatum.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxTerminUnterDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxTerminUnterDatum.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    ' This check box writes terminUnterWochentag, and anzeigen reads that same
                    ' field back into it; the two must stay paired or the panel would show one
                    ' field while the control changes another.
                    kalender(kalender(0).getIndex(rahmen(i).id)).terminUnterWochentag = CheckBoxTerminUnterDatum.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownTermRows_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownTermRows.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).terminZeilen = NumericUpDownTermRows.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If prg.optionenSetzen = False Then
            ' This handler fires both when RadioButton1 is checked and when it is cleared; the
            ' start limit follows the new state, 12 when checked and 54 otherwise.
            If RadioButton1.Checked = True Then
                ' Lowering Maximum below the current Value makes the NumericUpDown clamp Value,
                ' which raises its ValueChanged; for example a shown start of 30 becomes 12, and
                ' NumericUpDownKalMonatStart_ValueChanged then writes 12 into the selected
                ' calendars, with its own undo steps, before the loop below runs.
                NumericUpDownKalMonatStart.Maximum = 12
            Else
                NumericUpDownKalMonatStart.Maximum = 54
            End If
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).typ = ClassKalender.MyKalendertyp.Monat
                    If RadioButton1.Checked = True Then
                        ' A start week above 12 becomes month 12. For example, week 30 gives
                        ' Math.Min(30, 12) = 12, and month 5 stays 5.
                        kalender(kalender(0).getIndex(rahmen(i).id)).monat = Math.Min(kalender(kalender(0).getIndex(rahmen(i).id)).monat, 12)
                    End If
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    ' Only the type is written here; the start value and its limit are changed
                    ' only in RadioButton1's handler.
                    kalender(kalender(0).getIndex(rahmen(i).id)).typ = ClassKalender.MyKalendertyp.Woche
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownTextSpace_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownTextSpace.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).Textabstand = NumericUpDownTextSpace.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxPoint.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).punktNachZahl = CheckBoxPoint.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    ''' <summary>
    ''' The panel's one control that sets montagStart of the selected calendars.
    ''' </summary>
    Private Sub CheckBoxMontagStart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxMontagStart.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).montagStart = CheckBoxMontagStart.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxMonthafterDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxMonthafterDate.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).monatNachDatum = CheckBoxMonthafterDate.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub NumericUpDownLenWeekday_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownLenWeekday.ValueChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).wochentagTextlänge = NumericUpDownLenWeekday.Value
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxYearAfterMonth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxYearAfterMonth.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).jahrNachMonat = CheckBoxYearAfterMonth.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckBoxTermOrHoliday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxTermOrHoliday.CheckedChanged
        If prg.optionenSetzen = False Then
            For i As Int32 = 1 To ClassRahmen.count
                If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                    prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                    kalender(kalender(0).getIndex(rahmen(i).id)).terminOderFeiertag = CheckBoxTermOrHoliday.Checked
                End If
            Next
            anzeige.paint()
        End If
    End Sub

    ''' <summary>
    ''' Fills the panel from a calendar, called by ClassRahmen.optionen while prg.optionenSetzen is
    ''' True, so the handlers above write nothing back.
    ''' </summary>
    Public Sub anzeigen(ByVal kal As ClassKalender)
        ' Each control here must read the same calendar field that its handler above writes,
        ' otherwise the panel would show one field while its control changes another.
        RadioButton1.Checked = (kal.typ = ClassKalender.MyKalendertyp.Monat)
        ' Any calendar type other than Monat shows as RadioButton2.
        RadioButton2.Checked = Not RadioButton1.Checked
        ' The limit RadioButton1's handler sets is skipped while optionenSetzen is True.
        NumericUpDownKalMonatStart.Maximum = If(RadioButton1.Checked, 12, 54)
        ' Maximum has to be set before Value, because NumericUpDown throws
        ' ArgumentOutOfRangeException for a Value above Maximum; a week start of 30 shown right
        ' after a month calendar (limit 12) would fail if the two lines were swapped.
        NumericUpDownKalMonatStart.Value = kal.monat
        NumericUpDownKalMonatX.Value = kal.AnzahlMonatX
        NumericUpDownKalMonatY.Value = kal.AnzahlMonatY
        NumericUpDownKalDateSpalten.Value = kal.spalten
        CheckBoxDatumObenNachUnten.Checked = kal.obenNachUnten
        CheckBoxBlankFrames.Checked = kal.alleKalenderRahmen
        CheckBoxWochentagUnterDatum.Checked = kal.wochentagUnterZahl
        CheckBoxTerminUnterDatum.Checked = kal.terminUnterWochentag
        NumericUpDownTermRows.Value = kal.terminZeilen
        ' Textabstand goes through CDec because NumericUpDown.Value is Decimal; the other numeric
        ' fields are assigned without an explicit conversion.
        NumericUpDownTextSpace.Value = CDec(kal.Textabstand)
        CheckBoxPoint.Checked = kal.punktNachZahl
        CheckBoxMontagStart.Checked = kal.montagStart
        CheckBoxMonthafterDate.Checked = kal.monatNachDatum
        NumericUpDownLenWeekday.Value = kal.wochentagTextlänge
        CheckBoxYearAfterMonth.Checked = kal.jahrNachMonat
        CheckBoxTermOrHoliday.Checked = kal.terminOderFeiertag
    End Sub

    ''' <summary>
    ''' The write-back of the two calendar font and frame panels, as in the handlers above: every
    ''' selected calendar, or every calendar with prg.alleKalender, gets an undo step and then the
    ''' change. The child frames' visibility does not mark a calendar, so all are marked.
    ''' </summary>
    Friend Shared Sub kalenderÄndern(ByVal ändern As Action(Of ClassKalender))
        ' Callers pass a lambda that sets one field, applied to each matching calendar in turn;
        ' when a font or frame panel is filled from code, this returns before any undo step or
        ' redraw.
        If prg.optionenSetzen Then Exit Sub
        For i As Int32 = 1 To ClassRahmen.count
            If (rahmen(i).selektiert = True Or prg.alleKalender = True) And rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                prg.undoAdd(ClassProgramm.MyUndotyp.Kalenderänderung, rahmen(i).id, 0, 0)
                ändern(kalender(kalender(0).getIndex(rahmen(i).id)))
            End If
        Next
        ' Unlike the handlers in this form, this path calls kalender(0).imageNeuzeichnen before
        ' the repaint, once for the whole loop rather than per calendar.
        kalender(0).imageNeuzeichnen()
        anzeige.paint()
    End Sub

    Private Sub FrmEinstKalender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The background colour comes from the shared design settings when the form loads.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub
End Class
