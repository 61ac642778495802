Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkLabelEinshinten As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelEinsvorne As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelHintergrund As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelVordergrund As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBoxLöschbar As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVerschiebbar As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxProportional As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownRahmenHöhe As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRahmenBreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRahmenOben As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRahmenLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelBreitezentrieren As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelTabPageRechts As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxTabPage1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage5 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTabPage1 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage2 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage3 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage4 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage5 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxTabPage6 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTabPageLinks As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownWinkelSchrift As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelTabPageProgramminfo As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxTabPageTitel As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemConlöschen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemConKopieren As System.Windows.Forms.MenuItem
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelVolleGröße As System.Windows.Forms.LinkLabel
    Friend WithEvents StatusBarPanelSeite As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ButtonSeiteNach As System.Windows.Forms.Button
End Class
