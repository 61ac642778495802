Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Datei › Drucken and Vorschau and their toolbar buttons open the print window for
    ''' dokument(1); the preview entries set prg.vorschau, so the window shows the preview at once.
    ''' </summary>
    Private Sub ToolStripMenuItemPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrint.Click, ToolStripButtonPrint.Click, ToolStripMenuItemPreview.Click, ToolStripButtonPreview.Click
        Dim druck As New FrmDruck

        prg.vorschau = sender Is ToolStripMenuItemPreview Or sender Is ToolStripButtonPreview
        druck.ShowDialog(Me)
        druck.Dispose()
        prg.vorschau = False
        anzeige.paint()
    End Sub
End Class
