''' <summary>
''' A Windows Forms options dialog that edits shared program settings in place. On load it lists the
''' column names of the first table in prg.dataset and shows prg.sprachKultur in the language box.
''' Only when sf.ProgrammName is "SF-Kalender" does it copy the ClassKalender holiday flags,
''' own-holiday names and dates into the controls; otherwise it removes the calendar tabs. Picking a
''' region in ComboBoxLand overwrites the holiday check boxes with a preset, and the language box
''' writes prg.sprachKultur at once. Column renames reach the dataset when the caption box loses
''' focus, while holiday choices reach ClassKalender only through OK, and every close repaints
''' anzeige.
''' </summary>
Public Class FrmOptionen
    ''' <summary>
    ''' Commits the dialog. In calendar mode it copies every holiday check box, the five own-holiday
    ''' names and the five picker dates into the shared ClassKalender fields and then redraws; in
    ''' the other mode it only rebinds and repaints. Nothing is validated, so an empty own-holiday
    ''' name is stored as it is. Column renames do not wait for this button, because
    ''' TextBoxCaption_LostFocus has already written them.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click



        ' The same exact string test as in FrmOptionen_Load, so the controls read here are the
        ' ones Load filled from ClassKalender.
        If sf.ProgrammName = "SF-Kalender" Then
            ClassKalender.feiertagAdvent1 = CheckBox1Advent.Checked
            ClassKalender.feiertagAdvent2 = CheckBox2Advent.Checked
            ClassKalender.feiertagAdvent3 = CheckBox3Advent.Checked
            ClassKalender.feiertagAdvent4 = CheckBox4Advent.Checked
            ClassKalender.feiertagAllerheiligen = CheckBoxAllerheiligen.Checked
            ClassKalender.feiertagAschermittwoch = CheckBoxAschermittwoch.Checked
            ClassKalender.feiertagBußUndBettag = CheckBoxBußUndBettag.Checked
            ClassKalender.feiertagChristiHimmelfahrt = CheckBoxChristiHimmelfahrt.Checked
            ClassKalender.feiertagFronleichnam = CheckBoxFronleichnam.Checked
            ' Control and field names differ here (HlAbende to Heiligabend, WeisserSonntag,
            ' TagDerDtEinheit), so adding a holiday needs its pairing written both here and in
            ' FrmOptionen_Load.
            ClassKalender.feiertagHeiligabend = CheckBoxHlAbende.Checked
            ClassKalender.feiertagHeiligeDreiKönige = CheckBoxHlDreiKönige.Checked
            ClassKalender.feiertagKarfreitag = CheckBoxKarfreitag.Checked
            ClassKalender.feiertagMariaHimmelfahrt = CheckBoxMariaHimmelfahrt.Checked
            ClassKalender.feiertagMuttertag = CheckBoxMuttertag.Checked
            ClassKalender.feiertagNeujahr = CheckBoxNeujahr.Checked
            ClassKalender.feiertagOstermontag = CheckBoxOstermontag.Checked
            ClassKalender.feiertagOstersonntag = CheckBoxOstersonntag.Checked
            ClassKalender.feiertagOwn1 = CheckBoxOwn1.Checked
            ClassKalender.feiertagOwn2 = CheckBoxOwn2.Checked
            ClassKalender.feiertagOwn3 = CheckBoxOwn3.Checked
            ClassKalender.feiertagOwn4 = CheckBoxOwn4.Checked
            ClassKalender.feiertagOwn5 = CheckBoxOwn5.Checked
            ClassKalender.feiertagPfingstmontag = CheckBoxPfingstmontag.Checked
            ClassKalender.feiertagPfingstsonntag = CheckBoxPfingstsonntag.Checked
            ClassKalender.feiertagReformationstag = CheckBoxReformationstag.Checked
            ClassKalender.feiertagRosenmontag = CheckBoxRosenmontag.Checked
            ClassKalender.feiertagSilvester = CheckBoxSilvester.Checked

            ' Maifeiertag is not part of the reset block of the region presets, so its box holds
            ' whatever the last preset case or the stored value gave it.
            ClassKalender.feiertagMaifeiertag = CheckBoxMaifeiertag.Checked
            ClassKalender.feiertagTagDerDeutschenEinheit = CheckBoxTagDerDtEinheit.Checked


            ClassKalender.feiertagValentinstag = CheckBoxValentinstag.Checked
            ClassKalender.feiertagWeißerSonntag = CheckBoxWeisserSonntag.Checked
            ClassKalender.feiertagWeihnachtsfeiertag1 = CheckBox1Weihnachtsfeiertag.Checked
            ClassKalender.feiertagWeihnachtsfeiertag2 = CheckBox2Weihnachtsfeiertag.Checked

            ' Names are taken as typed, including empty ones, and pair by number with the
            ' feiertagOwnN flags above and the dates below.
            ClassKalender.feiertagOwn1Text = TextBoxOwn1.Text
            ClassKalender.feiertagOwn2Text = TextBoxOwn2.Text
            ClassKalender.feiertagOwn3Text = TextBoxOwn3.Text
            ClassKalender.feiertagOwn4Text = TextBoxOwn4.Text
            ClassKalender.feiertagOwn5Text = TextBoxOwn5.Text

            ' The picker value carries a full year, e.g. 26.10 of the current year after the
            ' Austria preset has filled picker 1.
            ClassKalender.feiertagOwn1Date = DateTimePicker1.Value
            ClassKalender.feiertagOwn2Date = DateTimePicker2.Value
            ClassKalender.feiertagOwn3Date = DateTimePicker3.Value
            ClassKalender.feiertagOwn4Date = DateTimePicker4.Value
            ClassKalender.feiertagOwn5Date = DateTimePicker5.Value
            ' Drawing the calendars, at the end, builds their holiday table anew.
            kalender(0).imageNeuzeichnen()


        End If

        ' Runs in both program modes, after any column renames made in this dialog.
        prg.SetDatababind()
        ' The page shows the new holidays and the record that the data panel now shows.
        anzeige.paint()
        ' Closing raises FrmOptionen_Closed, which calls anzeige.paint a second time.
        Me.Close()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Fills the controls from the shared state. Order matters: the language box and the region box
    ''' are set before the holiday boxes, because setting SelectedIndex raises their change
    ''' handlers, and the stored ClassKalender values written afterwards must be the ones that stay
    ''' visible.
    ''' </summary>
    Private Sub FrmOptionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' One entry per column of the first table, in column order, so a list index equals a
        ' column index; TextBoxCaption_LostFocus relies on this when it renames
        ' Columns(ListBoxCaption.SelectedIndex).
        For i = 0 To prg.dataset.Tables(0).Columns.Count - 1
            ListBoxCaption.Items.Add(prg.dataset.Tables(0).Columns(i).ColumnName)
        Next

        ' Maps the stored culture to a box item; any other value leaves the box as it was. Setting
        ' the index raises ComboBoxSprache_SelectedIndexChanged, which writes the same string
        ' back, e.g. "de-at" gives index 2, which gives "de-at" again.
        Select Case prg.sprachKultur
            Case ""
                ComboBoxSprache.SelectedIndex = 0
            Case "de"
                ComboBoxSprache.SelectedIndex = 1
            Case "de-at"
                ComboBoxSprache.SelectedIndex = 2
        End Select

        If sf.ProgrammName = "SF-Kalender" Then

            TabControl1.Visible = True

            ' With index 0 the preset block is skipped, since it needs an index above 0, and the
            ' Select Case sees -1, which matches no case, so no check box changes here.
            ComboBoxLand.SelectedIndex = 0 'Wert a befüllen, damit der Event ausgelöst wird. s. Event

            ' Read back after the region box was set, so the saved choices are what the dialog
            ' shows.
            CheckBox1Advent.Checked = ClassKalender.feiertagAdvent1
            CheckBox2Advent.Checked = ClassKalender.feiertagAdvent2
            CheckBox3Advent.Checked = ClassKalender.feiertagAdvent3
            CheckBox4Advent.Checked = ClassKalender.feiertagAdvent4
            CheckBoxAllerheiligen.Checked = ClassKalender.feiertagAllerheiligen
            CheckBoxAschermittwoch.Checked = ClassKalender.feiertagAschermittwoch
            CheckBoxBußUndBettag.Checked = ClassKalender.feiertagBußUndBettag
            CheckBoxChristiHimmelfahrt.Checked = ClassKalender.feiertagChristiHimmelfahrt
            CheckBoxFronleichnam.Checked = ClassKalender.feiertagFronleichnam
            CheckBoxHlAbende.Checked = ClassKalender.feiertagHeiligabend
            CheckBoxHlDreiKönige.Checked = ClassKalender.feiertagHeiligeDreiKönige
            CheckBoxKarfreitag.Checked = ClassKalender.feiertagKarfreitag
            CheckBoxMariaHimmelfahrt.Checked = ClassKalender.feiertagMariaHimmelfahrt
            CheckBoxMuttertag.Checked = ClassKalender.feiertagMuttertag
            CheckBoxNeujahr.Checked = ClassKalender.feiertagNeujahr
            CheckBoxOstermontag.Checked = ClassKalender.feiertagOstermontag
            CheckBoxOstersonntag.Checked = ClassKalender.feiertagOstersonntag
            CheckBoxOwn1.Checked = ClassKalender.feiertagOwn1
            CheckBoxOwn2.Checked = ClassKalender.feiertagOwn2
            CheckBoxOwn3.Checked = ClassKalender.feiertagOwn3
            CheckBoxOwn4.Checked = ClassKalender.feiertagOwn4
            CheckBoxOwn5.Checked = ClassKalender.feiertagOwn5
            CheckBoxPfingstmontag.Checked = ClassKalender.feiertagPfingstmontag
            CheckBoxPfingstsonntag.Checked = ClassKalender.feiertagPfingstsonntag
            CheckBoxReformationstag.Checked = ClassKalender.feiertagReformationstag
            CheckBoxRosenmontag.Checked = ClassKalender.feiertagRosenmontag
            CheckBoxSilvester.Checked = ClassKalender.feiertagSilvester

            CheckBoxMaifeiertag.Checked = ClassKalender.feiertagMaifeiertag
            CheckBoxTagDerDtEinheit.Checked = ClassKalender.feiertagTagDerDeutschenEinheit


            CheckBoxValentinstag.Checked = ClassKalender.feiertagValentinstag
            CheckBoxWeisserSonntag.Checked = ClassKalender.feiertagWeißerSonntag
            CheckBox1Weihnachtsfeiertag.Checked = ClassKalender.feiertagWeihnachtsfeiertag1
            CheckBox2Weihnachtsfeiertag.Checked = ClassKalender.feiertagWeihnachtsfeiertag2

            TextBoxOwn1.Text = ClassKalender.feiertagOwn1Text
            TextBoxOwn2.Text = ClassKalender.feiertagOwn2Text
            TextBoxOwn3.Text = ClassKalender.feiertagOwn3Text
            TextBoxOwn4.Text = ClassKalender.feiertagOwn4Text
            TextBoxOwn5.Text = ClassKalender.feiertagOwn5Text

            DateTimePicker1.Value = ClassKalender.feiertagOwn1Date
            DateTimePicker2.Value = ClassKalender.feiertagOwn2Date
            DateTimePicker3.Value = ClassKalender.feiertagOwn3Date
            DateTimePicker4.Value = ClassKalender.feiertagOwn4Date
            DateTimePicker5.Value = ClassKalender.feiertagOwn5Date
        Else

            TabControl1.Visible = True

            ' Tab 1 must be removed before tab 0. Removing 0 first would shift the database tab to
            ' index 1 and remove it instead. Only the Datenbank tab is left. It is selected first:
            ' Mono does not show a page that becomes the selected one by the removal.
            TabControl1.SelectedTab = TabPageDatabase
            TabControl1.TabPages.Remove(TabControl1.TabPages(1))
            TabControl1.TabPages.Remove(TabControl1.TabPages(0))




        End If
        ' In calendar mode this selects the first tab; in the other mode the Datenbank tab is the
        ' only one left.
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Puts the chosen column name into the caption box for editing. The box is enabled only here
    ''' and LostFocus disables it again, so each edit starts from a list selection.
    ''' </summary>
    Private Sub ListBoxCaption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxCaption.SelectedIndexChanged
        TextBoxCaption.Text = ListBoxCaption.SelectedItem
        TextBoxCaption.Enabled = True
    End Sub

    Private Sub TextBoxCaption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCaption.TextChanged

    End Sub

    ''' <summary>
    ''' Applies the edited caption as the new name of the selected column, and does nothing when the
    ''' text is empty or unchanged. A name another column already uses is refused with a message and
    ''' the text is cleared. E.g. with columns "Name" and "Ort", renaming "Name" to "Ort" finds a
    ''' match at index 1 and is refused, while "Stadt" renames column 0.
    ''' </summary>
    Private Sub TextBoxCaption_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCaption.LostFocus
        'Neues Textfeld prüfe auf Leerzeichen
        If TextBoxCaption.Text > "" And TextBoxCaption.Text <> ListBoxCaption.SelectedItem Then

            Dim Exist As Boolean
            ' The selected column itself is skipped by index, so only other columns count as
            ' duplicates.
            For Index As Integer = 0 To prg.dataset.Tables(0).Columns.Count - 1
                If prg.dataset.Tables(0).Columns(Index).ColumnName = TextBoxCaption.Text And Index <> ListBoxCaption.SelectedIndex Then
                    Exist = True
                End If
            Next

            If Exist = False Then
                ' The rename goes straight into the shared dataset; closing the dialog without OK
                ' does not undo it.
                prg.dataset.Tables(0).Columns(ListBoxCaption.SelectedIndex).ColumnName = TextBoxCaption.Text
            Else
                sf.MSG(sprache.GetString("Hinweis"), sprache.GetString("Caption doppelt"), ClassSFTool.MyMessageBox.Ok)
                TextBoxCaption.Text = ""
            End If

            ' The list is rebuilt from the dataset so it shows the new name; clearing it also
            ' drops the selection.
            ListBoxCaption.Items.Clear()
            For i = 0 To prg.dataset.Tables(0).Columns.Count - 1
                ListBoxCaption.Items.Add(prg.dataset.Tables(0).Columns(i).ColumnName)
            Next
        End If

        ' The box ends disabled on every path, so another list entry must be chosen before the
        ' next edit.
        TextBoxCaption.Enabled = False

    End Sub

    ''' <summary>
    ''' Enter moves focus to the OK button, which makes the caption box lose focus and so commits
    ''' the rename through TextBoxCaption_LostFocus before OK is clicked.
    ''' </summary>
    Private Sub TextBoxCaption_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCaption.KeyDown
        If e.KeyCode = Keys.Enter Then
            ButtonOk.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only letters, digits and control keys such as Backspace reach the box; spaces, punctuation
    ''' and other symbols are swallowed, so typed column names consist of letters and digits.
    ''' </summary>
    Private Sub TextBoxCaption_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCaption.KeyPress
        If Char.IsNumber(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Repaints on every close, also when the dialog is dismissed without OK, so state already
    ''' changed here, such as column renames or the language culture, shows at once.
    ''' </summary>
    Private Sub FrmOptionen_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Applies a regional holiday preset. Any index above 0 first sets a common base, then the case
    ''' for index minus 1 adds the regional days; index 0 changes nothing. Own holidays are touched
    ''' only by the Austria case. E.g. index 1 runs case 0: the base plus Karfreitag, Ostermontag,
    ''' Maifeiertag, Christi Himmelfahrt, Pfingstmontag and Reformationstag.
    ''' </summary>
    Private Sub ComboBoxLand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLand.SelectedIndexChanged

        ' Base state: the fixed-date days and Sundays on, the movable and regional days off, so
        ' each case below starts from the same state for every region.
        If ComboBoxLand.SelectedIndex > 0 Then
            CheckBox1Advent.Checked = True
            CheckBox1Weihnachtsfeiertag.Checked = True
            CheckBox2Advent.Checked = True
            CheckBox2Weihnachtsfeiertag.Checked = True
            CheckBox3Advent.Checked = True
            CheckBox4Advent.Checked = True
            CheckBoxAllerheiligen.Checked = True
            CheckBoxHlAbende.Checked = True
            CheckBoxMuttertag.Checked = True
            CheckBoxNeujahr.Checked = True
            CheckBoxSilvester.Checked = True
            CheckBoxValentinstag.Checked = True
            CheckBoxTagDerDtEinheit.Checked = True
            CheckBoxOstersonntag.Checked = True
            CheckBoxPfingstsonntag.Checked = True

            CheckBoxAschermittwoch.Checked = False
            CheckBoxBußUndBettag.Checked = False
            CheckBoxChristiHimmelfahrt.Checked = False
            CheckBoxFronleichnam.Checked = False
            CheckBoxHlDreiKönige.Checked = False
            CheckBoxKarfreitag.Checked = False
            CheckBoxMariaHimmelfahrt.Checked = False
            CheckBoxOstermontag.Checked = False
            CheckBoxPfingstmontag.Checked = False
            CheckBoxReformationstag.Checked = False
            CheckBoxRosenmontag.Checked = False
            CheckBoxWeisserSonntag.Checked = False


        End If


        ' Subtracting 1 shifts past the no-preset entry at index 0, so box index n runs case n-1;
        ' an index with no case keeps just the base.
        Select Case ComboBoxLand.SelectedIndex - 1
            Case 0
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                Exit Select
            Case 1
                CheckBoxHlDreiKönige.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxFronleichnam.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxMariaHimmelfahrt.Checked = True
                Exit Select
            Case 2
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                Exit Select
            Case 3
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                Exit Select
            Case 4
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                Exit Select
            Case 5
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                Exit Select
            Case 6
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxFronleichnam.Checked = True
                Exit Select
            Case 7
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                Exit Select
            Case 8
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                Exit Select
            Case 9
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxAllerheiligen.Checked = True
                Exit Select
            Case 10
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxAllerheiligen.Checked = True
                Exit Select
            Case 11
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxAllerheiligen.Checked = True
                CheckBoxMariaHimmelfahrt.Checked = True
                Exit Select
            Case 12
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                CheckBoxBußUndBettag.Checked = True
                Exit Select
            Case 13
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                CheckBoxHlDreiKönige.Checked = True
                Exit Select
            Case 14
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                Exit Select
            Case 15
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = True
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                Exit Select
            Case 16
                'Österreich
                CheckBoxFronleichnam.Checked = True
                CheckBoxKarfreitag.Checked = True
                CheckBoxOstermontag.Checked = True
                CheckBoxMaifeiertag.Checked = False
                CheckBoxChristiHimmelfahrt.Checked = True
                CheckBoxPfingstmontag.Checked = True
                CheckBoxReformationstag.Checked = True
                CheckBoxTagDerDtEinheit.Checked = False
                ' The fixed dates are built for the current year.
                DateTimePicker1.Value = New Date(Today.Year, 10, 26)
                DateTimePicker2.Value = New Date(Today.Year, 12, 8)
                DateTimePicker3.Value = New Date(Today.Year, 5, 1)
                DateTimePicker4.Value = New Date(Today.Year, 3, 19)
                DateTimePicker5.Value = New Date(Today.Year, 11, 15)
                TextBoxOwn1.Text = "Nationalfeiertag"
                TextBoxOwn2.Text = "Mariä Empfängnis"
                TextBoxOwn3.Text = "Staatsfeiertag"
                TextBoxOwn4.Text = "St. Josef"
                TextBoxOwn5.Text = "St. Leopold"
                ' Only the first three own holidays are switched on; Own4 and Own5 get a name and
                ' date but keep their previous check state.
                CheckBoxOwn1.Checked = True
                CheckBoxOwn2.Checked = True
                CheckBoxOwn3.Checked = True
                ' Sets the culture directly. The language box is not moved, so its handler does
                ' not run and the box keeps showing its previous choice.
                prg.sprachKultur = "de-at"
                Exit Select

        End Select

    End Sub

    ''' <summary>
    ''' Writes the chosen culture into prg.sprachKultur as soon as the selection changes, without
    ''' waiting for OK; it is the reverse of the mapping in FrmOptionen_Load. An index above 2
    ''' leaves the culture unchanged.
    ''' </summary>
    Private Sub ComboBoxSprache_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSprache.SelectedIndexChanged
        Select Case ComboBoxSprache.SelectedIndex
            Case 0
                prg.sprachKultur = ""
                Exit Select
            Case 1
                prg.sprachKultur = "de"
                Exit Select
            Case 2
                prg.sprachKultur = "de-at"
                Exit Select
        End Select
    End Sub


End Class
