''' <summary>
''' The page view: rulers, zoom, pages, side panel buttons, grid, and frames selected and moved
''' with the mouse (the handlers get the mouse events a user's click and drag would raise).
''' </summary>
<Collection("SF-Kalender")>
Public Class AnsichtTest
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        p = fixture
    End Sub

    ''' <summary>
    ''' Pixel in PictureBoxAnzeige of a page position in millimetres.
    ''' </summary>
    Private Shared Function px(ByVal x As Single, ByVal y As Single) As Point
        Return New Point(CInt(ClassAnzeige.seitenVersatz + x * anzeige.x_mm * anzeige.Zoom), CInt(ClassAnzeige.seitenVersatz + y * anzeige.y_mm * anzeige.Zoom))
    End Function

    ''' <summary>
    ''' Presses the left button at (x1, y1) mm, drags to (x2, y2) mm and lets go.
    ''' </summary>
    Private Sub ziehen(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        p.Auf(Sub()
                  Dim a As Point = px(x1, y1)
                  Dim b As Point = px(x2, y2)
                  formmain.PictureBoxAnzeige_MouseDown(formmain.PictureBoxAnzeige, New MouseEventArgs(MouseButtons.Left, 1, a.X, a.Y, 0))
                  formmain.PictureBoxAnzeige_MouseMove(formmain.PictureBoxAnzeige, New MouseEventArgs(MouseButtons.Left, 0, b.X, b.Y, 0))
                  formmain.PictureBoxAnzeige_MouseUp(formmain.PictureBoxAnzeige, New MouseEventArgs(MouseButtons.Left, 1, b.X, b.Y, 0))
              End Sub)
    End Sub

    ''' <summary>
    ''' A text frame at (x, y), 50 × 20 mm, on the current page; returns its slot in rahmen.
    ''' </summary>
    Private Function textrahmen(ByVal x As Single, ByVal y As Single) As Integer
        Return p.Auf(Function()
                         Dim nr As Integer = rahmen(0).getIndex(seite(ClassSeite.index).addRahmen(ClassRahmen.MyRahmentyp.Schrift))
                         rahmen(nr).x = x
                         rahmen(nr).y = y
                         rahmen(nr).breite = 50
                         rahmen(nr).höhe = 20
                         anzeige.paint()
                         Return nr
                     End Function)
    End Function

    Private Function pixel(ByVal x As Single, ByVal y As Single) As Color
        Return p.Auf(Function() CType(formmain.PictureBoxAnzeige.Image, Bitmap).GetPixel(px(x, y).X, px(x, y).Y))
    End Function

    <Fact>
    Public Sub NeueSeiteErscheintMitLinealen()
        p.NeuesDokument()
        Assert.True(p.Auf(Function() formmain.PictureBoxAnzeige.Visible And formmain.PictureBoxLinealx.Visible And formmain.PictureBoxLinealy.Visible))
        Assert.Equal(Color.White.ToArgb, pixel(100, 150).ToArgb)
        ' The horizontal ruler is coloured over the page's width.
        Assert.Equal(anzeige.Lineal_Color.ToArgb, p.Auf(Function()
                                                              Dim stelle As Point = formmain.PictureBoxLinealx.PointToClient(formmain.PictureBoxAnzeige.PointToScreen(px(100, 0)))
                                                              Return CType(formmain.PictureBoxLinealx.Image, Bitmap).GetPixel(stelle.X, 2).ToArgb
                                                          End Function))
    End Sub

    <Fact>
    Public Sub Zoom200VerdoppeltDieSeite()
        p.NeuesDokument()
        p.Auf(Sub() formmain.ToolStripMenuItemZ100.PerformClick())
        Dim breite100 As Integer = p.Auf(Function() formmain.PictureBoxAnzeige.Width) - 2 * ClassAnzeige.seitenVersatz
        p.Auf(Sub() formmain.ToolStripMenuItemZ200.PerformClick())
        Assert.Equal("Zoom 200%", p.Auf(Function() formmain.TextBoxZoom.Text))
        Assert.InRange(p.Auf(Function() formmain.PictureBoxAnzeige.Width) - 2 * ClassAnzeige.seitenVersatz, 2 * breite100 - 2, 2 * breite100 + 2)
        ' The content grows with it: the page's right part is drawn, and a frame covers twice the pixels.
        Assert.Equal(Color.White.ToArgb, pixel(200, 290).ToArgb)
        Dim nr As Integer = textrahmen(20, 30)
        p.Auf(Sub() rahmen(nr).selektiert = True)
        p.Auf(Sub() anzeige.paint())
        Assert.NotEqual(Color.White.ToArgb, pixel(70, 50).ToArgb)
        p.Auf(Sub()
                  formmain.PanelSetiensteuerung.Visible = True
                  formmain.ButtonZoomVor.PerformClick()
              End Sub)
        Assert.Equal(1.5!, anzeige.Zoom)
    End Sub

    <Fact>
    Public Sub TextrahmenWirdAngeklicktUndUm10MmGezogen()
        p.NeuesDokument()
        p.Auf(Sub()
                  prg.AusrichtenRasterlinien = False
                  prg.AusrichtenMMRaster = False
              End Sub)
        Dim nr As Integer = textrahmen(20, 30)
        ziehen(45, 40, 55, 40)
        Assert.True(p.Auf(Function() rahmen(nr).selektiert))
        Assert.InRange(p.Auf(Function() rahmen(nr).x), 29.8!, 30.2!)
        Assert.InRange(p.Auf(Function() rahmen(nr).y), 29.8!, 30.2!)
        ' The selection switches the right side to the text buttons, and the move can be taken back.
        Assert.True(p.Auf(Function() formmain.PictureBoxTabPage2.Visible And Not formmain.PictureBoxTabPage3.Visible))
        p.Auf(Sub() prg.undo())
        Assert.Equal(20.0!, p.Auf(Function() rahmen(nr).x))
    End Sub

    <Fact>
    Public Sub ZiehpunktÄndertDieGröße()
        p.NeuesDokument()
        p.Auf(Sub()
                  prg.AusrichtenRasterlinien = False
                  prg.AusrichtenMMRaster = False
              End Sub)
        Dim nr As Integer = textrahmen(20, 30)
        p.Auf(Sub() rahmen(nr).proportional = False)
        ziehen(30, 35, 30, 35)
        ' The lower right handle sits on the frame's corner at 70 × 50 mm.
        ziehen(70, 50, 80, 60)
        Assert.InRange(p.Auf(Function() rahmen(nr).breite), 59.8!, 60.2!)
        Assert.InRange(p.Auf(Function() rahmen(nr).höhe), 29.8!, 30.2!)
        Assert.Equal(20.0!, p.Auf(Function() rahmen(nr).x))
    End Sub

    <Fact>
    Public Sub ZiehpunktEinesVerankertenRahmensVerschiebtKeinenRahmenDarunter()
        p.NeuesDokument()
        Dim unten As Integer = textrahmen(20, 30)
        Dim oben As Integer = textrahmen(40, 40)
        p.Auf(Sub() rahmen(oben).verankert = True)
        ziehen(50, 45, 50, 45)
        ' The upper left handle reaches 1 mm beyond the locked frame's corner, over the frame beneath.
        ziehen(39, 39, 60, 70)
        Assert.Equal(New PointF(20, 30), p.Auf(Function() rahmen(unten).rect.Location))
        Assert.Equal(New PointF(40, 40), p.Auf(Function() rahmen(oben).rect.Location))
    End Sub

    <Fact>
    Public Sub PfeiltastenVerschiebenDieAuswahlUm1Mm()
        p.NeuesDokument()
        p.Auf(Sub() prg.AusrichtenRasterlinien = False)
        Dim nr As Integer = textrahmen(20, 30)
        ' A click on the page takes the keys from a text field that had them.
        p.Auf(Sub() formmain.TextBoxTitle.Focus())
        ziehen(30, 35, 30, 35)
        p.Auf(Sub()
                  ' The keys as the window gets them from the keyboard (WM_KEYDOWN).
                  For Each taste As Keys In {Keys.Right, Keys.Right, Keys.Up}
                      formmain.PreProcessMessage(Message.Create(formmain.Handle, &H100, New IntPtr(taste), IntPtr.Zero))
                  Next
              End Sub)
        Assert.Equal(New PointF(22, 29), p.Auf(Function() rahmen(nr).rect.Location))
    End Sub

    <Fact>
    Public Sub GummibandWähltNurGanzUmfassteRahmen()
        p.NeuesDokument()
        Dim a As Integer = textrahmen(20, 30)
        Dim b As Integer = textrahmen(100, 100)
        ziehen(10, 20, 80, 60)
        Assert.True(p.Auf(Function() rahmen(a).selektiert))
        Assert.False(p.Auf(Function() rahmen(b).selektiert))
    End Sub

    <Fact>
    Public Sub GitterErscheintUndRundetDieVerschiebung()
        p.NeuesDokument()
        p.Auf(Sub()
                  prg.RasterlinienAnzeigen = False
                  prg.AusrichtenRasterlinien = False
                  formmain.ToolStripMenuItemZ100.PerformClick()
                  formmain.NumericUpDownGridWidht.Value = 5
                  formmain.NumericUpDownGridHeight.Value = 5
                  formmain.ToolStripMenuItemShowGrid.PerformClick()
                  formmain.ToolStripMenuItemSnapToGrid.PerformClick()
              End Sub)
        Try
            Assert.True(p.Auf(Function() formmain.ToolStripMenuItemShowGrid.Checked And formmain.ToolStripButtonGrid.Checked))
            Assert.NotEqual(Color.White.ToArgb, pixel(50, 52).ToArgb)
            Dim nr As Integer = textrahmen(20, 30)
            ziehen(45, 40, 52, 42)
            ' 27 × 32 mm rounds to the 5 mm grid.
            Assert.Equal(25.0!, p.Auf(Function() rahmen(nr).x))
            Assert.Equal(30.0!, p.Auf(Function() rahmen(nr).y))
        Finally
            p.Auf(Sub()
                      formmain.ToolStripMenuItemShowGrid.PerformClick()
                      formmain.ToolStripMenuItemSnapToGrid.PerformClick()
                  End Sub)
        End Try
        Assert.Equal(Color.White.ToArgb, pixel(50, 52).ToArgb)
    End Sub

    <Fact>
    Public Sub SeitenknöpfeBlätternDurchZweiSeiten()
        p.NeuesDokument(2)
        ' Datei › Neu and loading show the page bar; the fixture's document does not.
        p.Auf(Sub() formmain.PanelSetiensteuerung.Visible = True)
        p.Auf(Sub() formmain.ButtonSeiteNach.PerformClick())
        Assert.Equal(2, p.Auf(Function() dokument(1).seiteIndex))
        Assert.Contains("2", p.Auf(Function() formmain.TextBoxSeitenzahl.Text))
        p.Auf(Sub() formmain.ButtonSeiteNach.PerformClick())
        Assert.Equal(2, p.Auf(Function() anzeige.Seiten_id))
        p.Auf(Sub() formmain.ButtonSeiteVor.PerformClick())
        Assert.Equal(1, p.Auf(Function() ClassSeite.index))
    End Sub

    <Fact>
    Public Sub JederTabknopfÖffnetSeinePanel()
        p.NeuesDokument()
        ' A selected text frame offers the right buttons Position, Schrift, Rahmen, Farbe, Schatten, Effekte.
        textrahmen(20, 30)
        ziehen(30, 35, 30, 35)
        p.Auf(Sub()
                  Dim rechts() As PictureBox = {formmain.PictureBoxTabPage1, formmain.PictureBoxTabPage2, formmain.PictureBoxTabPage4, formmain.PictureBoxTabPage5, formmain.PictureBoxTabPage6, formmain.PictureBoxTabPage7}
                  Dim panels() As Panel = {formmain.PanelTabPage1, formmain.PanelTabPage2, formmain.PanelTabPage4, formmain.PanelTabPage5, formmain.PanelTabPage6, formmain.PanelTabPage7}
                  For i As Integer = 0 To rechts.Length - 1
                      Assert.True(rechts(i).Visible)
                      formmain.PictureBoxTabPage_Click(rechts(i), EventArgs.Empty)
                      Assert.True(panels(i).Visible, panels(i).Name)
                  Next
                  ' The calendar program shows the left buttons Seiteneinstellung and Kalender.
                  formmain.PictureBoxTabPageLinks_Click(formmain.PictureBoxTabPageLinks1, EventArgs.Empty)
                  Assert.True(formmain.PanelTabPageLinks1.Visible)
                  Assert.False(formmain.PanelTabPageLinks4.Visible)
                  formmain.PictureBoxTabPageLinks_Click(formmain.PictureBoxTabpageLinks4, EventArgs.Empty)
                  Assert.True(formmain.PanelTabPageLinks4.Visible)
              End Sub)
    End Sub
End Class
