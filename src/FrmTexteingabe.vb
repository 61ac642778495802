''' <summary>
''' Form with one handler, which closes it when OK is clicked.
''' </summary>
Public Class FrmTexteingabe

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub
End Class
