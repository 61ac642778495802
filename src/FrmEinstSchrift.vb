''' <summary>
''' Settings panel of the "Schrift" tab: the font of the selected text frames.
''' </summary>
Public Class FrmEinstSchrift

    Private Sub FrmEinstSchrift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub
End Class
