''' <summary>
''' Notice of a newer version, shown after prg.GetUpdate found one and from "Update laden".
''' </summary>
Public Class FormUpdate

    Private Sub FormUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVersion.Text = "Neue Version: " & My.Settings.UpdateVorhanden & vbNewLine & "Aktuelle Version: " & prg.VersionAktuell
        LabelNews.Text = prg.VersionNews
    End Sub
End Class
