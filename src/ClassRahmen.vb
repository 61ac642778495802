''' <summary>
''' Frame of one element on a page: position, size, visibility and effects in millimetres. The
''' frames live in rahmen. Slot 0 is a blank manager element, and real frames start at 1, up to the
''' shared count. A frame and its content (schrift, formen or kalender) carry the same id.
''' </summary>
Public Class ClassRahmen

    ''' <summary>
    ''' The numbers are what save writes. No member is 0, so the blank slot 0 is none of them.
    ''' </summary>
    Public Enum MyRahmentyp
        Schrift = 1
        Form = 2
        Kalender = 3
    End Enum

    Private Shared share1 As Integer 'count
    Private Shared share2 As Integer 'index
    Private Shared bool9 As Boolean 'selektiertRahmen

    Private i1 As Integer 'id
    Private i2 As Integer 'idSeite
    Private i3 As Integer 'idGruppenRahmen
    Private i4 As Integer 'dataSpalte
    Private i5 As Integer = 1 'clipPosition
    Private i6 As Integer 'clipProzente
    Private i7 As Integer = 1 'clipPath
    Private i8 As Integer = 255 'transparenz
    Private typ1 As MyRahmentyp
    Private f1, f2 As Single 'x, y
    Private f3 As Single = 50 'breite
    Private f4 As Single = 20 'höhe
    Private f5 As Single = 5 'verformungStärke
    Private s1 As String = ""
    Private bool1 As Boolean = True 'sichtbar
    Private bool2 As Boolean = True 'sichtbar_rahmen
    Private bool3 As Boolean = True 'seleketierbar
    Private bool4 As Boolean = True 'löschbar
    Private bool5 As Boolean = True 'proportional
    Private bool6 As Boolean 'selektiert
    Private bool7 As Boolean 'effekteSichtbar
    Private bool8 As Boolean 'verankert

    ''' <summary>
    ''' Highest used index in rahmen, shared by all instances. The array always has count + 1
    ''' slots; calendar child frames are counted too.
    ''' </summary>
    Shared Property count As Integer
        Get
            Return share1
        End Get
        Set(ByVal value As Integer)
            share1 = value
        End Set
    End Property

    ''' <summary>
    ''' Slot (not id) of the current frame in rahmen. optionen sets it.
    ''' </summary>
    Shared Property index As Integer
        Get
            Return share2
        End Get
        Set(ByVal value As Integer)
            share2 = value
        End Set
    End Property

    Shared Property selektiertRahmen As Boolean
        Get
            Return bool9
        End Get
        Set(ByVal value As Boolean)
            bool9 = value
        End Set
    End Property

    Property id As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property

    Property typ As MyRahmentyp
        Get
            Return typ1
        End Get
        Set(ByVal value As MyRahmentyp)
            typ1 = value
        End Set
    End Property

    Property x As Single
        Get
            Return f1
        End Get
        Set(ByVal value As Single)
            f1 = value
        End Set
    End Property

    Property y As Single
        Get
            Return f2
        End Get
        Set(ByVal value As Single)
            f2 = value
        End Set
    End Property

    Property breite As Single
        Get
            Return f3
        End Get
        Set(ByVal value As Single)
            f3 = value
        End Set
    End Property

    Property höhe As Single
        Get
            Return f4
        End Get
        Set(ByVal value As Single)
            f4 = value
        End Set
    End Property

    ''' <summary>
    ''' Built fresh from x, y, breite and höhe on every read, because ClassKalender moves its child
    ''' frames between paints.
    ''' </summary>
    ReadOnly Property rect As RectangleF
        Get
            Return New RectangleF(x, y, breite, höhe)
        End Get
    End Property

    ''' <summary>
    ''' Role tag: "Data" plus the column number for data fields, or the template tag.
    ''' </summary>
    Property key As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    Property sichtbar As Boolean
        Get
            Return bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property

    Property sichtbar_rahmen As Boolean
        Get
            Return bool2
        End Get
        Set(ByVal value As Boolean)
            bool2 = value
        End Set
    End Property

    Property seleketierbar As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal value As Boolean)
            bool3 = value
        End Set
    End Property

    Property löschbar As Boolean
        Get
            Return bool4
        End Get
        Set(ByVal value As Boolean)
            bool4 = value
        End Set
    End Property

    Property proportional As Boolean
        Get
            Return bool5
        End Get
        Set(ByVal value As Boolean)
            bool5 = value
        End Set
    End Property

    ''' <summary>
    ''' "Verankert" on the position page: the frame is not moved by the position commands, the
    ''' position boxes or the mouse. Saved as the first placeholder flag, so the file format keeps its
    ''' length.
    ''' </summary>
    Property verankert As Boolean
        Get
            Return bool8
        End Get
        Set(ByVal value As Boolean)
            bool8 = value
        End Set
    End Property

    Property selektiert As Boolean
        Get
            Return bool6
        End Get
        Set(ByVal value As Boolean)
            bool6 = value
        End Set
    End Property

    ''' <summary>
    ''' Page of the frame, equal to the page's slot in seite. -1 for calendar child frames.
    ''' </summary>
    Property idSeite As Integer
        Get
            Return i2
        End Get
        Set(ByVal value As Integer)
            i2 = value
        End Set
    End Property

    ''' <summary>
    ''' Id of the owning frame (the calendar for its child frames), 0 for none.
    ''' </summary>
    Property idGruppenRahmen As Integer
        Get
            Return i3
        End Get
        Set(ByVal value As Integer)
            i3 = value
        End Set
    End Property

    Property dataSpalte As Integer
        Get
            Return i4
        End Get
        Set(ByVal value As Integer)
            i4 = value
        End Set
    End Property

    ''' <summary>
    ''' Anchor of the clip shape, 1 top left to 9 bottom right, row by row.
    ''' </summary>
    Property clipPosition As Integer
        Get
            Return i5
        End Get
        Set(ByVal value As Integer)
            i5 = value
        End Set
    End Property

    ''' <summary>
    ''' Size of the clip shape in percent of the frame. 0 switches clipping off.
    ''' </summary>
    Property clipProzente As Integer
        Get
            Return i6
        End Get
        Set(ByVal value As Integer)
            i6 = value
        End Set
    End Property

    ''' <summary>
    ''' 1-based index into prg.pathClip.
    ''' </summary>
    Property clipPath As Integer
        Get
            Return i7
        End Get
        Set(ByVal value As Integer)
            i7 = value
        End Set
    End Property

    ''' <summary>
    ''' Alpha 0 to 255 of the content colours, used while effekteSichtbar is on. 255 is opaque.
    ''' </summary>
    Property transparenz As Integer
        Get
            Return i8
        End Get
        Set(ByVal value As Integer)
            i8 = value
        End Set
    End Property

    Property effekteSichtbar As Boolean
        Get
            Return bool7
        End Get
        Set(ByVal value As Boolean)
            bool7 = value
        End Set
    End Property

    Property verformungStärke As Single
        Get
            Return f5
        End Get
        Set(ByVal value As Single)
            f5 = value
        End Set
    End Property

    ''' <summary>
    ''' Scans slots 0 to count inclusive and returns the first slot whose id matches, or -1 when
    ''' none does. The blank slot 0 has id 0, so an id of 0 finds it.
    ''' </summary>
    Function getIndex(ByVal p_id As Integer) As Integer
        For cx = 0 To count
            If rahmen(cx).id = p_id Then
                Return cx
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Appends a frame at count + 1 and creates its content under the same id. A calendar also
    ''' gets its child frames, which come through here again. Returns the new id, not the slot.
    ''' </summary>
    Function add(ByVal p_typ As MyRahmentyp, ByVal p_idSeite As Integer, ByVal p_idGruppe As Integer) As Integer
        Dim neueId As Integer = 0
        ' One above the highest id in use, so loaded ids are never handed out twice.
        For cx = 1 To count
            If rahmen(cx).id > neueId Then neueId = rahmen(cx).id
        Next
        neueId += 1
        count = count + 1
        ReDim Preserve rahmen(count)
        rahmen(count) = New ClassRahmen
        With rahmen(count)
            .id = neueId
            .typ = p_typ
            .idSeite = p_idSeite
            .idGruppenRahmen = p_idGruppe
        End With
        ' The frame is in rahmen before the content exists, so the calendar's child frames get
        ' higher ids.
        Select Case p_typ
            Case MyRahmentyp.Schrift
                schrift(0).neu(neueId)
            Case MyRahmentyp.Form
                formen(0).neu(neueId)
            Case MyRahmentyp.Kalender
                kalender(0).neu(neueId)
                kalender(kalender(0).getIndex(neueId)).addRahmen()
        End Select
        Return neueId
    End Function

    ''' <summary>
    ''' Removes a calendar child frame and its schrift or formen content. Later frames move down one
    ''' slot. Page lists are not touched, because child frames sit on no page.
    ''' </summary>
    Sub deleteUnterrahmen(ByVal p_id As Integer)
        Dim pos As Integer = getIndex(p_id)
        ' An unknown id and the manager slot are left alone.
        If pos < 1 Then Exit Sub
        If rahmen(pos).typ = MyRahmentyp.Schrift Then schrift(0).delete(p_id)
        If rahmen(pos).typ = MyRahmentyp.Form Then formen(0).delete(p_id)
        For cx = pos To count - 1
            rahmen(cx) = rahmen(cx + 1)
        Next
        count = count - 1
        ReDim Preserve rahmen(count)
        ' index keeps pointing at the same frame, or at slot 0 when that frame is gone.
        If index = pos Then
            index = 0
        ElseIf index > pos Then
            index -= 1
        End If
    End Sub

    ''' <summary>
    ''' Deletes a page frame with its content and takes it off its page. A frame that is not
    ''' löschbar stays. A calendar's child frames go first (ClassKalender.delete), then the calendar
    ''' frame itself, looked up again because the slots have shifted.
    ''' </summary>
    Sub delete(ByVal p_id As Integer)
        Dim pos As Integer = getIndex(p_id)
        If pos < 1 OrElse Not rahmen(pos).löschbar Then Exit Sub
        If rahmen(pos).idSeite > 0 Then seite(rahmen(pos).idSeite).rahmenEntfernen(p_id)
        If rahmen(pos).typ = MyRahmentyp.Kalender Then kalender(0).delete(p_id)
        deleteUnterrahmen(p_id)
    End Sub

    ''' <summary>
    ''' A new frame with the same settings, for the clipboard and Verdoppeln. All fields are values,
    ''' so a member-wise copy is complete.
    ''' </summary>
    Function copy() As ClassRahmen
        Return CType(MemberwiseClone(), ClassRahmen)
    End Function

    ''' <summary>
    ''' Resets to one blank frame at slot 0 with count and index 0.
    ''' </summary>
    Sub clear()
        count = 0
        index = 0
        ReDim rahmen(count)
        rahmen(count) = New ClassRahmen
    End Sub

    ''' <summary>
    ''' Clears selektiert on every slot from 0 to count, calendar child frames included.
    ''' </summary>
    Sub selektierenAlleAus()
        For cx = 0 To count
            rahmen(cx).selektiert = False
        Next
    End Sub

    ''' <summary>
    ''' Paints the content with the same id on p_gr. The content reads the geometry and effects
    ''' back from this frame. Its clip is left set when it returns, so the Graphics state is saved
    ''' before and restored afterwards, also when the content throws.
    ''' </summary>
    Sub paint(ByVal p_gr As Graphics)
        If sichtbar = False Then Exit Sub
        Dim zustand As Drawing2D.GraphicsState = p_gr.Save()
        Try
            Select Case typ
                Case MyRahmentyp.Schrift
                    schrift(schrift(0).getIndex(id)).paint(p_gr)
                Case MyRahmentyp.Form
                    formen(formen(0).getIndex(id)).paint(p_gr)
                Case MyRahmentyp.Kalender
                    kalender(kalender(0).getIndex(id)).paint(p_gr)
            End Select
        Finally
            p_gr.Restore(zustand)
        End Try
    End Sub

    ''' <summary>
    ''' Makes this frame the current one and shows its position and effects in the main window,
    ''' then switches the right tab pages to its type. The change handlers ignore the controls
    ''' while prg.optionenSetzen is True.
    ''' </summary>
    Sub optionen()
        index = rahmen(0).getIndex(id)
        If formmain Is Nothing Then Exit Sub

        prg.optionenSetzen = True
        With formmain
            ' Shown in inches when prg.inch is on, as the page margins are.
            wertAnzeigen(.NumericUpDownRahmenLinks, x)
            wertAnzeigen(.NumericUpDownRahmenOben, y)
            wertAnzeigen(.NumericUpDownRahmenBreite, breite)
            wertAnzeigen(.NumericUpDownRahmenHöhe, höhe)
            .CheckBoxProportional.Checked = proportional
            .CheckBoxVerschiebbar.Checked = verankert
            ' The angle of the content, which the position page also shows.
            If typ = MyRahmentyp.Schrift Then .NumericUpDownWinkelSchrift.Value = Math.Max(schrift(schrift(0).getIndex(id)).winkel, 0)
            If typ = MyRahmentyp.Form Then .NumericUpDownWinkelSchrift.Value = Math.Max(formen(formen(0).getIndex(id)).winkel, 0)
            .CheckBoxLöschbar.Checked = löschbar
            .CheckBoxEffekte.Checked = effekteSichtbar
            .TrackBarTransparenz.Value = transparenz
            .TrackBarClipping.Value = clipProzente
            .TrackBarVerformung.Value = CInt(verformungStärke)
        End With

        Select Case typ
            Case MyRahmentyp.Schrift
                formmain.formatAnzeigen(schrift(schrift(0).getIndex(id)))
                tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Schrift)
            Case MyRahmentyp.Form
                formmain.formatAnzeigen(formen(formen(0).getIndex(id)))
                tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Form)
            Case MyRahmentyp.Kalender
                formKalender.anzeigen(kalender(kalender(0).getIndex(id)))
                formKalenderSchrift.anzeigen(kalender(kalender(0).getIndex(id)))
                formKalenderRahmen.anzeigen(kalender(kalender(0).getIndex(id)))
                tab.TabPageStatusÄndern(ClassTabPage.MyTabpage.Kalender)
        End Select
        prg.optionenSetzen = False
    End Sub

    ''' <summary>
    ''' Shows a length in mm in a box, in inches when prg.inch is on. The box takes any value up to
    ''' the longer side of the page shown (the designer leaves Maximum at 100), and its range is
    ''' widened when the value lies outside it, because Value throws there.
    ''' </summary>
    Private Shared Sub wertAnzeigen(ByVal feld As NumericUpDown, ByVal wert As Single)
        Dim d As Decimal = CDec(wert / prg.InchWert)
        feld.Maximum = Math.Max(d, CDec(Math.Max(anzeige.Breite, anzeige.Höhe) / prg.InchWert))
        If d < feld.Minimum Then feld.Minimum = d
        feld.Value = d
    End Sub

    ''' <summary>
    ''' Writes one frame to file number 1, which the caller must already have open for output. The
    ''' field order here is the file format; load must read exactly the same sequence. Unlike the
    ''' content classes, the shared count and index are not written.
    ''' </summary>
    Sub save()
        Dim leer As Single = 0
        WriteLine(1, id)
        WriteLine(1, CInt(typ))
        WriteLine(1, idSeite)
        WriteLine(1, idGruppenRahmen)
        WriteLine(1, x)
        WriteLine(1, y)
        WriteLine(1, breite)
        WriteLine(1, höhe)
        WriteLine(1, sf.stringSave(key))
        WriteLine(1, sichtbar)
        WriteLine(1, sichtbar_rahmen)
        WriteLine(1, seleketierbar)
        WriteLine(1, löschbar)
        WriteLine(1, proportional)
        WriteLine(1, dataSpalte)
        WriteLine(1, effekteSichtbar)
        WriteLine(1, transparenz)
        WriteLine(1, clipPosition)
        WriteLine(1, clipProzente)
        WriteLine(1, clipPath)
        WriteLine(1, verformungStärke)
        ' Placeholder fields: 10 strings, 10 numbers, 10 flags and 3 colours. load reads and
        ' discards them, so both lists must keep the same number and type of entries. The first
        ' flag holds verankert.
        For cx = 1 To 10
            WriteLine(1, "")
        Next
        For cx = 1 To 10
            WriteLine(1, leer)
        Next
        WriteLine(1, verankert)
        For cx = 2 To 10
            WriteLine(1, False)
        Next
        For cx = 1 To 3
            WriteLine(1, Color.Black.ToArgb)
        Next
    End Sub

    ''' <summary>
    ''' Reads one frame from file number 1 in the order save writes it, into this object only. It
    ''' leaves rahmen, count and the content arrays alone, since it also reads template frames at
    ''' start-up. selektiert is not stored.
    ''' </summary>
    Sub load()
        Dim a As Boolean
        Dim a3 As Integer
        Dim a4 As Single
        Dim a5 As String = ""
        Input(1, id)
        Input(1, a3)
        typ = CType(a3, MyRahmentyp)
        Input(1, idSeite)
        Input(1, idGruppenRahmen)
        Input(1, x)
        Input(1, y)
        Input(1, breite)
        Input(1, höhe)
        Input(1, key)
        key = sf.stringSave(key)
        Input(1, sichtbar)
        Input(1, sichtbar_rahmen)
        Input(1, seleketierbar)
        Input(1, löschbar)
        Input(1, proportional)
        Input(1, dataSpalte)
        Input(1, effekteSichtbar)
        Input(1, transparenz)
        Input(1, clipPosition)
        Input(1, clipProzente)
        Input(1, clipPath)
        Input(1, verformungStärke)
        ' Placeholder values are read into scratch variables and dropped, except verankert.
        For cx = 1 To 10
            Input(1, a5)
        Next
        For cx = 1 To 10
            Input(1, a4)
        Next
        Input(1, verankert)
        For cx = 2 To 10
            Input(1, a)
        Next
        For cx = 1 To 3
            Input(1, a3)
        Next
    End Sub

End Class
