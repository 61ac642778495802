<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstSchatten
    Inherits FrmEinstColor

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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBoxRichtung = New System.Windows.Forms.ComboBox
        Me.LabelAbstand = New System.Windows.Forms.Label
        Me.NumericUpDownAbstand = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxVerlauf = New System.Windows.Forms.CheckBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ComboBoxRichtung)
        Me.GroupBox2.Controls.Add(Me.LabelAbstand)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownAbstand)
        Me.GroupBox2.Controls.Add(Me.CheckBoxVerlauf)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 96)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Schatten"
        '
        'ComboBoxRichtung
        '
        Me.ComboBoxRichtung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRichtung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxRichtung.Items.AddRange(New Object() {"rechts unten", "links unten", "links oben", "rechts oben", "rechts", "unten", "links", "oben"})
        Me.ComboBoxRichtung.Location = New System.Drawing.Point(8, 20)
        Me.ComboBoxRichtung.Name = "ComboBoxRichtung"
        Me.ComboBoxRichtung.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxRichtung.TabIndex = 0
        Me.ToolTip2.SetToolTip(Me.ComboBoxRichtung, "Richtung des Schattens")
        '
        'LabelAbstand
        '
        Me.LabelAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelAbstand.Location = New System.Drawing.Point(8, 48)
        Me.LabelAbstand.Name = "LabelAbstand"
        Me.LabelAbstand.Size = New System.Drawing.Size(68, 16)
        Me.LabelAbstand.Text = "Abstand (mm)"
        '
        'NumericUpDownAbstand
        '
        Me.NumericUpDownAbstand.DecimalPlaces = 1
        Me.NumericUpDownAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownAbstand.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownAbstand.Location = New System.Drawing.Point(80, 46)
        Me.NumericUpDownAbstand.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownAbstand.Name = "NumericUpDownAbstand"
        Me.NumericUpDownAbstand.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownAbstand.TabIndex = 1
        Me.ToolTip2.SetToolTip(Me.NumericUpDownAbstand, "Abstand des Schattens in mm")
        '
        'CheckBoxVerlauf
        '
        Me.CheckBoxVerlauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxVerlauf.Location = New System.Drawing.Point(8, 72)
        Me.CheckBoxVerlauf.Name = "CheckBoxVerlauf"
        Me.CheckBoxVerlauf.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxVerlauf.TabIndex = 2
        Me.CheckBoxVerlauf.Text = "Verlauf (3D)"
        Me.ToolTip2.SetToolTip(Me.CheckBoxVerlauf, "Stufenweiser Schatten")
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 108)
        Me.GroupBox1.Text = "Farbe des Schattens"
        '
        'FrmEinstSchatten
        '
        Me.ClientSize = New System.Drawing.Size(168, 540)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FrmEinstSchatten"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDownAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboBoxRichtung As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAbstand As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAbstand As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxVerlauf As System.Windows.Forms.CheckBox
End Class
