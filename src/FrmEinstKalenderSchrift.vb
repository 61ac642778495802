''' <summary>
''' Settings panel of the "Kalenderschriften" tab: the text parts of the selected calendars. The
''' part chosen in ComboBoxTeil shows its size, its vertical offset and whether it is drawn.
''' </summary>
Public Class FrmEinstKalenderSchrift

    ' Per text part, in the order of ComboBoxTeil: the calendar properties of its size and offset
    ' (the title has none) and the ids of its font frames.
    Private ReadOnly größe() As String = {"prozentSchriftTitel", "prozentSchriftMonat", "prozentSchriftDatum", "prozentSchriftWochentag", "ProzentSchriftTermin", "prozentSchriftFeiertag", "prozentSchriftWoche"}
    Private ReadOnly ausgleich() As String = {"", "ProzentSchriftAusgleichMonat", "ProzentSchriftAusgleichZahl", "ProzentSchriftAusgleichWochentag", "ProzentSchriftAusgleichTermin", "ProzentSchriftAusgleichFeiertag", "prozentSchriftAusgleichWoche"}
    Private ReadOnly rahmenIds() As String = {"IdSchriftTitel", "IdSchriftMonat", "IdSchriftDatumMontag IdSchriftDatumSamstag IdSchriftDatumSonntag", "IdSchriftWochentagMontag IdSchriftWochentagSamstag IdSchriftWochentagSonntag", "IdSchriftTermin", "IdSchriftFeiertag", "IdSchriftWoche"}
    ' The calendar last shown, whose values the part choice shows.
    Private kal As ClassKalender

    Private Sub FrmEinstKalenderSchrift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub

    ''' <summary>
    ''' Fills the panel from a calendar, called by ClassRahmen.optionen.
    ''' </summary>
    Public Sub anzeigen(ByVal p_kal As ClassKalender)
        kal = p_kal
        If ComboBoxTeil.SelectedIndex < 0 Then ComboBoxTeil.SelectedIndex = 0 Else teilAnzeigen()
    End Sub

    Private Sub ComboBoxTeil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTeil.SelectedIndexChanged
        teilAnzeigen()
    End Sub

    ''' <summary>
    ''' Shows the chosen part of the calendar last shown. Nothing is written back meanwhile.
    ''' </summary>
    Private Sub teilAnzeigen()
        If kal Is Nothing Then Exit Sub
        Dim t As Integer = ComboBoxTeil.SelectedIndex
        Dim setzen As Boolean = prg.optionenSetzen
        prg.optionenSetzen = True
        NumericUpDownGröße.Value = CallByName(kal, größe(t), CallType.Get)
        NumericUpDownAusgleich.Enabled = ausgleich(t) <> ""
        If ausgleich(t) <> "" Then NumericUpDownAusgleich.Value = CallByName(kal, ausgleich(t), CallType.Get)
        CheckBoxSichtbar.Checked = teilRahmen(kal, t).First().sichtbar
        prg.optionenSetzen = setzen
    End Sub

    ''' <summary>
    ''' The font frames of text part t of a calendar. Date and weekday have one each for Monday to
    ''' Friday, Saturday and Sunday.
    ''' </summary>
    Private Function teilRahmen(ByVal k As ClassKalender, ByVal t As Integer) As IEnumerable(Of ClassRahmen)
        Return rahmenIds(t).Split(" "c).Select(Function(n) rahmen(rahmen(0).getIndex(CallByName(k, n, CallType.Get))))
    End Function

    Private Sub NumericUpDownGröße_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownGröße.ValueChanged
        FrmEinstKalender.kalenderÄndern(Sub(k) CallByName(k, größe(ComboBoxTeil.SelectedIndex), CallType.Let, CInt(NumericUpDownGröße.Value)))
    End Sub

    Private Sub NumericUpDownAusgleich_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownAusgleich.ValueChanged
        FrmEinstKalender.kalenderÄndern(Sub(k) CallByName(k, ausgleich(ComboBoxTeil.SelectedIndex), CallType.Let, CInt(NumericUpDownAusgleich.Value)))
    End Sub

    Private Sub CheckBoxSichtbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSichtbar.CheckedChanged
        FrmEinstKalender.kalenderÄndern(Sub(k)
                                            For Each r As ClassRahmen In teilRahmen(k, ComboBoxTeil.SelectedIndex)
                                                r.sichtbar = CheckBoxSichtbar.Checked
                                            Next
                                        End Sub)
    End Sub
End Class
