''' <summary>
''' Arranging frames: the position page, aligning to the page and to each other, stacking order,
''' turning, clipboard, delete, undo and redo, with two text frames A and B on an A4 page.
''' </summary>
<Collection("SF-Kalender")>
Public Class AnordnenTest
    ''' <summary>
    ''' Drives the main window's arrange commands through its menu items, toolbar buttons and
    ''' position fields, then checks frame rectangles, stacking order and frame content. xUnit
    ''' builds the class anew for each Fact, so the constructor gives every test a new document with
    ''' the same two text frames. Tests in the "SF-Kalender" collection do not run in parallel with
    ''' each other. Program state is read and written only through p.Auf. A command or position
    ''' field acts on what Wählen selected beforehand.
    ''' </summary>
    Private ReadOnly p As ProgrammFixture
    ''' <summary>
    ''' Ids of the two frames, not indexes into rahmen; R turns an id into its frame.
    ''' </summary>
    Private a, b As Integer

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
        p.NeuesDokument()
        p.Auf(Sub()
                  With seite(ClassSeite.index)
                      ' Margins 10, 15, 20 and 25 leave an area of 180 × 257 that starts at (10,
                      ' 15); the alignment expectations are computed from it.
                      .randlinks = 10
                      .randoben = 15
                      .randrechts = 20
                      .randunten = 25
                  End With
                  a = seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  b = seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Schrift)
                  For Each id In {a, b}
                      With R(id)
                          ' a gets (30, 40) at 50 × 20 and b gets (60, 80) at 50 × 25, so they
                          ' differ in position and height.
                          .x = If(id = a, 30, 60)
                          .y = If(id = a, 40, 80)
                          .breite = 50
                          .höhe = If(id = a, 20, 25)
                          ' Off so that width and height can change independently; only
                          ' ProportionalerRahmenBehältSeitenverhältnis turns it on.
                          .proportional = False
                      End With
                      ' The text is kept in the schrift entry found by the same id, not in the
                      ' frame.
                      schrift(schrift(0).getIndex(id)).text = If(id = a, "A", "B")
                  Next
                  anzeige.paint()
              End Sub)
    End Sub

    Private Shared Function R(ByVal id As Integer) As ClassRahmen
        ' A deleted id is not found by getIndex, which returns -1 as the delete tests check.
        Return rahmen(rahmen(0).getIndex(id))
    End Function

    ''' <summary>Selects the frames as a click does; the first one becomes the current one.</summary>
    Private Sub Wählen(ByVal ParamArray ids() As Integer)
        p.Auf(Sub()
                  rahmen(0).selektierenAlleAus()
                  For Each id In ids
                      R(id).selektiert = True
                  Next
                  ' Called for the first id only, so with Wählen(a, b) the group commands take a
                  ' as their reference.
                  R(ids(0)).optionen()
              End Sub)
    End Sub

    Private Function Rect(ByVal id As Integer) As RectangleF
        Return p.Auf(Function() R(id).rect)
    End Function

    ''' <summary>The position page shows the frame's rectangle.</summary>
    Private Sub PositionZeigt(ByVal id As Integer)
        p.Auf(Sub()
                  ' The fields are converted to Single and compared with the frame's rectangle, so
                  ' a position page left stale after a command, undo or redo fails here.
                  Assert.Equal(R(id).rect, New RectangleF(CSng(formmain.NumericUpDownRahmenLinks.Value), CSng(formmain.NumericUpDownRahmenOben.Value),
                                                          CSng(formmain.NumericUpDownRahmenBreite.Value), CSng(formmain.NumericUpDownRahmenHöhe.Value)))
              End Sub)
    End Sub

    Private Sub Klick(ByVal item As ToolStripItem)
        p.Auf(Sub() item.PerformClick())
    End Sub

    Private Function Ebenen() As Integer()
        ' Page slots 1 to rahmenAnzahl hold frame ids in stacking order; bringing a frame to the
        ' front moves it to the end. A calendar's sub frames do not appear in this list.
        Return p.Auf(Function() Enumerable.Range(1, seite(ClassSeite.index).rahmenAnzahl).Select(Function(i) seite(ClassSeite.index)(i)).ToArray())
    End Function

    <Fact>
    Public Sub PositionsfelderSetzenLageGrößeUndWinkel()
        Wählen(a)
        p.Auf(Sub()
                  formmain.NumericUpDownRahmenLinks.Value = 12
                  formmain.NumericUpDownRahmenOben.Value = 34
                  formmain.NumericUpDownRahmenBreite.Value = 70
                  formmain.NumericUpDownRahmenHöhe.Value = 25
                  formmain.NumericUpDownWinkelSchrift.Value = 45
              End Sub)
        Assert.Equal(New RectangleF(12, 34, 70, 25), Rect(a))
        Assert.Equal(45, p.Auf(Function() schrift(schrift(0).getIndex(a)).winkel))
        ' b keeps its constructor rectangle, so the fields change only the selected frame.
        Assert.Equal(New RectangleF(60, 80, 50, 25), Rect(b))
    End Sub

    <Fact>
    Public Sub PositionsfelderNehmenJedenWertAufDerSeite()
        Wählen(a)
        p.Auf(Sub()
                  ' With width 50, X = 200 reaches past the page width of 210, yet the value is
                  ' taken unchanged.
                  formmain.NumericUpDownRahmenLinks.Value = 200
                  formmain.NumericUpDownRahmenOben.Value = 280
              End Sub)
        Assert.Equal(New PointF(200, 280), Rect(a).Location)
    End Sub

    <Fact>
    Public Sub NachSeitenwechselÄndertPositionsseiteKeinenRahmen()
        Wählen(a)
        Klick(formmain.ToolStripMenuItemInsertNewPage)
        p.Auf(Sub() formmain.NumericUpDownRahmenLinks.Value = 12)
        ' Once the new page is current, the fields no longer move a, so a keeps its constructor
        ' rectangle.
        Assert.Equal(New RectangleF(30, 40, 50, 20), Rect(a))
    End Sub

    <Fact>
    Public Sub PositionRichtetAnDenSeitenrändernAus()
        Wählen(a)
        Klick(formmain.ToolStripMenuItemLeft)
        Assert.Equal(10, Rect(a).X)
        PositionZeigt(a)
        Klick(formmain.ToolStripMenuItemRight)
        ' Right edge 210 − 20 = 190.
        Assert.Equal(210 - 20, Rect(a).Right)
        Klick(formmain.ToolStripMenuItemTop)
        Assert.Equal(15, Rect(a).Y)
        Klick(formmain.ToolStripMenuItemButton)
        ' Bottom edge 297 − 25 = 272.
        Assert.Equal(297 - 25, Rect(a).Bottom)
        Klick(formmain.ToolStripButtonCenterH)
        ' X = 10 + (180 − 50) / 2 = 75.
        Assert.Equal(10 + (180 - 50) / 2, Rect(a).X)
        Klick(formmain.ToolStripButtonCenterV)
        ' Y = 15 + (257 − 20) / 2 = 133.5.
        Assert.Equal(15 + (257 - 20) / 2, Rect(a).Y)
        PositionZeigt(a)
        Klick(formmain.ToolStripMenuItemFullSize)
        Assert.Equal(New RectangleF(10, 15, 180, 257), Rect(a))
        PositionZeigt(a)
    End Sub

    <Fact>
    Public Sub EbenenÄndernDieZeichenfolge()
        Wählen(a)
        Klick(formmain.ToolStripButtonFront)
        Assert.Equal({b, a}, Ebenen())
        Klick(formmain.ToolStripButtonBack)
        Assert.Equal({a, b}, Ebenen())
        Klick(formmain.ToolStripMenuItemOneStepFront)
        Assert.Equal({b, a}, Ebenen())
        Klick(formmain.ToolStripMenuItemOneStepBack)
        Assert.Equal({a, b}, Ebenen())
    End Sub

    <Fact>
    Public Sub GruppeRichtetAmErstenRahmenAus()
        Wählen(a, b)
        ' a must stay at its constructor rectangle, as the last assert checks. Before the right
        ' and bottom steps, b gets width 30 and height 5, so those alignments move it away from
        ' the left and top alignments just made; right alignment then puts b at X = 80 − 30 = 50.
        Klick(formmain.ToolStripMenuItemGroupLeft)
        Assert.Equal(Rect(a).X, Rect(b).X)
        Klick(formmain.ToolStripMenuItemGroupTop)
        Assert.Equal(Rect(a).Y, Rect(b).Y)
        Klick(formmain.ToolStripMenuItemGroupHeight)
        Assert.Equal(Rect(a).Height, Rect(b).Height)
        p.Auf(Sub() R(b).breite = 30)
        Klick(formmain.ToolStripMenuItemGroupRight)
        Assert.Equal(Rect(a).Right, Rect(b).Right)
        Klick(formmain.ToolStripMenuItemGroupWidht)
        Assert.Equal(Rect(a).Width, Rect(b).Width)
        p.Auf(Sub() R(b).höhe = 5)
        Klick(formmain.ToolStripMenuItemGroupButton)
        Assert.Equal(Rect(a).Bottom, Rect(b).Bottom)
        Assert.Equal(New RectangleF(30, 40, 50, 20), Rect(a))
    End Sub

    <Fact>
    Public Sub DrehenUm90Grad()
        Wählen(a)
        Klick(formmain.ToolStripMenuItemRotateRight)
        Assert.Equal(90, p.Auf(Function() schrift(schrift(0).getIndex(a)).drehung90))
        Klick(formmain.ToolStripMenuItemRotateLeft)
        Klick(formmain.ToolStripMenuItemRotateLeft)
        ' Two left turns go from 90 to 0 and then wrap to 270.
        Assert.Equal(270, p.Auf(Function() schrift(schrift(0).getIndex(a)).drehung90))
    End Sub

    <Fact>
    Public Sub KopierenUndEinfügenMachtDrittenRahmenVersetzt()
        Wählen(a)
        Klick(formmain.ToolStripButtonCopy)
        Klick(formmain.ToolStripButtonPaste)
        Dim neu As Integer = Ebenen().Last()
        Assert.Equal(3, Ebenen().Length)
        ' Paste offsets the copy by 5 in each direction, so (30, 40) becomes (35, 45).
        Assert.Equal(New RectangleF(35, 45, 50, 20), Rect(neu))
        Assert.Equal("A", p.Auf(Function() schrift(schrift(0).getIndex(neu)).text))
        PositionZeigt(neu)
        ' The copy is selected now; Ausschneiden takes it off the page into the clipboard.
        Klick(formmain.ToolStripMenuItemCut)
        Assert.Equal({a, b}, Ebenen())
        Klick(formmain.ToolStripMenuItemPaste)
        ' The cut copy at (35, 45) is pasted another 5 further, at (40, 50).
        Assert.Equal(New RectangleF(40, 50, 50, 20), Rect(Ebenen().Last()))
    End Sub

    <Fact>
    Public Sub KalenderGehtÜberDieZwischenablage()
        Dim k As Integer = p.Auf(Function() seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Kalender))
        Wählen(k)
        Klick(formmain.ToolStripMenuItemCopy)
        Klick(formmain.ToolStripMenuItemPaste)
        Dim neu As Integer = Ebenen().Last()
        Assert.Equal({a, b, k, neu}, Ebenen())
        ' The pasted calendar's title frame points back to the new calendar, not to k, so its sub
        ' frames were copied with it.
        Assert.Equal(neu, p.Auf(Function() R(kalender(kalender(0).getIndex(neu)).IdSchriftTitel).idGruppenRahmen))
        Klick(formmain.ToolStripMenuItemCut)
        Assert.Equal({a, b, k}, Ebenen())
        Klick(formmain.ToolStripMenuItemPaste)
        Assert.Equal(ClassRahmen.MyRahmentyp.Kalender, p.Auf(Function() R(Ebenen().Last()).typ))
    End Sub

    <Fact>
    Public Sub LöschenEntferntRahmenUndInhalt()
        Wählen(b)
        Klick(formmain.ToolStripButtonDelete)
        Assert.Equal({a}, Ebenen())
        Assert.Equal(-1, p.Auf(Function() rahmen(0).getIndex(b)))
        ' The text content goes along with the frame.
        Assert.Equal(-1, p.Auf(Function() schrift(0).getIndex(b)))
    End Sub

    <Fact>
    Public Sub UndoHoltGelöschtenRahmenZurückRedoLöschtIhnWieder()
        Wählen(a)
        Klick(formmain.ToolStripMenuItemDelete)
        Klick(formmain.ToolStripMenuItemUndo)
        Assert.Equal({a, b}, Ebenen())
        Assert.Equal(New RectangleF(30, 40, 50, 20), Rect(a))
        ' Undo restores the rectangle and also the text of the frame.
        Assert.Equal("A", p.Auf(Function() schrift(schrift(0).getIndex(a)).text))
        Klick(formmain.ToolStripButtonRedo)
        Assert.Equal({b}, Ebenen())
        Assert.Equal(-1, p.Auf(Function() schrift(0).getIndex(a)))
    End Sub

    <Fact>
    Public Sub KalenderGehtMitSeinenUnterrahmenUndKommtMitIhnenZurück()
        Dim k As Integer = p.Auf(Function() seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Kalender))
        Dim anzahl As Integer = p.Auf(Function() ClassRahmen.count)
        p.Auf(Sub() anzeige.paint())
        Wählen(k)
        Klick(formmain.ToolStripButtonDelete)
        Assert.Equal({a, b}, Ebenen())
        ' The count falls to 2 although only k left the page list, so the calendar's sub frames
        ' were removed with it.
        Assert.Equal(2, p.Auf(Function() ClassRahmen.count))
        Klick(formmain.ToolStripButtonUndo)
        Assert.Equal({a, b, k}, Ebenen())
        Assert.Equal(anzahl, p.Auf(Function() ClassRahmen.count))
        ' Undo brings back the same count, and the title frame is found again at an index above 0.
        Assert.True(p.Auf(Function() rahmen(0).getIndex(kalender(kalender(0).getIndex(k)).IdSchriftTitel) > 0))
    End Sub

    <Fact>
    Public Sub UndoNimmtVerschiebenZurück()
        Wählen(b)
        Klick(formmain.ToolStripMenuItemLeft)
        Klick(formmain.ToolStripButtonUndo)
        ' Delete, undo and redo cover a removed frame; this covers a moved one, b from its own X
        ' of 60 to the left margin at 10.
        Assert.Equal(60, Rect(b).X)
        Klick(formmain.ToolStripMenuItemRedo)
        Assert.Equal(10, Rect(b).X)
    End Sub

    <Fact>
    Public Sub UndoUndRedoZeigenDieWiederhergestelltePosition()
        Wählen(a)
        p.Auf(Sub() formmain.NumericUpDownRahmenOben.Value = 100)
        p.Auf(Sub() formmain.NumericUpDownRahmenOben.Value = 50)
        Klick(formmain.ToolStripMenuItemUndo)
        ' Undo reverses only the last edit, 50, so Y returns to 100 rather than 40.
        Assert.Equal(100, Rect(a).Y)
        PositionZeigt(a)
        Klick(formmain.ToolStripMenuItemRedo)
        PositionZeigt(a)
    End Sub

    <Fact>
    Public Sub VerankerterRahmenBleibtStehen()
        Wählen(a)
        ' Checked, Verschiebbar anchors the frame: neither the menu command nor the position field
        ' moves it, and the field must show 40 again for PositionZeigt to pass.
        p.Auf(Sub() formmain.CheckBoxVerschiebbar.Checked = True)
        Klick(formmain.ToolStripMenuItemLeft)
        p.Auf(Sub() formmain.NumericUpDownRahmenOben.Value = 90)
        Assert.Equal(New RectangleF(30, 40, 50, 20), Rect(a))
        PositionZeigt(a)
    End Sub

    <Fact>
    Public Sub ProportionalerRahmenBehältSeitenverhältnis()
        Wählen(a)
        p.Auf(Sub() formmain.CheckBoxProportional.Checked = True)
        p.Auf(Sub() formmain.NumericUpDownRahmenBreite.Value = 100)
        ' The 50 : 20 ratio kept at width 100 gives height 40.
        Assert.Equal(New SizeF(100, 40), Rect(a).Size)
        PositionZeigt(a)
    End Sub

    <Fact>
    Public Sub NichtLöschbarerRahmenBleibt()
        Wählen(a)
        ' With Löschbar unchecked, the delete button leaves both frames on the page.
        p.Auf(Sub() formmain.CheckBoxLöschbar.Checked = False)
        Klick(formmain.ToolStripButtonDelete)
        Assert.Equal({a, b}, Ebenen())
    End Sub
End Class
