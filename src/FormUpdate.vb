''' <summary>
''' Result of the update search (prg.GetUpdate), shown after it found a newer version, from
''' "Update laden" and from "Updates suchen".
''' </summary>
Public Class FormUpdate

    Private Sub FormUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Val as in FrmMain_Load, so this dialog agrees with the button "Update laden".
        If Val(My.Settings.UpdateVorhanden) > Val(My.Settings.Programmversion) Then
            LabelVersion.Text = "Eine neue Version ist verfügbar: " & My.Settings.UpdateVorhanden & vbNewLine & "Installierte Version: " & My.Settings.Programmversion
            LabelNews.Text = prg.VersionNews
        Else
            LabelVersion.Text = "Keine neue Version verfügbar. Installierte Version: " & My.Settings.Programmversion
            ButtonHerunterladen.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the download link of the new version with the system's handler; nothing is
    ''' installed here.
    ''' </summary>
    Private Sub ButtonHerunterladen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHerunterladen.Click
        Try
            Process.Start(prg.VersionAktuellLink)
        Catch ex As Exception
            sf.MSG(sprache.GetString("Fehlermeldung"), prg.VersionAktuellLink & " kann nicht geöffnet werden: " & ex.Message, ClassSFTool.MyMessageBox.Ok)
        End Try
    End Sub
End Class
