Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Karten und Etiketten"
    ''' <summary>
    ''' Enter or leaving a Karte field (mm) applies the sheet layout to the open document, as the
    ''' Größeneinstellung dialog does.
    ''' </summary>
    Private Sub NumericUpDownKarte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownKarteBreite.LostFocus, NumericUpDownKarteHöhe.LostFocus, NumericUpDownKarteAnzahlX.LostFocus, NumericUpDownKarteAnzahlY.LostFocus, NumericUpDownKarteAbstandX.LostFocus, NumericUpDownKarteAbstandY.LostFocus, NumericUpDownKarteRandLinks.LostFocus, NumericUpDownKarteRandOben.LostFocus
        karteÜbernehmen()
    End Sub

    Private Sub NumericUpDownKarte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownKarteBreite.KeyDown, NumericUpDownKarteHöhe.KeyDown
        If e.KeyCode = Keys.Enter Then karteÜbernehmen()
    End Sub

    Private Sub karteÜbernehmen()
        If prg.optionenSetzen Or ClassSeite.count < 1 Then Exit Sub
        prg.KarteBreite = NumericUpDownKarteBreite.Value
        prg.KarteHöhe = NumericUpDownKarteHöhe.Value
        prg.karteAnzahlX = NumericUpDownKarteAnzahlX.Value
        prg.karteAnzahlY = NumericUpDownKarteAnzahlY.Value
        prg.KarteAbstandX = NumericUpDownKarteAbstandX.Value
        prg.KarteAbstandY = NumericUpDownKarteAbstandY.Value
        prg.KarteRandLinks = NumericUpDownKarteRandLinks.Value
        prg.KarteRandOben = NumericUpDownKarteRandOben.Value
        FrmNeueVisitenkarte.blattÄndern()
    End Sub
#End Region

#Region "Rechnung und Brief"
    ''' <summary>
    ''' The prg property that an invoice text box of the side panel holds: "TextBoxRe…" holds
    ''' "Re…", except for three boxes.
    ''' </summary>
    Private Function reEigenschaft(ByVal feld As Control) As String
        Select Case feld.Name
            Case "TextBoxReNr" : Return "ReRechnungsnummer"
            Case "TextBoxReExtra" : Return "RePostfach"
            Case "TextBoxRePries5" : Return "RePreis5"
        End Select
        Return Mid(feld.Name, 8)
    End Function

    ''' <summary>
    ''' Shows the program's invoice data in the side panel, as after loading a document.
    ''' </summary>
    Friend Sub rechnungZeigen()
        For Each feld As Control In PanelTabPageLinks5.Controls
            If TypeOf feld Is TextBox Then feld.Text = CStr(CallByName(prg, reEigenschaft(feld), CallType.Get))
        Next
        NumericUpDownReMwst.Value = prg.MwSt
        CheckBoxNettopreise.Checked = prg.nettopreise
    End Sub

    ''' <summary>
    ''' Every edit of the side panel goes into the program's invoice data, which the document file
    ''' saves, and the page is shown again.
    ''' </summary>
    Private Sub TextBoxRe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxReNr.TextChanged, TextBoxReFirma.TextChanged, TextBoxReName.TextChanged, TextBoxReExtra.TextChanged, TextBoxReStraße.TextChanged, TextBoxReOrt.TextChanged, TextBoxReArtikel1.TextChanged, TextBoxReArtikel2.TextChanged, TextBoxReArtikel3.TextChanged, TextBoxReArtikel4.TextChanged, TextBoxReArtikel5.TextChanged, TextBoxReArtikel6.TextChanged, TextBoxReArtikel7.TextChanged, TextBoxReArtikel8.TextChanged, TextBoxRePreis1.TextChanged, TextBoxRePreis2.TextChanged, TextBoxRePreis3.TextChanged, TextBoxRePreis4.TextChanged, TextBoxRePries5.TextChanged, TextBoxRePreis6.TextChanged, TextBoxRePreis7.TextChanged, TextBoxRePreis8.TextChanged, TextBoxReBemerkung.TextChanged, TextBoxReWährung.TextChanged
        CallByName(prg, reEigenschaft(CType(sender, Control)), CallType.Let, CType(sender, TextBox).Text)
        anzeige.paint()
    End Sub

    Private Sub NumericUpDownReMwst_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownReMwst.ValueChanged, NumericUpDownReMwst.LostFocus
        prg.MwSt = NumericUpDownReMwst.Value
        anzeige.paint()
    End Sub

    Private Sub CheckBoxNettopreise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxNettopreise.CheckedChanged
        prg.nettopreise = CheckBoxNettopreise.Checked
        anzeige.paint()
    End Sub

    Private Sub DateTimePickerReDatum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerReDatum.ValueChanged
        ' The invoice date stays in this box: the document file and FrmRechnung read it here.
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field. The remark takes Enter as a new line.
    ''' </summary>
    Private Sub TextBoxRe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxReNr.KeyPress, TextBoxReFirma.KeyPress, TextBoxReName.KeyPress, TextBoxReExtra.KeyPress, TextBoxReStraße.KeyPress, TextBoxReOrt.KeyPress, TextBoxReArtikel1.KeyPress, TextBoxReArtikel2.KeyPress, TextBoxReArtikel3.KeyPress, TextBoxReArtikel4.KeyPress, TextBoxReArtikel5.KeyPress, TextBoxReArtikel6.KeyPress, TextBoxReArtikel7.KeyPress, TextBoxReArtikel8.KeyPress, TextBoxRePreis1.KeyPress, TextBoxRePreis2.KeyPress, TextBoxRePreis3.KeyPress, TextBoxRePreis4.KeyPress, TextBoxRePries5.KeyPress, TextBoxRePreis6.KeyPress, TextBoxRePreis7.KeyPress, TextBoxRePreis8.KeyPress, TextBoxReBemerkung.KeyPress, TextBoxReWährung.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) And Not CType(sender, TextBox).AcceptsReturn Then
            e.Handled = True
            SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' "Neu" starts the next invoice number.
    ''' </summary>
    Private Sub LinkLabelReNeu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelReNeu.LinkClicked
        TextBoxReNr.Text = CStr(Val(prg.ReRechnungsnummer) + 1)
    End Sub

    ''' <summary>
    ''' The invoice details in FrmRechnung; Ok stores them.
    ''' </summary>
    Private Sub ButtonRechnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRechnung.Click
        Using rechnung As New FrmRechnung
            rechnung.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Write letter: a new text frame on the page, whose text is then typed in the text editor.
    ''' </summary>
    Private Sub ButtonBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrief.Click
        ToolStripMenuItemInsertText.PerformClick()
        MenuItemTextBearbeiten.PerformClick()
    End Sub
#End Region
End Class
