''' <summary>
''' One picture file per month for the picture part of the calendars, kept in the shared
''' ClassKalender.pictureMonat(1..12).
''' </summary>
Public Class FrmBilder

    Private Sub FrmBilder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If ListBoxMonate.SelectedIndex < 0 Then ListBoxMonate.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows the chosen month's picture. ClassKalender.imageMonat keeps a small copy of it, so the
    ''' file is read once; the copy leaves the file free.
    ''' </summary>
    Private Sub bildAnzeigen() Handles ListBoxMonate.SelectedIndexChanged
        Dim monat As Integer = ListBoxMonate.SelectedIndex + 1
        If ClassKalender.imageMonat(monat) Is Nothing AndAlso IO.File.Exists(ClassKalender.pictureMonat(monat)) Then
            Using bild As New Bitmap(ClassKalender.pictureMonat(monat))
                ClassKalender.imageMonat(monat) = New Bitmap(bild, Math.Max(1, bild.Width * 160 \ bild.Height), 160)
            End Using
        End If
        PictureBoxVorschau.Image = ClassKalender.imageMonat(monat)
    End Sub

    Private Sub ButtonBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBild.Click
        formmain.OpenFileDialog1.Filter = "Bilder (*.jpg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        formmain.OpenFileDialog1.FileName = ""
        If formmain.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' A file that is no picture leaves the month as it was.
        Using bild As Image = sf.bildLaden(formmain.OpenFileDialog1.FileName, "Bilder")
            If bild Is Nothing Then Exit Sub
        End Using
        bildSetzen(formmain.OpenFileDialog1.FileName)
    End Sub

    Private Sub ButtonEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEntfernen.Click
        bildSetzen("")
    End Sub

    ''' <summary>
    ''' Sets the chosen month's picture file and drops its small copy. pictureMonat is a plain field,
    ''' so the calendars are marked for rebuild here.
    ''' </summary>
    Private Sub bildSetzen(ByVal datei As String)
        Dim monat As Integer = ListBoxMonate.SelectedIndex + 1
        ClassKalender.pictureMonat(monat) = datei
        PictureBoxVorschau.Image = Nothing
        If ClassKalender.imageMonat(monat) IsNot Nothing Then ClassKalender.imageMonat(monat).Dispose() : ClassKalender.imageMonat(monat) = Nothing
        kalender(0).imageNeuzeichnen()
        bildAnzeigen()
    End Sub

    Private Sub FrmBilder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        anzeige.paint()
    End Sub
End Class
