''' <summary>
''' Form whose buttons each pass one fixed number from 1 to 9 to ClassSchrift.Ausrichten, while OK
''' only closes the form. The form keeps no state, so every click makes its own call.
''' </summary>
Public Class FrmTextausrichtung

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' Closing neither confirms nor undoes anything, because each Ausrichten call already ran
        ' when its button was clicked.
        Me.Close()
    End Sub

    Private Sub ButtonAusrichtung1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung1.Click
        ClassSchrift.Ausrichten(1)
    End Sub

    Private Sub ButtonAusrichtung2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung2.Click
        ClassSchrift.Ausrichten(2)
    End Sub

    Private Sub ButtonAusrichtung3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung3.Click
        ClassSchrift.Ausrichten(3)
    End Sub

    Private Sub ButtonAusrichtung6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung6.Click
        ' This handler passes 4 even though the button's name ends in 6. Edit the argument here,
        ' not the name.
        ClassSchrift.Ausrichten(4)
    End Sub

    Private Sub ButtonAusrichtung5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung5.Click
        ClassSchrift.Ausrichten(5)
    End Sub

    Private Sub ButtonAusrichtung4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung4.Click
        ' The number is 6 while the name ends in 4, mirroring the handler above.
        ClassSchrift.Ausrichten(6)
    End Sub

    Private Sub ButtonAusrichtung7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung7.Click
        ClassSchrift.Ausrichten(7)
    End Sub

    Private Sub ButtonAusrichtung8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung8.Click
        ClassSchrift.Ausrichten(8)
    End Sub

    Private Sub ButtonAusrichtung9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAusrichtung9.Click
        ClassSchrift.Ausrichten(9)
    End Sub
End Class
