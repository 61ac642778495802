Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The year is shared by all calendars. Each calendar recomputes its day tables and holidays
    ''' for it, then the page is repainted. LostFocus takes a year typed into the box.
    ''' </summary>
    Private Sub NumericUpDownJahr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownJahr.ValueChanged, NumericUpDownJahr.LostFocus
        ' The designer sets its own year while the window is built, before formmain exists; that
        ' value must not replace the year already set.
        If formmain Is Nothing OrElse ClassKalender.jahr = NumericUpDownJahr.Value Then Exit Sub
        ClassKalender.jahr = NumericUpDownJahr.Value
        For i As Integer = 1 To ClassKalender.count
            kalender(i).berechne()
        Next
        kalender(0).imageNeuzeichnen()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' The title is shared by all calendars. It is taken on every keystroke and shown when Enter is
    ''' pressed or the box is left.
    ''' </summary>
    Private Sub TextBoxTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTitle.TextChanged
        ClassKalender.titel = TextBoxTitle.Text
    End Sub

    Private Sub TextBoxTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxTitle.KeyDown
        If e.KeyCode = Keys.Enter Then anzeige.paint()
    End Sub

    Private Sub TextBoxTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTitle.LostFocus
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' The three display switches of the calendar panel: holidays, appointments and moon phases.
    ''' They are shared by all calendars. Only the holiday setter marks the calendars for rebuild, so
    ''' this does it for all three.
    ''' </summary>
    Private Sub CheckBoxHolidays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxHolidays.CheckedChanged, CheckBoxKalenderTermine.CheckedChanged, CheckBoxKalenderMond.CheckedChanged
        ClassKalender.feiertageAn = CheckBoxHolidays.Checked
        ClassKalender.terminanzeige = CheckBoxKalenderTermine.Checked
        ClassKalender.mondanzeige = CheckBoxKalenderMond.Checked
        kalender(0).imageNeuzeichnen()
        anzeige.paint()
    End Sub

    Private Sub ComboBoxSchriftÄndern_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSchriftÄndern.LostFocus
        ' Back to the blank entry, as the background combo box does, so the same font part can be
        ' chosen again.
        ComboBoxSchriftÄndern.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Extras › Auf alle Kalender anwenden: calendar settings then reach every calendar frame, not
    ''' only the selected ones.
    ''' </summary>
    Private Sub ToolStripMenuItemChangeAllCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemChangeAllCalendar.Click
        prg.alleKalender = Not prg.alleKalender
        ToolStripMenuItemChangeAllCalendar.Checked = prg.alleKalender
    End Sub

    ''' <summary>
    ''' Datei › Termine speichern: all appointments in the form the document file holds them.
    ''' </summary>
    Private Sub ToolStripMenuItemExportTerms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExportTerms.Click
        SaveFileDialog1.Filter = "Termine (*.txt)|*.txt"
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        daten.termineSpeichern()
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Datei › Termine laden: reads a file written by Termine speichern and shows the appointments.
    ''' </summary>
    Private Sub ToolStripMenuItemImportTerms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemImportTerms.Click
        OpenFileDialog1.Filter = "Termine (*.txt)|*.txt"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            daten.termineLaden()
        Catch ex As Exception
            sf.MSG(sprache.GetString("Fehlermeldung"), sprache.GetString("Fehler beim Laden der Datei!") & vbNewLine & ex.Message, ClassSFTool.MyMessageBox.Ok)
        End Try
        FileClose(1)
        anzeige.paint()
    End Sub
End Class
