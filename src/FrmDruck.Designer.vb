<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDruck
	Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents FrmDrucken As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownY As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelmm2 As System.Windows.Forms.Label
    Friend WithEvents Labelmm1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPosy As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownPosx As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxDruckerwahl As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDruckvorschau As System.Windows.Forms.Button
    Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
    Friend WithEvents GroupBoxKarte As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownKalenderBis As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelKalenderSeiteBis As System.Windows.Forms.Label
    Friend WithEvents LabelKalenderSeite As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownKalenderVon As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownAnzahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKnickmarken As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSchnittmarkten As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonAnpassen As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDuplex As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRückseite As System.Windows.Forms.CheckBox
End Class
