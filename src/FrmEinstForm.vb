''' <summary>
''' Settings panel of the "Form" tab: the shape of the selected shape frames.
''' </summary>
Public Class FrmEinstForm

    Private Sub FrmEinstForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub
End Class
