Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows record p_index (counted from 0) of the address table in the data fields, the
    ''' position box (counted from 1) and on the page. The index is kept within the records.
    ''' </summary>
    Private Sub datensatzZeigen(ByVal p_index As Integer)
        Dim tabelle As DataTable = prg.dataset.Tables(0)
        If p_index > tabelle.Rows.Count - 1 Then p_index = tabelle.Rows.Count - 1
        If p_index < 0 Then p_index = 0
        BindingContext(tabelle).Position = p_index
        prg.dataIndex = p_index
        TextBoxDataPos.Text = CStr(p_index + 1)
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Typing in a data field writes the text through the binding that prg.SetDatababind set up
    ''' into the current record, and the page shows it in the frames bound to that column. When
    ''' the binding itself fills the field (another record), text and record agree and nothing
    ''' is written.
    ''' </summary>
    Private Sub TextBoxData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxData1.TextChanged, TextBoxData2.TextChanged, TextBoxData3.TextChanged, TextBoxData4.TextChanged, TextBoxData5.TextChanged, TextBoxData6.TextChanged, TextBoxData7.TextChanged, TextBoxData8.TextChanged, TextBoxData9.TextChanged, TextBoxData10.TextChanged, TextBoxData11.TextChanged, TextBoxData12.TextChanged, TextBoxData13.TextChanged, TextBoxData14.TextChanged, TextBoxData15.TextChanged, TextBoxData16.TextChanged, TextBoxData17.TextChanged, TextBoxData18.TextChanged, TextBoxData19.TextChanged, TextBoxData20.TextChanged, TextBoxData21.TextChanged, TextBoxData22.TextChanged, TextBoxData23.TextChanged, TextBoxData24.TextChanged, TextBoxData25.TextChanged, TextBoxData26.TextChanged, TextBoxData27.TextChanged, TextBoxData28.TextChanged, TextBoxData29.TextChanged, TextBoxData30.TextChanged, TextBoxData31.TextChanged, TextBoxData32.TextChanged
        Dim feld As TextBox = CType(sender, TextBox)
        If feld.DataBindings.Count = 0 Then Exit Sub
        Dim datensatz As BindingManagerBase = BindingContext(prg.dataset.Tables(0))
        If datensatz.Position < 0 Then Exit Sub
        If CStr(CType(datensatz.Current, DataRowView)(feld.DataBindings(0).BindingMemberInfo.BindingField)) = feld.Text Then Exit Sub
        feld.DataBindings(0).WriteValue()
        anzeige.paint()
    End Sub

    ''' <summary>
    ''' Leaving a data field ends the edit of the current record.
    ''' </summary>
    Private Sub TextBoxData_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxData1.LostFocus, TextBoxData2.LostFocus, TextBoxData3.LostFocus, TextBoxData4.LostFocus, TextBoxData5.LostFocus, TextBoxData6.LostFocus, TextBoxData7.LostFocus, TextBoxData8.LostFocus, TextBoxData9.LostFocus, TextBoxData10.LostFocus, TextBoxData11.LostFocus, TextBoxData12.LostFocus, TextBoxData13.LostFocus, TextBoxData14.LostFocus, TextBoxData15.LostFocus, TextBoxData16.LostFocus, TextBoxData17.LostFocus, TextBoxData18.LostFocus, TextBoxData19.LostFocus, TextBoxData20.LostFocus, TextBoxData21.LostFocus, TextBoxData22.LostFocus, TextBoxData23.LostFocus, TextBoxData24.LostFocus, TextBoxData25.LostFocus, TextBoxData26.LostFocus, TextBoxData27.LostFocus, TextBoxData28.LostFocus, TextBoxData29.LostFocus, TextBoxData30.LostFocus, TextBoxData31.LostFocus, TextBoxData32.LostFocus
        BindingContext(prg.dataset.Tables(0)).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Enter moves on to the next data field. The memo fields 31 and 32 take Enter as a new line.
    ''' </summary>
    Private Sub TextBoxData_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxData0.KeyPress, TextBoxData1.KeyPress, TextBoxData2.KeyPress, TextBoxData3.KeyPress, TextBoxData4.KeyPress, TextBoxData5.KeyPress, TextBoxData6.KeyPress, TextBoxData7.KeyPress, TextBoxData8.KeyPress, TextBoxData9.KeyPress, TextBoxData10.KeyPress, TextBoxData11.KeyPress, TextBoxData12.KeyPress, TextBoxData13.KeyPress, TextBoxData14.KeyPress, TextBoxData15.KeyPress, TextBoxData16.KeyPress, TextBoxData17.KeyPress, TextBoxData18.KeyPress, TextBoxData19.KeyPress, TextBoxData20.KeyPress, TextBoxData21.KeyPress, TextBoxData22.KeyPress, TextBoxData23.KeyPress, TextBoxData24.KeyPress, TextBoxData25.KeyPress, TextBoxData26.KeyPress, TextBoxData27.KeyPress, TextBoxData28.KeyPress, TextBoxData29.KeyPress, TextBoxData30.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim tabelle As DataTable = prg.dataset.Tables(0)
        BindingContext(tabelle).EndCurrentEdit()
        tabelle.Rows.Add(tabelle.NewRow())
        datensatzZeigen(tabelle.Rows.Count - 1)
    End Sub

    ''' <summary>
    ''' Removes the current record after asking; the record after it (or the new last one) is
    ''' shown.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        Dim tabelle As DataTable = prg.dataset.Tables(0)
        If tabelle.Rows.Count = 0 Then Exit Sub
        If sf.MSG(sprache.GetString("Hinweis"), sprache.GetString("Soll der Datensatz gelöscht werden?"), ClassSFTool.MyMessageBox.FrageAbbruch) = "ja" Then
            BindingContext(tabelle).EndCurrentEdit()
            tabelle.Rows.RemoveAt(prg.dataIndex)
            datensatzZeigen(prg.dataIndex)
        End If
    End Sub

    Private Sub ButtonDataPos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataPos1.Click
        datensatzZeigen(0)
    End Sub

    Private Sub ButtonDataZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataZurück.Click
        datensatzZeigen(prg.dataIndex - 1)
    End Sub

    Private Sub ButtonDataVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataVor.Click
        datensatzZeigen(prg.dataIndex + 1)
    End Sub

    Private Sub ButtonDataEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataEnde.Click
        datensatzZeigen(prg.dataset.Tables(0).Rows.Count - 1)
    End Sub

    ''' <summary>
    ''' The position box takes a record number (from 1); Enter or leaving the box goes there.
    ''' </summary>
    Private Sub TextBoxDataPos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxDataPos.KeyDown
        If e.KeyCode = Keys.Enter Then datensatzZeigen(CInt(Val(TextBoxDataPos.Text)) - 1)
    End Sub

    Private Sub TextBoxDataPos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxDataPos.KeyPress
        ' Only digits and control keys such as Backspace get through; Enter is taken by KeyDown.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Or e.KeyChar = ChrW(Keys.Enter)
    End Sub

    Private Sub TextBoxDataPos_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDataPos.LostFocus
        datensatzZeigen(CInt(Val(TextBoxDataPos.Text)) - 1)
    End Sub

    ''' <summary>
    ''' Shows all records as a list to edit (FrmDatenbank); the fields and the page then show the
    ''' current record as it is now.
    ''' </summary>
    Private Sub ToolStripButtonData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonData.Click, ToolStripMenuItemDatabase.Click, LinkLabelEditDatagrid.LinkClicked
        BindingContext(prg.dataset.Tables(0)).EndCurrentEdit()
        FrmDatenbank.ShowDialog()
        CType(BindingContext(prg.dataset.Tables(0)), CurrencyManager).Refresh()
        datensatzZeigen(prg.dataIndex)
    End Sub

    ''' <summary>
    ''' Picks a picture file for column 30 (Bilddatei) of the current record; picture frames bound
    ''' to it load the file.
    ''' </summary>
    Private Sub LinkLabelBilddatei_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBilddatei.LinkClicked
        OpenFileDialog1.Filter = "Bilder (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then TextBoxData30.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Selects all selectable frames of the page shown; the last one is the current frame, as
    ''' after a rubber band.
    ''' </summary>
    Private Sub LinkLabelDataAlign_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelDataAlign.LinkClicked
        Dim nr, letzter As Integer
        For i As Integer = 1 To seite(anzeige.Seiten_id).rahmenAnzahl
            nr = rahmen(0).getIndex(seite(anzeige.Seiten_id)(i))
            If nr > 0 AndAlso rahmen(nr).seleketierbar Then rahmen(nr).selektiert = True : letzter = nr
        Next
        If letzter > 0 Then rahmen(letzter).optionen()
        anzeige.paint()
    End Sub
End Class
