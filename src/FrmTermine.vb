''' <summary>
''' Appointment editor for the calendars. Appointments are kept per month and day, without a
''' year, in the shared ClassKalender.termin and terminFarbeHintergrund.
''' </summary>
Public Class FrmTermine

    ''' <summary>
    ''' Shows the appointment of the chosen day, each time the window opens and when the day
    ''' changes. The day range follows the month; February keeps the 29th.
    ''' </summary>
    Private Sub tagAnzeigen() Handles Me.VisibleChanged, NumericUpDownMonat.ValueChanged, NumericUpDownTag.ValueChanged
        NumericUpDownTag.Maximum = Date.DaysInMonth(2000, NumericUpDownMonat.Value)
        TextBoxTermin.Text = ClassKalender.termin(NumericUpDownMonat.Value, NumericUpDownTag.Value)
        farbeAnzeigen()
    End Sub

    Private Sub TextBoxTermin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTermin.TextChanged
        ClassKalender.termin(NumericUpDownMonat.Value, NumericUpDownTag.Value) = TextBoxTermin.Text
    End Sub

    Private Sub ButtonFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFarbe.Click
        If formmain.ColorDialog1.ShowDialog() = DialogResult.OK Then
            ClassKalender.terminFarbeHintergrund(NumericUpDownMonat.Value, NumericUpDownTag.Value) = formmain.ColorDialog1.Color
            farbeAnzeigen()
        End If
    End Sub

    Private Sub ButtonKeineFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKeineFarbe.Click
        ' The known colour Transparent, which paint takes as "no colour".
        ClassKalender.terminFarbeHintergrund(NumericUpDownMonat.Value, NumericUpDownTag.Value) = Color.Transparent
        farbeAnzeigen()
    End Sub

    ''' <summary>
    ''' The day's colour behind the text; a text box cannot show a transparent colour.
    ''' </summary>
    Private Sub farbeAnzeigen()
        Dim farbe As Color = ClassKalender.terminFarbeHintergrund(NumericUpDownMonat.Value, NumericUpDownTag.Value)
        TextBoxTermin.BackColor = If(farbe.A < 255, SystemColors.Window, farbe)
    End Sub

    Private Sub FrmTermine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        anzeige.paint()
    End Sub
End Class
