Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxReExtra As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReOrt As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReBemerkung As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownReMwst As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxReWährung As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrief As System.Windows.Forms.Button
    Friend WithEvents LabelReNummer As System.Windows.Forms.Label
    Friend WithEvents LabelReDatum As System.Windows.Forms.Label
    Friend WithEvents LabelWährung As System.Windows.Forms.Label
    Friend WithEvents LabelMwst As System.Windows.Forms.Label
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxNettopreise As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabelReNeu As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonRechnung As System.Windows.Forms.Button
End Class
