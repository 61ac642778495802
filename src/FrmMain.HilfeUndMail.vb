Imports System.Configuration

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripMenuItemSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSendMail.Click
        ' A new dialog each time, so its page range starts from the current document.
        Dim mail As New FrmMailversand
        mail.ShowDialog()
    End Sub

    Private Sub SendMailToolStripMailAutor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMailToolStripMailAutor.Click
        ' Support uses the feedback dialog: the text goes to the author with the title as subject.
        ' Its "nicht mehr anzeigen" choice belongs to the feedback prompt only.
        Dim support As New FrmMeinung
        support.Text = SendMailToolStripMailAutor.Text
        support.LabelMeinung.Text = "Ihre Frage an den Support:"
        support.CheckBoxNichtAnzeigen.Visible = False
        support.ShowDialog()
    End Sub

    Private Sub ToolStrip3_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip3.ItemClicked
        ' Each button of this strip has its own Click handler.
    End Sub

    Private Sub ToolStripMenuItemShowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShowHelp.Click
        Try
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
        Catch ex As Exception
            sf.MSG(sprache.GetString("Fehlermeldung"), "Die Hilfe " & HelpProvider1.HelpNamespace & " kann nicht angezeigt werden: " & ex.Message, ClassSFTool.MyMessageBox.Ok)
        End Try
    End Sub

    Private Sub ToolStripMenuItemShowVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShowVideo.Click, ToolStripButtonVideo.Click
        adresseÖffnen("Lernvideo")
    End Sub

    Private Sub ToolStripMenuItemSFHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSFHomepage.Click, ToolStripButton1.Click
        adresseÖffnen("Homepage")
    End Sub

    ''' <summary>
    ''' Opens the address held in the appSettings key schlüssel with the system's handler (browser
    ''' or player). A missing handler is reported, not thrown.
    ''' </summary>
    Private Sub adresseÖffnen(ByVal schlüssel As String)
        Dim adresse As String = ConfigurationManager.AppSettings(schlüssel)
        Try
            Process.Start(adresse)
        Catch ex As Exception
            sf.MSG(sprache.GetString("Fehlermeldung"), adresse & " kann nicht geöffnet werden: " & ex.Message, ClassSFTool.MyMessageBox.Ok)
        End Try
    End Sub

    Private Sub ToolStripMenuItemUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemUpdate.Click, ToolStripButtonUpdate.Click
        ' FormUpdate tells whether the version found is newer than this one.
        prg.GetUpdate()
        Dim upd As New FormUpdate
        upd.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItemOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOrder.Click, ToolStripButtonBestellen.Click
        ' The default instance, as Load uses it.
        FormBestellen.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItemKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemKey.Click
        ' sf.Lizenz has no key scheme here and refuses every entry, so the program stays the
        ' shareware version and nothing is stored.
        Dim key As New FrmFreischalten
        If key.ShowDialog() = DialogResult.OK AndAlso _
                Not sf.Lizenz(key.TextBoxRechnungsnummer.Text, key.TextBoxKey.Text, key.TextBoxCode.Text) Then
            sf.MSG(key.Text, "Die Freischaltdaten sind ungültig. Das Programm bleibt die Sharewareversion.", ClassSFTool.MyMessageBox.Ok)
        End If
    End Sub

    Private Sub ToolStripMenuItemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInfo.Click
        sf.MSG(ToolStripMenuItemInfo.Text, sprache.GetString(sf.ProgrammName) & vbNewLine & "Version " & sf.ProgrammVersion, ClassSFTool.MyMessageBox.Ok)
    End Sub

End Class
