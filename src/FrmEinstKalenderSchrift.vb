''' <summary>
''' Settings panel of the "Kalenderschriften" tab: the text parts of the selected calendars.
''' </summary>
Public Class FrmEinstKalenderSchrift

    Private Sub FrmEinstKalenderSchrift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub
End Class
