Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripComboBoxFontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButtonFontBig As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontSmaller As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontStretch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontCenterH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontCenterV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontRotateLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontRotateRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemUpdateView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonFontColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontShadow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonFontLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonBestellen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonVideo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonUpdate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NumericUpDownJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxKalenderTermine As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LinkLabelBilddatei As System.Windows.Forms.LinkLabel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKalenderMond As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItemTextBearbeiten As System.Windows.Forms.MenuItem
    Friend WithEvents ToolStripComboBoxFontGrößeProzent As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ComboBoxHintergrundändern As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSchriftÄndern As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonTextEinfügen As System.Windows.Forms.ToolStripButton
End Class
