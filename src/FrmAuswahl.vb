''' <summary>
''' Picker for templates and cliparts. The callers use the default instance and set auswahl
''' ("Hintergrund", "Rahmen", "Design" or "Bild") before every ShowDialog.
''' </summary>
Public Class FrmAuswahl

    Private s1 As String
    ''' <summary>The chosen entry of the gallery, 1-based; 0 while none is chosen.</summary>
    Private gewählt As Integer

    Property auswahl() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the gallery on every opening. createImages runs again, so templates saved since the
    ''' start are shown too.
    ''' </summary>
    Private Sub FrmAuswahl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        prg.createImages()
        PictureBoxAuswahl.Image = prg.bildVorlagen(auswahl)
        PictureBoxAuswahl.Size = PictureBoxAuswahl.Image.Size
        gewählt = 0
    End Sub

    Private Function anzahl() As Integer
        Select Case auswahl
            Case "Hintergrund"
                Return prg.countHintergründe
            Case "Rahmen"
                Return prg.countFrames
            Case "Design"
                Return prg.countDesign
            Case Else
                Return prg.countCliparts
        End Select
    End Function

    ''' <summary>
    ''' A click chooses the 60-px cell under the mouse; a double click also takes it over.
    ''' </summary>
    Private Sub PictureBoxAuswahl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxAuswahl.MouseDown
        If e.Y \ 60 < anzahl() Then gewählt = e.Y \ 60 + 1
        PictureBoxAuswahl.Invalidate()
    End Sub

    Private Sub PictureBoxAuswahl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxAuswahl.DoubleClick
        ButtonOk.PerformClick()
    End Sub

    Private Sub PictureBoxAuswahl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxAuswahl.Paint
        If gewählt > 0 Then e.Graphics.DrawRectangle(Pens.Blue, 0, (gewählt - 1) * 60, 59, 59)
    End Sub

    ''' <summary>
    ''' Puts the chosen entry on the current page as a new Form frame. A template is copied into
    ''' the frame's content (the copy takes the template's id, so the content gets the frame's id
    ''' back) and keeps its tag as key, so a change of the card size stretches it. A background
    ''' fills the page behind all frames; a frame or design is scaled from its template so that it
    ''' reaches the page's right and bottom edges as the template did. A clipart becomes a picture
    ''' frame in the clipart's aspect ratio. The undo entry holds the frame hidden, as for Einfügen.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        If gewählt = 0 Then Exit Sub
        Dim id As Integer = seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Form)
        Dim r As ClassRahmen = rahmen(rahmen(0).getIndex(id))
        Dim vorlage As ClassRahmen = Nothing
        Dim form As ClassForm = Nothing
        r.sichtbar = False
        prg.undoAdd(ClassProgramm.MyUndotyp.Rahmenänderung, id, 0, 0)
        r.sichtbar = True
        Select Case auswahl
            Case "Hintergrund"
                vorlage = prg.RahmenHintergrund(gewählt)
                form = prg.FormHintergrund(gewählt)
                r.key = "Hintergrund"
            Case "Rahmen"
                vorlage = prg.RahmenFrame(gewählt)
                form = prg.FormFrame(gewählt)
                r.key = "Frame"
            Case "Design"
                vorlage = prg.RahmenDesign(gewählt)
                form = prg.FormDesign(gewählt)
                r.key = "Design"
            Case Else
                r.x = seite(ClassSeite.index).randlinks + 20
                r.y = seite(ClassSeite.index).randoben + 20
                r.höhe = r.breite * prg.clipart(gewählt).Height / prg.clipart(gewählt).Width
                With formen(formen(0).getIndex(id))
                    .füllungFarbart = ClassForm.MyFüllartTyp.Bild
                    .füllungBildmuster = 0
                    .füllungBildmusterFile = prg.pfadClipart & "\SFKClipart" & gewählt.ToString("0000") & ".jpg"
                    .imageCenter = True
                End With
        End Select
        If form IsNot Nothing Then
            Dim platz As Integer = formen(0).getIndex(id)
            formen(platz) = formen(0).copy(form)
            formen(platz).id = id
            With seite(ClassSeite.index)
                If auswahl = "Hintergrund" Then
                    r.x = 0
                    r.y = 0
                    r.breite = .breite
                    r.höhe = .höhe
                    .reihenfolge().rahmenBringToBack(id)
                Else
                    r.x = vorlage.x * .breite / (vorlage.x + vorlage.breite)
                    r.y = vorlage.y * .höhe / (vorlage.y + vorlage.höhe)
                    r.breite = vorlage.breite * .breite / (vorlage.x + vorlage.breite)
                    r.höhe = vorlage.höhe * .höhe / (vorlage.y + vorlage.höhe)
                End If
            End With
        End If
        rahmen(0).selektierenAlleAus()
        r.selektiert = True
        r.optionen()
        anzeige.paint()
    End Sub
End Class
