Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text editor while it is open, so the text code menu can write into its box. Nothing
    ''' when no editor is open.
    ''' </summary>
    Private texteingabe As FrmTexteingabe

#Region "Einfügen"
    ''' <summary>
    ''' Puts a new frame of p_typ on the current page, 20 mm in from the top left margin, with the
    ''' default content of its class. Undo takes the new frame away again and redo brings it back.
    ''' Returns the id of frame and content.
    ''' </summary>
    Private Function rahmenEinfügen(ByVal p_typ As ClassRahmen.MyRahmentyp) As Integer
        Dim id As Integer = seite(ClassSeite.index).addRahmen(p_typ)
        With rahmen(rahmen(0).getIndex(id))
            .x = seite(ClassSeite.index).randlinks + 20
            .y = seite(ClassSeite.index).randoben + 20
        End With
        prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenneu, id, 0, 0)
        Return id
    End Function

    ''' <summary>
    ''' Makes the frame with this id the only selected one, shows its options and repaints.
    ''' </summary>
    Private Sub rahmenAuswählen(ByVal id As Integer)
        rahmen(0).selektierenAlleAus()
        rahmen(rahmen(0).getIndex(id)).selektiert = True
        rahmen(rahmen(0).getIndex(id)).optionen()
        anzeige.paint()
    End Sub

    Private Sub ToolStripMenuItemInsertText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInsertText.Click
        ' ClassSchrift.neu gives the frame the text "Text".
        rahmenAuswählen(rahmenEinfügen(ClassRahmen.MyRahmentyp.Schrift))
    End Sub

    Private Sub ToolStripMenuItemInsertShape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInsertShape.Click
        ' ClassForm.neu gives the default shape; the Form options that open next change it.
        rahmenAuswählen(rahmenEinfügen(ClassRahmen.MyRahmentyp.Form))
    End Sub

    ''' <summary>
    ''' Asks for a picture file and shows it in a new Form frame filled with the picture, centred
    ''' and in its own aspect ratio. Cancel, or a file that is no picture, inserts nothing.
    ''' </summary>
    Private Sub ToolStripMenuItemInsertImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInsertImage.Click
        Dim id As Integer
        OpenFileDialog1.Filter = sprache.GetString("Bilddatei") & "|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Using bild As Image = sf.bildLaden(OpenFileDialog1.FileName, "Bild einfügen")
            If bild Is Nothing Then Exit Sub
            id = rahmenEinfügen(ClassRahmen.MyRahmentyp.Form)
            rahmen(rahmen(0).getIndex(id)).höhe = rahmen(rahmen(0).getIndex(id)).breite * bild.Height / bild.Width
        End Using
        With formen(formen(0).getIndex(id))
            ' Pattern 0 means the file in füllungBildmusterFile instead of a library pattern.
            .füllungFarbart = ClassForm.MyFüllartTyp.Bild
            .füllungBildmuster = 0
            .füllungBildmusterFile = OpenFileDialog1.FileName
            .imageCenter = True
        End With
        rahmenAuswählen(id)
    End Sub

    ''' <summary>
    ''' Fills the current page inside its margins with a calendar. ClassRahmen.add builds the
    ''' calendar of the year in the Jahr box and its child frames.
    ''' </summary>
    Private Sub ToolStripMenuItemInsertKalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInsertKalender.Click
        Dim id As Integer = rahmenEinfügen(ClassRahmen.MyRahmentyp.Kalender)
        With seite(ClassSeite.index)
            rahmen(rahmen(0).getIndex(id)).x = .randlinks
            rahmen(rahmen(0).getIndex(id)).y = .randoben
            rahmen(rahmen(0).getIndex(id)).breite = .breite - .randlinks - .randrechts
            rahmen(rahmen(0).getIndex(id)).höhe = .höhe - .randoben - .randunten
        End With
        rahmenAuswählen(id)
    End Sub

    ''' <summary>
    ''' Appends an empty page and goes to it with nothing selected; the left panel shows the new
    ''' page number. optionenLinks also empties the undo history, as for a new document.
    ''' </summary>
    Private Sub ToolStripMenuItemInsertNewPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInsertNewPage.Click
        dokument(1).seiteIndex = dokument(1).addSeite("Vorderseite")
        rahmen(0).selektierenAlleAus()
        tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Startinfo)
        tab.optionenLinks()
        anzeige.paint()
    End Sub
#End Region

#Region "Texteingabe"
    ''' <summary>
    ''' Texteingabe is offered only when the selected frame is a text frame.
    ''' </summary>
    Private Sub ContextMenu1_PopupTexteingabe(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        MenuItemTextBearbeiten.Visible = rahmen(ClassRahmen.index).typ = ClassRahmen.MyRahmentyp.Schrift
    End Sub

    ''' <summary>
    ''' Edits the text of the selected text frame in FrmTexteingabe. The right mouse button in its
    ''' box offers the text codes. OK takes the text as an undo step; Abbruch keeps the old one.
    ''' </summary>
    Private Sub MenuItemTextBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemTextBearbeiten.Click
        Dim id As Integer = rahmen(ClassRahmen.index).id
        If rahmen(ClassRahmen.index).typ <> ClassRahmen.MyRahmentyp.Schrift Then Exit Sub

        texteingabe = New FrmTexteingabe
        texteingabe.TextBox.Text = schrift(schrift(0).getIndex(id)).text
        texteingabe.TextBox.ContextMenu = ContextMenuTextCodes
        If texteingabe.ShowDialog(Me) = DialogResult.OK Then
            prg.undoAdd(ClassProgramm.MyUndotyp.Schriftänderung, id, 0, 0)
            schrift(schrift(0).getIndex(id)).text = texteingabe.TextBox.Text
            anzeige.paint()
        End If
        texteingabe.Dispose()
        texteingabe = Nothing
    End Sub

    ''' <summary>
    ''' Writes the code of a date, time or serial number at the cursor of the text editor. The
    ''' items are in the order of the names below, and ClassSchrift.paint replaces
    ''' "#" + sprache.GetString(name) + "#".
    ''' </summary>
    Private Sub MenuItemInsCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemInsDatum.Click, MenuItemInsZeit.Click, MenuItemInsTag.Click, MenuItemInsMonat.Click, MenuItemInsJahr.Click, MenuItemInsWochentag.Click, MenuItemInsSeriennummer.Click
        Dim namen() As String = {"Datum", "Zeit", "Tag", "Monat", "Jahr", "Wochentag", "Seriennummer"}
        If texteingabe Is Nothing Then Exit Sub
        texteingabe.TextBox.SelectedText = "#" & sprache.GetString(namen(CType(sender, MenuItem).Index)) & "#"
    End Sub

    ''' <summary>
    ''' Writes the code of data column n (the item's position under Datenbank) at the cursor of the
    ''' text editor. Its value replaces "#Data" + column name + "#" when printing.
    ''' </summary>
    Private Sub MenuItemInsData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemIns0.Click, MenuItemIns1.Click, MenuItemIns2.Click, MenuItemIns3.Click, MenuItemIns4.Click, MenuItemIns5.Click, MenuItemIns6.Click, MenuItemIns7.Click, MenuItemIns8.Click, MenuItemIns9.Click, MenuItemIns10.Click, MenuItemIns11.Click, MenuItemIns12.Click, MenuItemIns13.Click, MenuItemIns14.Click, MenuItemIns15.Click, MenuItemIns16.Click, MenuItemIns17.Click, MenuItemIns18.Click, MenuItemIns19.Click, MenuItemIns20.Click, MenuItemIns21.Click, MenuItemIns22.Click, MenuItemIns23.Click, MenuItemIns24.Click, MenuItemIns25.Click, MenuItemIns26.Click, MenuItemIns27.Click, MenuItemIns28.Click, MenuItemIns29.Click, MenuItemIns30.Click, MenuItemIns31.Click, MenuItemIns32.Click
        If texteingabe Is Nothing Then Exit Sub
        texteingabe.TextBox.SelectedText = "#Data" & prg.dataset.Tables(0).Columns(CType(sender, MenuItem).Index).ColumnName & "#"
    End Sub
#End Region

End Class
