''' <summary>
''' Settings panel of the "Kalenderrahmen" tab: the layout areas of the selected calendars. The
''' share chosen in ComboBoxWert is shown in percent; the check boxes switch the balancing and
''' the title, picture and month areas.
''' </summary>
Public Class FrmEinstKalenderRahmen

    ' The calendar properties in the order of ComboBoxWert.
    Private ReadOnly wert() As String = {"prozentRahmenTitel", "prozentRahmenBild", "prozentRandBild", "prozentRahmenMonat", "prozentRahmenDatum", "prozentRahmenWochentag", "ProzentRahmenHöheZahl", "ProzentRahmenHöheWochentag", "prozentRandKalender"}
    ' The calendar last shown, whose value the choice shows.
    Private kal As ClassKalender

    Private Sub FrmEinstKalenderRahmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub

    ''' <summary>
    ''' Fills the panel from a calendar, called by ClassRahmen.optionen while prg.optionenSetzen is
    ''' True. The area check boxes name their frame id property in Tag.
    ''' </summary>
    Public Sub anzeigen(ByVal p_kal As ClassKalender)
        kal = p_kal
        If ComboBoxWert.SelectedIndex < 0 Then ComboBoxWert.SelectedIndex = 0 Else wertAnzeigen()
        CheckBoxAusgleich.Checked = kal.ausgleichRahmen
        For Each c As CheckBox In {CheckBoxTitel, CheckBoxBild, CheckBoxMonat}
            c.Checked = rahmen(rahmen(0).getIndex(CallByName(kal, c.Tag, CallType.Get))).sichtbar
        Next
    End Sub

    Private Sub wertAnzeigen() Handles ComboBoxWert.SelectedIndexChanged
        If kal Is Nothing Then Exit Sub
        Dim setzen As Boolean = prg.optionenSetzen
        prg.optionenSetzen = True
        NumericUpDownProzent.Value = CallByName(kal, wert(ComboBoxWert.SelectedIndex), CallType.Get)
        prg.optionenSetzen = setzen
    End Sub

    Private Sub NumericUpDownProzent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownProzent.ValueChanged
        FrmEinstKalender.kalenderÄndern(Sub(k) CallByName(k, wert(ComboBoxWert.SelectedIndex), CallType.Let, CInt(NumericUpDownProzent.Value)))
    End Sub

    Private Sub CheckBoxAusgleich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAusgleich.CheckedChanged
        FrmEinstKalender.kalenderÄndern(Sub(k) k.ausgleichRahmen = CheckBoxAusgleich.Checked)
    End Sub

    ''' <summary>
    ''' Shows or hides an area. The Bilder button is shown while some calendar draws its picture,
    ''' as after loading a file.
    ''' </summary>
    Private Sub CheckBoxTitel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTitel.CheckedChanged, CheckBoxBild.CheckedChanged, CheckBoxMonat.CheckedChanged
        Dim c As CheckBox = CType(sender, CheckBox)
        FrmEinstKalender.kalenderÄndern(Sub(k) rahmen(rahmen(0).getIndex(CallByName(k, c.Tag, CallType.Get))).sichtbar = c.Checked)
        formmain.ButtonBilder.Visible = Enumerable.Range(1, ClassKalender.count).Any(Function(i) rahmen(rahmen(0).getIndex(kalender(i).IdRahmenBild)).sichtbar)
    End Sub
End Class
