''' <summary>
''' Settings panel of the "Schrift" tab: the font of the selected text frames, calendar text
''' frames included.
''' </summary>
Public Class FrmEinstSchrift

    Private Sub FrmEinstSchrift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub

    ''' <summary>Shows the font of the current text frame.</summary>
    Public Sub anzeigen(ByVal s As ClassSchrift)
        ComboBoxSchriftart.Text = s.fontName
        ' The size is held within 1 to 999 before it reaches the box, so a stored 0 shows as 1 and
        ' 1200 shows as 999.
        NumericUpDownGröße.Value = Math.Max(1, Math.Min(999, s.Size))
        CheckBoxFett.Checked = s.Bold
        CheckBoxKursiv.Checked = s.Italic
        CheckBoxUnterstrichen.Checked = s.Underline
        CheckBoxDurchgestrichen.Checked = s.Strike
        ' The StringAlignment value becomes the list position, so Near selects entry 0, Center 1
        ' and Far 2.
        ComboBoxHorizontal.SelectedIndex = s.StringformatAlignment
        ComboBoxVertikal.SelectedIndex = s.StringformatLinealignment
        CheckBoxHöhe.Checked = s.stretchHeight
        CheckBoxGefüllt.Checked = s.gefüllt
        CheckBoxKreis.Checked = s.kreisförmig
        ' Integer division turns the stored angle into a list position: 0 gives 0, 90 gives 1, 180
        ' gives 2 and 270 gives 3. The handler of ComboBoxDrehung multiplies it back.
        ComboBoxDrehung.SelectedIndex = s.drehung90 \ 90
    End Sub

    ''' <summary>
    ''' Each handler passes a lambda that writes one property and reads its control only when it
    ''' runs. So schriftÄndern gets a single change to apply, and the lambda sees the control's
    ''' value at that moment.
    ''' </summary>
    Private Sub ändern(ByVal setzen As Action(Of ClassSchrift))
        ' The designer code runs before formmain exists; the values it sets are no edits.
        If formmain Is Nothing Then Exit Sub
        formmain.schriftÄndern(setzen)
    End Sub

    Private Sub ComboBoxSchriftart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSchriftart.SelectedIndexChanged
        ändern(Sub(s) s.fontName = ComboBoxSchriftart.Text)
    End Sub

    ''' <summary>
    ''' CInt rounds the Decimal to an even integer on a tie, so 12.5 becomes 12 and 13.5 becomes 14.
    ''' </summary>
    Private Sub NumericUpDownGröße_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownGröße.ValueChanged
        ändern(Sub(s) s.Size = CInt(NumericUpDownGröße.Value))
    End Sub

    Private Sub CheckBoxFett_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxFett.CheckedChanged
        ändern(Sub(s) s.Bold = CheckBoxFett.Checked)
    End Sub

    Private Sub CheckBoxKursiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxKursiv.CheckedChanged
        ändern(Sub(s) s.Italic = CheckBoxKursiv.Checked)
    End Sub

    Private Sub CheckBoxUnterstrichen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxUnterstrichen.CheckedChanged
        ändern(Sub(s) s.Underline = CheckBoxUnterstrichen.Checked)
    End Sub

    Private Sub CheckBoxDurchgestrichen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDurchgestrichen.CheckedChanged
        ändern(Sub(s) s.Strike = CheckBoxDurchgestrichen.Checked)
    End Sub

    ''' <summary>The entries are in StringAlignment order: Near, Center, Far.</summary>
    Private Sub ComboBoxHorizontal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxHorizontal.SelectedIndexChanged
        ändern(Sub(s) s.StringformatAlignment = CType(ComboBoxHorizontal.SelectedIndex, StringAlignment))
    End Sub

    ''' <summary>
    ''' This list uses the same StringAlignment order as ComboBoxHorizontal, with Near at top,
    ''' Center in the middle and Far at the bottom.
    ''' </summary>
    Private Sub ComboBoxVertikal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxVertikal.SelectedIndexChanged
        ändern(Sub(s) s.StringformatLinealignment = CType(ComboBoxVertikal.SelectedIndex, StringAlignment))
    End Sub

    Private Sub CheckBoxHöhe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxHöhe.CheckedChanged
        ändern(Sub(s) s.stretchHeight = CheckBoxHöhe.Checked)
    End Sub

    Private Sub CheckBoxGefüllt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxGefüllt.CheckedChanged
        ändern(Sub(s) s.gefüllt = CheckBoxGefüllt.Checked)
    End Sub

    Private Sub CheckBoxKreis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxKreis.CheckedChanged
        ändern(Sub(s) s.kreisförmig = CheckBoxKreis.Checked)
    End Sub

    ''' <summary>
    ''' The list position times 90 gives the angle, so entry 3 stores 270. This is the inverse of
    ''' what anzeigen does.
    ''' </summary>
    Private Sub ComboBoxDrehung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDrehung.SelectedIndexChanged
        ändern(Sub(s) s.drehung90 = ComboBoxDrehung.SelectedIndex * 90)
    End Sub
End Class
