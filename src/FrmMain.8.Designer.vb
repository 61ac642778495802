Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelTabPage9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxTabPage10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage11 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTabPage10 As System.Windows.Forms.Panel
    Friend WithEvents PanelTabPage11 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTitle As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHolidays As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxUseBackside As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePickerReDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxReNr As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReFirma As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReName As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReStraße As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReArtikel1 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRePreis1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePries5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRePreis8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReArtikel8 As System.Windows.Forms.TextBox
End Class
