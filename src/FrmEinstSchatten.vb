''' <summary>
''' Settings panel of the "Schatten" tab: the shadow of the selected text and shape frames. Its
''' colour controls are those of FrmEinstColor, on the schatten* properties.
''' </summary>
Public Class FrmEinstSchatten

    Protected Overrides ReadOnly Property präfix As String
        Get
            Return "schatten"
        End Get
    End Property

    Protected Overrides ReadOnly Property präfixBild As String
        Get
            Return "schatten"
        End Get
    End Property

    Public Overrides Sub anzeigen(ByVal inhalt As Object)
        MyBase.anzeigen(inhalt)
        ComboBoxRichtung.SelectedIndex = Math.Max(1, CInt(wert(inhalt, "schattenRichtung"))) - 1
        NumericUpDownAbstand.Value = Math.Min(NumericUpDownAbstand.Maximum, CDec(wert(inhalt, "schattenStärke")))
        CheckBoxVerlauf.Checked = CBool(wert(inhalt, "schattenVerlauf"))
    End Sub

    ''' <summary>The entries are in schattenRichtung order, 1 (down right) to 8 (up).</summary>
    Private Sub ComboBoxRichtung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRichtung.SelectedIndexChanged
        setzen("schattenRichtung", ComboBoxRichtung.SelectedIndex + 1)
    End Sub

    Private Sub NumericUpDownAbstand_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownAbstand.ValueChanged
        setzen("schattenStärke", CSng(NumericUpDownAbstand.Value))
    End Sub

    Private Sub CheckBoxVerlauf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxVerlauf.CheckedChanged
        setzen("schattenVerlauf", CheckBoxVerlauf.Checked)
    End Sub
End Class
