' Handles the main form's combo box, toolbar, button and menu events, mostly by passing them on.
' Some buttons call PerformClick on a menu item, and others open a dialog, often the FrmAuswahl
' default instance after its auswahl string is set. The two combo boxes work on the shared rahmen
' and kalender arrays: slot 0 serves the selektierenAlleAus and getIndex calls, and frames sit at
' indices 1 to ClassRahmen.count. For every calendar frame they turn a sub-frame id held in its
' kalender record into a rahmen index, mark that frame selected and call its optionen method. The
' font combo box also fills prg.Key and prg.KeyWert before that call, and LostFocus puts the
' background combo box back on its first entry.
Imports System.IO.Directory

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry 0 of the list maps to Case -1 and does nothing, entry 1 maps to Case 0, the title
    ''' font, and so on up to entry 11, the week font. Each case clears every selection once. Then,
    ''' for each calendar frame, it finds the kalender record with kalender(0).getIndex on the frame
    ''' id, turns the stored font-frame id into a rahmen index with rahmen(0).getIndex and selects
    ''' that frame. The chosen font frames of all calendars therefore end up selected together.
    ''' </summary>
    Private Sub ComboBoxSchriftÄndern_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSchriftÄndern.SelectedIndexChanged
        ' Stays 0 when no frame is a calendar, and then the If after each loop skips optionen().
        ' Otherwise each match overwrites it, so it ends as the highest calendar frame index.
        Dim selRahmenIndex As Integer
        Select Case ComboBoxSchriftÄndern.SelectedIndex - 1
            Case 0
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftTitel)).selektiert = True
                        ' Overwritten on each match. With calendars at rahmen(2) and rahmen(5),
                        ' the percentage comes from the calendar of rahmen(5), the same one whose
                        ' font frame gets optionen() below.
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftTitel
                        selRahmenIndex = i
                    End If
                Next
                ' Key names the font role that KeyWert belongs to. Both are set before optionen()
                ' is called, and that call is made once, for the last calendar only.
                prg.Key = "KalenderTitel"
                ' The lookup chain is repeated with selRahmenIndex rather than i, because
                ' rahmen(i) for the loop's final i need not be a calendar frame.
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftTitel)).optionen()
            Case 1
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftMonat)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftMonat
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderMonat"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftMonat)).optionen()
            Case 2
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftTermin)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).ProzentSchriftTermin
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderTermine"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftTermin)).optionen()
            Case 3
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftFeiertag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftFeiertag
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderFeiertage"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftFeiertag)).optionen()
            ' Cases 4 to 6 differ only in which frame is selected: the Monday, Saturday or Sunday
            ' date font. All three read prozentSchriftDatum and set Key to KalenderDatum, so they
            ' share one percentage value.
            Case 4
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftDatumMontag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftDatum
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderDatum"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftDatumMontag)).optionen()
            Case 5
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftDatumSamstag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftDatum
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderDatum"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftDatumSamstag)).optionen()
            Case 6
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftDatumSonntag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftDatum
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderDatum"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftDatumSonntag)).optionen()
            ' Cases 7 to 9 follow the same scheme for the weekday font frames of Monday, Saturday
            ' and Sunday, sharing prozentSchriftWochentag and the Key KalenderWochentag.
            Case 7
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftWochentagMontag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftWochentag
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderWochentag"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftWochentagMontag)).optionen()
            Case 8
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftWochentagSamstag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftWochentag
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderWochentag"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftWochentagSamstag)).optionen()
            Case 9
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftWochentagSonntag)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftWochentag
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderWochentag"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftWochentagSonntag)).optionen()
            ' Case 10 is the highest value handled. A value outside 0 to 10 matches no case and
            ' changes nothing, not even the selection, since selektierenAlleAus runs inside each
            ' case.
            Case 10
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdSchriftWoche)).selektiert = True
                        prg.KeyWert = kalender(kalender(0).getIndex(rahmen(i).id)).prozentSchriftWoche
                        selRahmenIndex = i
                    End If
                Next
                prg.Key = "KalenderWoche"
                If selRahmenIndex > 0 Then rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(selRahmenIndex).id)).IdSchriftWoche)).optionen()
        End Select
    End Sub

    ''' <summary>
    ''' Entry 0 maps to Case -1 in the handler below, so the reset itself selects nothing. Because
    ''' the list always returns to entry 0, picking the same entry again later still counts as a
    ''' change and reruns its case.
    ''' </summary>
    Private Sub ComboBoxHintergrundändern_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHintergrundändern.LostFocus
        ComboBoxHintergrundändern.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Uses the same index shift as the font list: entries 1 to 8 map to Cases 0 to 7. Unlike the
    ''' font list, this handler sets neither prg.Key nor KeyWert. It calls optionen() inside the
    ''' loop, once for each calendar frame right after selecting it, so with two calendars it runs
    ''' twice.
    ''' </summary>
    Private Sub ComboBoxHintergrundändern_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHintergrundändern.SelectedIndexChanged
        Select Case ComboBoxHintergrundändern.SelectedIndex - 1
            Case 0
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        ' The same kalender lookup runs twice per calendar, once for selektiert
                        ' and once for optionen(). For a given i both resolve to the same rahmen
                        ' index, so the frame just selected is the one whose options open.
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTitel)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTitel)).optionen()
                    End If
                Next
            Case 1
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IDRahmenMonat)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IDRahmenMonat)).optionen()
                    End If
                Next
            Case 2
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        ' Cases 2 to 4 pick the Termin frames for Monday, Saturday and Sunday, and
                        ' Cases 5 to 7 pick the matching Datum frames. Each frame is a separate id
                        ' in the kalender record.
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminMontag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminMontag)).optionen()
                    End If
                Next
            Case 3
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminSamstag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminSamstag)).optionen()
                    End If
                Next
            Case 4
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminSonntag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenTerminSonntag)).optionen()
                    End If
                Next
            Case 5
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumMontag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumMontag)).optionen()
                    End If
                Next
            Case 6
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumSamstag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumSamstag)).optionen()
                    End If
                Next
            Case 7
                rahmen(0).selektierenAlleAus()
                For i = 1 To ClassRahmen.count
                    If rahmen(i).typ = ClassRahmen.MyRahmentyp.Kalender Then
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumSonntag)).selektiert = True
                        rahmen(rahmen(0).getIndex(kalender(kalender(0).getIndex(rahmen(i).id)).IdRahmenDatumSonntag)).optionen()
                    End If
                Next
        End Select
    End Sub

    Private Sub ToolStripContainer1_ContentPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripContainer1.ContentPanel.Load
    End Sub

    ''' <summary>
    ''' Reuses the menu item's Click handler through PerformClick, so the toolbar button and the
    ''' menu entry run the same code.
    ''' </summary>
    Private Sub ToolStripButtonTextEinfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTextEinfügen.Click
        ToolStripMenuItemInsertText.PerformClick()
    End Sub

    ''' <summary>
    ''' Same forwarding, to the image insert menu item.
    ''' </summary>
    Private Sub ToolStripButtonBildEinfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBildEinfügen.Click
        ToolStripMenuItemInsertImage.PerformClick()
    End Sub

    ''' <summary>
    ''' Same forwarding, to the shape insert menu item.
    ''' </summary>
    Private Sub ToolStripButtonEinfügenForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEinfügenForm.Click
        ToolStripMenuItemInsertShape.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows the default instance of FrmTermine modally, and the main form waits here until it
    ''' closes.
    ''' </summary>
    Private Sub ButtonTermine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTermine.Click
        FrmTermine.ShowDialog()
    End Sub

    Private Sub ButtonFeiertage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFeiertage.Click
        ToolStripMenuItemSettings.PerformClick()
        ' Runs only after the settings item's Click handler has returned. Tab index 0, Feiertage, is
        ' selected on the default instance of FrmOptionen.
        FrmOptionen.TabControl1.SelectTab(0)
    End Sub

    Private Sub ButtonBilder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBilder.Click
        ' Modal default instance, as with FrmTermine.
        FrmBilder.ShowDialog()
    End Sub

    Private Sub ButtonHintergrundSetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' auswahl is set before ShowDialog because the default instance is reused. Without the
        ' assignment it would keep the value from its previous opening.
        FrmAuswahl.auswahl = "Hintergrund"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ButtonRahmenSetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmAuswahl.auswahl = "Rahmen"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ButtonDesignSetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmAuswahl.auswahl = "Design"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ButtonBildSetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmAuswahl.auswahl = "Bild"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ButtonDatenauswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmDatenauswahl.ShowDialog()
    End Sub

    Private Sub ButtonTextausrichtung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmTextausrichtung.ShowDialog()
    End Sub

    Private Sub ToolStripButtonHintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHintergrund.Click
        ' Moves focus to the page panel before the dialog opens, so whichever control held it,
        ' such as one of the combo boxes above, gets its LostFocus first. For
        ' ComboBoxHintergrundändern that puts it back on entry 0.
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Hintergrund"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDesign.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Design"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBild.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Bild"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonRahmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRahmen.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Rahmen"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonAusrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAusrichten.Click
        PanelSeite.Select()
        FrmTextausrichtung.ShowDialog()
    End Sub

    Private Sub ToolStripButtonDatenwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDatenwahl.Click
        PanelSeite.Select()
        FrmDatenauswahl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Performs the same steps as ToolStripButtonHintergrund_Click. The other handlers ending in 2
    ''' likewise repeat their counterparts.
    ''' </summary>
    Private Sub ToolStripButtonHintergrund2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHintergrund2.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Hintergrund"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonDesign2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDesign2.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Design"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonBild2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBild2.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Bild"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonRahmen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRahmen2.Click
        PanelSeite.Select()
        FrmAuswahl.auswahl = "Rahmen"
        FrmAuswahl.ShowDialog()
    End Sub

    Private Sub ToolStripButtonText2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonText2.Click
        ' Same forwarding as ToolStripButtonTextEinfügen_Click.
        ToolStripMenuItemInsertText.PerformClick()
    End Sub

    Private Sub ToolStripButtonForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonForm2.Click
        ' Same forwarding as ToolStripButtonEinfügenForm_Click.
        ToolStripMenuItemInsertShape.PerformClick()
    End Sub

    Private Sub MeineMeinungSendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeineMeinungSendenToolStripMenuItem.Click
        ' A new FrmMeinung is created for each opening instead of using the default instance, so
        ' no field values carry over from an earlier one.
        Dim feedback As New FrmMeinung
        feedback.ShowDialog()
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
    End Sub

    Private Sub ToolStripButtonAktuallisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAktuallisieren.Click
        ' Like FrmMeinung, a fresh FormUpdate is created on every click.
        Dim upd As New FormUpdate
        upd.ShowDialog()
    End Sub

    Private Sub PictureBoxAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxAnzeige.Click
    End Sub

    Private Sub GrößeneinstellungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrößeneinstellungToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes. Änderung is therefore True only for this
        ' opening and is False again afterwards on the default instance. The dialog works on the
        ' prg values, so they first take the open sheet's layout that the Karte fields show.
        karteÜbernehmen()
        FrmNeueVisitenkarte.Änderung = True
        FrmNeueVisitenkarte.ShowDialog()
        FrmNeueVisitenkarte.Änderung = False
    End Sub

    Private Sub NumericUpDownKarteBreite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownKarteBreite.ValueChanged
    End Sub

    Private Sub NumericUpDownKarteRandLinks_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownKarteRandLinks.ValueChanged
    End Sub

    Private Sub ButtonGrößenänderung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGrößenänderung.Click
        ' Runs the menu item's handler, including karteÜbernehmen and the Änderung flag set around
        ' the dialog.
        GrößeneinstellungToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripMenuItemRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRedo.Click
        ' Redo is left wholly to prg; this handler does nothing else on the form.
        prg.redo()
    End Sub

    Private Sub CheckBoxQuerformat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUseBackside.CheckedChanged
        ' While prg.optionenSetzen is True, a change of the check box is not written, so setting
        ' the box from code during that phase leaves dokument(1) unchanged. Otherwise the check
        ' state goes to dokument(1).benutzeRückseite, and only to that document.
        If prg.optionenSetzen = False Then dokument(1).benutzeRückseite = CheckBoxUseBackside.Checked
    End Sub
End Class
