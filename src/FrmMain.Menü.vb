Imports CALVILIN.SFDTBase.Identifier

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "MenuStrip"
    ''' <summary>
    ''' Called after a document is created or loaded: sets the check marks as Load does and enables
    ''' the document commands that the designer leaves disabled until a document exists.
    ''' </summary>
    Public Sub Check_Menue()
        ToolStripButtonGrid.Checked = prg.RasterlinienAnzeigen
        ToolStripMenuItemSnapToGrid.Checked = prg.AusrichtenRasterlinien
        ToolStripMenuItemSnapTo1Mm.Checked = prg.AusrichtenMMRaster
        ToolStripMenuItemChangeAllCalendar.Checked = prg.alleKalender
        ToolStripMenuItemShowGrid.Checked = prg.RasterlinienAnzeigen

        For Each item As ToolStripItem In New ToolStripItem() {ToolStripMenuItemSave, ToolStripMenuItemSaveAs, _
                ToolStripMenuItemPrint, ToolStripMenuItemPreview, ToolStripMenuItemImageExport, ToolStripMenuItemSendMail, _
                ToolStripMenuItemInsert, ToolStripMenuItemZoom, ToolStripMenuItemImportTerms, ToolStripMenuItemExportTerms, _
                GrößeneinstellungToolStripMenuItem, ToolStripButtonSave, ToolStripButtonPrint, ToolStripButtonPreview, _
                ToolStripButtonData, ToolStripButtonGrid, ToolStripButtonTextEinfügen, ToolStripButtonBildEinfügen, _
                ToolStripButtonEinfügenForm}
            item.Enabled = True
        Next
    End Sub

#End Region

End Class
