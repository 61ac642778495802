Partial Class FrmDruck
	Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButtonKarteAufEineSeite As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonKarteAufRückseite As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocumentJustification As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentKarte As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBoxDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonSide As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCard As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonDataAll As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownDataTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonDataFromTo As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownDataFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxFilter As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFilterString As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonDataId As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonDataFilter As System.Windows.Forms.RadioButton
    Friend WithEvents DataViewDatabase As System.Data.DataView
    Friend WithEvents PrintDocumentVisitenkarte As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxSide As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDocumentKalender As System.Drawing.Printing.PrintDocument
    Friend WithEvents LabelSerielnumber As System.Windows.Forms.Label
    Friend WithEvents LabelFirstCard As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSideCard As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxLines As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownSerielnumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownFirstCard As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonJustierdruck As System.Windows.Forms.Button
    Friend WithEvents PrintDocumentHülle As System.Drawing.Printing.PrintDocument
    Friend WithEvents CheckBoxTab As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTab As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxTab As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxTab As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownTab As System.Windows.Forms.NumericUpDown
    Friend WithEvents PrintDocumentRechnung As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentOrdner As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
