''' <summary>
''' Settings panel of the "Rahmen" tab: the outline of the selected text and shape frames. Its
''' colour controls are those of FrmEinstColor, on the rahmen* properties.
''' </summary>
Public Class FrmEinstRahmen

    Protected Overrides ReadOnly Property präfix As String
        Get
            Return "rahmen"
        End Get
    End Property

    Protected Overrides ReadOnly Property präfixBild As String
        Get
            Return "rahmen"
        End Get
    End Property

    Public Overrides Sub anzeigen(ByVal inhalt As Object)
        MyBase.anzeigen(inhalt)
        NumericUpDownStärke.Value = Math.Min(NumericUpDownStärke.Maximum, CDec(wert(inhalt, "rahmenStärke")))
        ComboBoxLinienart.SelectedIndex = CInt(wert(inhalt, "rahmenLinienart"))
    End Sub

    Private Sub NumericUpDownStärke_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownStärke.ValueChanged
        setzen("rahmenStärke", CSng(NumericUpDownStärke.Value))
    End Sub

    ''' <summary>The entries are in DashStyle order, Solid to DashDotDot.</summary>
    Private Sub ComboBoxLinienart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxLinienart.SelectedIndexChanged
        setzen("rahmenLinienart", ComboBoxLinienart.SelectedIndex)
    End Sub
End Class
