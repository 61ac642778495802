Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemChangeAllCalendar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemShowHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemShowVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSFHomepage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGraphicExtension As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendMailToolStripMailAutor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemKey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveAsBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveAsFrame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveAsFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveAsDesign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonData As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonGrid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonCenterH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonCenterV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFront As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItemImportTerms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExportTerms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripComboboxFontFamily As System.Windows.Forms.ToolStripComboBox
End Class
