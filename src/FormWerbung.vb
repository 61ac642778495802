''' <summary>
''' Reminder shown on every close of the shareware version. OK is both the accept and the cancel
''' button, so Enter and Escape close it.
''' </summary>
Public Class FormWerbung

    Private Sub FormWerbung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelText.Text = "Vielen Dank, dass Sie die Sharewareversion testen." & vbNewLine & FormBestellen.Produktangaben()
    End Sub

    Private Sub ButtonBestellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBestellen.Click
        FormBestellen.ShowDialog()
    End Sub
End Class
