Option Explicit On 

Public Class FrmRechnung


    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' Needed when shown with Show; ButtonOk's DialogResult alone closes only a ShowDialog
        ' call.
        Me.Close()
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    Private Sub NumericUpDownP3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownP3.ValueChanged

    End Sub
End Class
