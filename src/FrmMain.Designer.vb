Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCenterH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCenterV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFullSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdit1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRotate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupHeight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGroupWidht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditShape As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditOutline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEditShadow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRotateLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRotateRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInsertText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInsertShape As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInsertImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInsertKalender As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInsertNewPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ300 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZ400 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZFullWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZFullSide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemShowGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSnapToGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSnapTo1Mm As System.Windows.Forms.ToolStripMenuItem
End Class
