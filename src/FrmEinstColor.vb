''' <summary>
''' Settings panel of the "Farbe" tab: the fill of the selected text and shape frames. The outline
''' (FrmEinstRahmen) and shadow (FrmEinstSchatten) panels inherit it: the three property groups of
''' ClassSchrift and ClassForm have the same names after their prefix (füllungFarbart,
''' rahmenFarbart, schattenFarbart ...), so one set of controls serves all three by name.
''' </summary>
Public Class FrmEinstColor

    ''' <summary>Prefix of the content properties this panel edits.</summary>
    Protected Overridable ReadOnly Property präfix As String
        Get
            Return "füllung"
        End Get
    End Property

    ''' <summary>Prefix of Transparent and Stretch, which the fill has without one.</summary>
    Protected Overridable ReadOnly Property präfixBild As String
        Get
            Return ""
        End Get
    End Property

    Private Sub FrmEinstColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
        PictureBoxFarbwahl.Image = prg.bildFarbwahl
        musterAnzeigen()
    End Sub

    ''' <summary>Shows the pattern list prg.createImages last drew.</summary>
    Public Sub musterAnzeigen()
        PictureBoxBildmuster.Image = prg.bildMusterwahl
        PictureBoxBildmuster.Height = prg.bildMusterwahl.Height
    End Sub

    Protected Function wert(ByVal inhalt As Object, ByVal name As String) As Object
        Return CallByName(inhalt, name, CallType.Get)
    End Function

    ''' <summary>Writes one property into the content of every selected text and shape frame.</summary>
    Protected Sub setzen(ByVal name As String, ByVal neu As Object)
        ' The designer code runs before formmain exists; the values it sets are no edits.
        If formmain Is Nothing Then Exit Sub
        formmain.inhaltÄndern(True, True, Sub(o) CallByName(o, name, CallType.Let, neu))
    End Sub

    ''' <summary>Shows the content (ClassSchrift or ClassForm) of the current frame.</summary>
    Public Overridable Sub anzeigen(ByVal inhalt As Object)
        CheckBoxSichtbar.Checked = CBool(wert(inhalt, präfix & "Sichtbar"))
        ComboBoxFarbart.SelectedIndex = Math.Max(1, CInt(wert(inhalt, präfix & "Farbart"))) - 1
        ButtonFarbe1.BackColor = CType(wert(inhalt, präfix & "Color1"), Color)
        ButtonFarbe2.BackColor = CType(wert(inhalt, präfix & "Color2"), Color)
        ComboBoxSchraffur.SelectedIndex = CInt(wert(inhalt, präfix & "Hatchmuster"))
        NumericUpDownGamma.Value = Math.Max(NumericUpDownGamma.Minimum, Math.Min(NumericUpDownGamma.Maximum, CDec(wert(inhalt, präfix & "BildmusterGamma"))))
        CheckBoxTransparent.Checked = CBool(wert(inhalt, präfixBild & "Transparent"))
        CheckBoxStretch.Checked = CBool(wert(inhalt, präfixBild & "Stretch"))
    End Sub

    Private Sub CheckBoxSichtbar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSichtbar.CheckedChanged
        setzen(präfix & "Sichtbar", CheckBoxSichtbar.Checked)
    End Sub

    Private Sub ComboBoxFarbart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFarbart.SelectedIndexChanged
        setzen(präfix & "Farbart", ComboBoxFarbart.SelectedIndex + 1)
    End Sub

    ''' <summary>Sets colour 1 or 2 and shows it on its button.</summary>
    Private Sub farbeSetzen(ByVal nr As Integer, ByVal farbe As Color)
        If nr = 1 Then ButtonFarbe1.BackColor = farbe Else ButtonFarbe2.BackColor = farbe
        setzen(präfix & "Color" & nr, farbe)
    End Sub

    Private Sub ButtonFarbe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFarbe1.Click, ButtonFarbe2.Click
        formmain.ColorDialog1.Color = CType(sender, Button).BackColor
        If formmain.ColorDialog1.ShowDialog() = DialogResult.OK Then farbeSetzen(If(sender Is ButtonFarbe1, 1, 2), formmain.ColorDialog1.Color)
    End Sub

    ''' <summary>The palette sets the colour whose radio button is on.</summary>
    Private Sub PictureBoxFarbwahl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxFarbwahl.MouseDown
        farbeSetzen(If(RadioButtonFarbe1.Checked, 1, 2), prg.farbauswahlbox_click(e.X, e.Y))
    End Sub

    Private Sub ComboBoxSchraffur_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSchraffur.SelectedIndexChanged
        setzen(präfix & "Hatchmuster", ComboBoxSchraffur.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The thumbnails lie in the 8 × 6 grid of 14 × 15-px cells of prg.bildMusterwahl, pattern 1
    ''' first. Choosing one switches the colour mode to the picture pattern.
    ''' </summary>
    Private Sub PictureBoxBildmuster_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxBildmuster.MouseDown
        Dim n As Integer = (e.Y \ 15) * 8 + e.X \ 14 + 1
        If e.X >= 8 * 14 Or n > prg.countMuster Then Exit Sub
        setzen(präfix & "Bildmuster", n)
        ComboBoxFarbart.SelectedIndex = ClassForm.MyFüllartTyp.Bild - 1
    End Sub

    ''' <summary>A picture file of the user's as the pattern; pattern number 0 means the file.</summary>
    Private Sub ButtonBilddatei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBilddatei.Click
        Using dialog As New OpenFileDialog
            dialog.Filter = "Bilder|*.jpg;*.jpeg;*.png;*.bmp;*.gif|Alle Dateien|*.*"
            If dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            setzen(präfix & "BildmusterFile", dialog.FileName)
        End Using
        setzen(präfix & "Bildmuster", 0)
        ComboBoxFarbart.SelectedIndex = ClassForm.MyFüllartTyp.Bild - 1
    End Sub

    Private Sub NumericUpDownGamma_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownGamma.ValueChanged
        setzen(präfix & "BildmusterGamma", CSng(NumericUpDownGamma.Value))
    End Sub

    Private Sub CheckBoxTransparent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxTransparent.CheckedChanged
        setzen(präfixBild & "Transparent", CheckBoxTransparent.Checked)
    End Sub

    Private Sub CheckBoxStretch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxStretch.CheckedChanged
        setzen(präfixBild & "Stretch", CheckBoxStretch.Checked)
    End Sub
End Class
