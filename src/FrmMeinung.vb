Imports System.Configuration

''' <summary>
''' Feedback dialog, opened from the menu and on every close while DialogMeinung is False. The
''' support menu opens it too, with its own title as the subject.
''' </summary>
Public Class FrmMeinung

    ''' <summary>
    ''' Mails the text to the author (appSettings MailAutor) with the mail settings of the mail
    ''' dialog. After an error the dialog stays open for another try.
    ''' </summary>
    Private Sub ButtonSenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSenden.Click
        Dim an As String = ConfigurationManager.AppSettings("MailAutor")
        Dim betreff As String = sprache.GetString(sf.ProgrammName) & " " & sf.ProgrammVersion & ": " & Me.Text
        Try
            If prg.MailOutlook Then
                ClassSFTool.MailSendenOutlook(prg.MailVon, an, betreff, TextBoxMeinung.Text, New String() {})
            Else
                ClassSFTool.MailSenden(prg.MailVon, an, betreff, TextBoxMeinung.Text, New String() {}, prg.MailServer, prg.MailBenutzer, prg.MailPasswort)
            End If
            ' Once the opinion is sent, the close-time prompt is not needed any more.
            If CheckBoxNichtAnzeigen.Visible Then CheckBoxNichtAnzeigen.Checked = True
            Me.Close()
        Catch ex As Exception
            sf.MSG(sprache.GetString("Fehlermeldung"), "001 Fehler beim Versenden der Mail: " & ex.Message, ClassSFTool.MyMessageBox.Ok)
            sf.fehlerLog("Mail 001 " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing else sets DialogMeinung, and the only other save is in FrmMain_FormClosing, which
    ''' may already have run when this dialog closes, so the choice is saved here.
    ''' </summary>
    Private Sub FrmMeinung_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If CheckBoxNichtAnzeigen.Checked = True Then
            My.Settings.DialogMeinung = True
            My.Settings.Save()
        End If
    End Sub
End Class
