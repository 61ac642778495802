<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstKalenderRahmen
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxWert = New System.Windows.Forms.ComboBox
        Me.LabelProzent = New System.Windows.Forms.Label
        Me.NumericUpDownProzent = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxAusgleich = New System.Windows.Forms.CheckBox
        Me.CheckBoxTitel = New System.Windows.Forms.CheckBox
        Me.CheckBoxBild = New System.Windows.Forms.CheckBox
        Me.CheckBoxMonat = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownProzent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ComboBoxWert)
        Me.GroupBox1.Controls.Add(Me.LabelProzent)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownProzent)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAusgleich)
        Me.GroupBox1.Controls.Add(Me.CheckBoxTitel)
        Me.GroupBox1.Controls.Add(Me.CheckBoxBild)
        Me.GroupBox1.Controls.Add(Me.CheckBoxMonat)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 172)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kalenderrahmen"
        '
        'ComboBoxWert
        '
        Me.ComboBoxWert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxWert.Items.AddRange(New Object() {"Titelhöhe", "Bildhöhe", "Bildrand", "Monatshöhe", "Datumsanteil", "Wochentaganteil", "Höhe Datum", "Höhe Wochentag", "Kalenderrand"})
        Me.ComboBoxWert.Location = New System.Drawing.Point(8, 20)
        Me.ComboBoxWert.Name = "ComboBoxWert"
        Me.ComboBoxWert.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxWert.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ComboBoxWert, "Der Bereich des Kalenders, dessen Anteil eingestellt wird")
        '
        'LabelProzent
        '
        Me.LabelProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelProzent.Location = New System.Drawing.Point(8, 52)
        Me.LabelProzent.Name = "LabelProzent"
        Me.LabelProzent.Size = New System.Drawing.Size(80, 16)
        Me.LabelProzent.TabIndex = 1
        Me.LabelProzent.Text = "Anteil %"
        '
        'NumericUpDownProzent
        '
        Me.NumericUpDownProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownProzent.Location = New System.Drawing.Point(96, 50)
        Me.NumericUpDownProzent.Name = "NumericUpDownProzent"
        Me.NumericUpDownProzent.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownProzent.TabIndex = 2
        '
        'CheckBoxAusgleich
        '
        Me.CheckBoxAusgleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxAusgleich.Location = New System.Drawing.Point(8, 78)
        Me.CheckBoxAusgleich.Name = "CheckBoxAusgleich"
        Me.CheckBoxAusgleich.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxAusgleich.TabIndex = 3
        Me.CheckBoxAusgleich.Text = "Rahmen ausgleichen"
        '
        'CheckBoxTitel
        '
        Me.CheckBoxTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxTitel.Location = New System.Drawing.Point(8, 100)
        Me.CheckBoxTitel.Name = "CheckBoxTitel"
        Me.CheckBoxTitel.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxTitel.TabIndex = 4
        Me.CheckBoxTitel.Tag = "IdRahmenTitel"
        Me.CheckBoxTitel.Text = "Titel anzeigen"
        '
        'CheckBoxBild
        '
        Me.CheckBoxBild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxBild.Location = New System.Drawing.Point(8, 122)
        Me.CheckBoxBild.Name = "CheckBoxBild"
        Me.CheckBoxBild.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxBild.TabIndex = 5
        Me.CheckBoxBild.Tag = "IdRahmenBild"
        Me.CheckBoxBild.Text = "Bild anzeigen"
        '
        'CheckBoxMonat
        '
        Me.CheckBoxMonat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxMonat.Location = New System.Drawing.Point(8, 144)
        Me.CheckBoxMonat.Name = "CheckBoxMonat"
        Me.CheckBoxMonat.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxMonat.TabIndex = 6
        Me.CheckBoxMonat.Tag = "IDRahmenMonat"
        Me.CheckBoxMonat.Text = "Monat anzeigen"
        '
        'FrmEinstKalenderRahmen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstKalenderRahmen"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDownProzent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxWert As System.Windows.Forms.ComboBox
    Friend WithEvents LabelProzent As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownProzent As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxAusgleich As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTitel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBild As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMonat As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
