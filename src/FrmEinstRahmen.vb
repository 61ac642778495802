''' <summary>
''' Settings panel of the "Rahmen" tab: the outline of the selected text and shape frames.
''' </summary>
Public Class FrmEinstRahmen

    Private Sub FrmEinstRahmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub
End Class
