''' <summary>
''' A dialog that renders a chosen page range of the first document as JPEG files and mails them,
''' either through Outlook or through an SMTP server with user and password. On load the fields are
''' filled from the prg settings, and each later edit writes straight back to them, so values
''' persist even when the dialog is cancelled. A send renders every page to the temp folder, passes
''' the file list to the chosen ClassSFTool sender, deletes the files and closes. Errors are shown
''' and logged, and the dialog stays open.
''' </summary>
Public Class FrmMailversand

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAbbruch.Click
        Me.Close()
    End Sub

    Private Sub ButtonVersenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVersenden.Click

        ' The string comparison is true for any non-empty server name. Outlook mode needs no
        ' server.
        If TextBoxServer.Text > "" Or prg.MailOutlook Then
            Try
                Cursor = Cursors.WaitCursor
                ' If the address lacks "@" or the sender is empty, nothing happens and no message
                ' is shown. Only the cursor is reset below.
                If InStr(TextBoxMailadresse.Text, "@") > 0 And TextBoxVon.Text > "" Then
                    Cursor = Cursors.WaitCursor
                    'Array ermitteln für Bilder...
                    Dim Anzahl As Integer = CInt((NumericUpDownSideTo.Value - NumericUpDownSideFrom.Value) + 1)
                    Dim Bilder(Anzahl) As String
                    For i As Integer = CInt(NumericUpDownSideFrom.Value) To CInt(NumericUpDownSideTo.Value)
                        ' Files are named by page number, so a later send reuses the same names;
                        ' the old file is removed before Save writes a new one. Path.Combine, as
                        ' Bitmap.Save hands the name to GDI+ unmapped, where "\" is no separator
                        ' under Mono.
                        Dim DatBild As String = IO.Path.Combine(sf.PfadTemp, "TmpSF" + CStr(i) + ".jpg")
                        If IO.File.Exists(DatBild) Then
                            IO.File.Delete(DatBild)
                        End If
                        ' The page rendered at DpiMail, as Als Bild speichern renders it.
                        Dim BMPtemp As Bitmap = formmain.seiteAlsBild(i, prg.DpiMail)
                        BMPtemp.Save(DatBild, Imaging.ImageFormat.Jpeg)
                        ' This shifts the page number to a zero-based slot. Page 2 of a 2 to 4
                        ' range goes to slot 0.
                        Bilder(i - CInt(NumericUpDownSideFrom.Value)) = DatBild
                    Next
                    If prg.MailOutlook Then
                        ClassSFTool.MailSendenOutlook(TextBoxVon.Text, TextBoxMailadresse.Text, _
                               TextBoxBetreff.Text, TextBoxText.Text, Bilder)
                    Else
                        ClassSFTool.MailSenden(TextBoxVon.Text, TextBoxMailadresse.Text, _
                                TextBoxBetreff.Text, TextBoxText.Text, Bilder, TextBoxServer.Text, TextBoxBenutzer.Text, TextBoxPasswort.Text)
                    End If
                    'Temporäre Bild löschen
                    Cursor = Cursors.Default
                    ' File.Exists returns False for the Nothing slot, so only the rendered files
                    ' are deleted.
                    For i As Integer = 0 To Bilder.GetUpperBound(0)
                        If IO.File.Exists(Bilder(i)) Then
                            IO.File.Delete(Bilder(i))
                        End If
                    Next
                    ' This point is reached only after a send without an exception. On failure the
                    ' dialog keeps the user's entries.
                    Me.Close()
                End If
            Catch ex As Exception
                sf.MSG(sprache.GetString("Fehlermeldung"), _
                       "001 Fehler beim Versenden der Mail: " & ex.Message, ClassSFTool.MyMessageBox.Ok)
                sf.fehlerLog("Mail 001 " & ex.Message)
            End Try
        Else
            sf.MSG(sprache.GetString("Hinweise"), sprache.GetString("Bitte tragen Sie die Daten des SMTP-Servers (z.B. smtp.web.de) ein..."), ClassSFTool.MyMessageBox.Ok)
        End If
        Cursor = Cursors.Default

    End Sub

    Private Sub FrmMailversand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxBenutzer.Text = prg.MailBenutzer
        TextBoxMailadresse.Text = prg.MailAdresse
        TextBoxPasswort.Text = prg.MailPasswort
        TextBoxServer.Text = prg.MailServer
        TextBoxVon.Text = prg.MailVon
        ' Setting Checked also fires CheckBoxOutlook_CheckedChanged, which disables the same
        ' fields again.
        If prg.MailOutlook Then
            CheckBoxOutlook.Checked = True
            TextBoxPasswort.Enabled = False
            TextBoxServer.Enabled = False
            TextBoxBenutzer.Enabled = False
        End If
        ' The DPI shown is at least 10. Because the control is not focused during load, a smaller
        ' stored DpiMail is not overwritten here.
        NumericUpDownDPI.Value = Math.Max(10, prg.DpiMail)
        ' The upper page bound starts at the first document's page count, so the whole document is
        ' selected by default.
        NumericUpDownSideTo.Value = dokument(1).seiteAnzahl
    End Sub

    Private Sub TextBoxMailadresse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMailadresse.TextChanged
        prg.MailAdresse = TextBoxMailadresse.Text
    End Sub

    Private Sub TextBoxServer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxServer.TextChanged
        prg.MailServer = TextBoxServer.Text
    End Sub

    Private Sub TextBoxBenutzer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBenutzer.TextChanged
        prg.MailBenutzer = TextBoxBenutzer.Text
    End Sub

    Private Sub TextBoxPasswort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPasswort.TextChanged
        prg.MailPasswort = TextBoxPasswort.Text
    End Sub

    Private Sub TextBoxVon_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxVon.TextChanged
        prg.MailVon = TextBoxVon.Text
    End Sub

    Private Sub CheckBoxOutlook_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxOutlook.CheckedChanged
        prg.MailOutlook = CheckBoxOutlook.Checked
        If prg.MailOutlook Then
            TextBoxPasswort.Enabled = False
            TextBoxServer.Enabled = False
            TextBoxBenutzer.Enabled = False
        Else
            TextBoxPasswort.Enabled = True
            TextBoxServer.Enabled = True
            TextBoxBenutzer.Enabled = True
        End If
    End Sub

    Private Sub NumericUpDownDPI_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownDPI.ValueChanged
        ' Only edits made while the control has focus are stored, which keeps programmatic changes
        ' such as the load value out of the settings.
        If NumericUpDownDPI.Focused Then
            prg.DpiMail = CInt(NumericUpDownDPI.Value)
        End If
    End Sub

    Private Sub NumericUpDownDPI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownDPI.LostFocus
        ' On leaving the control, the displayed value is stored, including a value raised to 10 at
        ' load.
        prg.DpiMail = CInt(NumericUpDownDPI.Value)
    End Sub
End Class
