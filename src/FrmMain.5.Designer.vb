Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonSeiteVor As System.Windows.Forms.Button
    Friend WithEvents PanelSetiensteuerung As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSeitenzahl As System.Windows.Forms.TextBox
    Friend WithEvents LabelSeitenbezeichnung As System.Windows.Forms.Label
    Friend WithEvents PanelZoom As System.Windows.Forms.Panel
    Friend WithEvents TextBoxZoom As System.Windows.Forms.TextBox
    Friend WithEvents ButtonZoomVor As System.Windows.Forms.Button
    Friend WithEvents ButtonZoomNach As System.Windows.Forms.Button
    Friend WithEvents PictureBoxTabPageLinks6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPageLinks5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabpageLinks4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPageLinks3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPageLinks2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPageLinks1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabpageLinksTitel As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTabPageLinks1 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPageLinks2 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPageLinks3 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPageLinks4 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPageLinks5 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPageLinks6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxSeitenränder As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRandRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRandOben As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRandLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownRandUnten As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBoxTabPage7 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTabPage7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxEffekte As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBarTransparenz As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarVerformung As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBoxVerformung As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TimerTexteingabesteuerung As System.Windows.Forms.Timer
    Friend WithEvents MenuItemConverdoppeln As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemConAusschneiden As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonGanzeSeite As System.Windows.Forms.Button
    Friend WithEvents MenuItemConGroup As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemConGroupLeft As System.Windows.Forms.MenuItem
End Class
