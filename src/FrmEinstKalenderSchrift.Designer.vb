<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstKalenderSchrift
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
        Me.ComboBoxTeil = New System.Windows.Forms.ComboBox
        Me.LabelGröße = New System.Windows.Forms.Label
        Me.NumericUpDownGröße = New System.Windows.Forms.NumericUpDown
        Me.LabelAusgleich = New System.Windows.Forms.Label
        Me.NumericUpDownAusgleich = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxSichtbar = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAusgleich, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ComboBoxTeil)
        Me.GroupBox1.Controls.Add(Me.LabelGröße)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownGröße)
        Me.GroupBox1.Controls.Add(Me.LabelAusgleich)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownAusgleich)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSichtbar)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kalenderschriften"
        '
        'ComboBoxTeil
        '
        Me.ComboBoxTeil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTeil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxTeil.Items.AddRange(New Object() {"Titel", "Monat", "Datum", "Wochentag", "Termine", "Feiertage", "Woche"})
        Me.ComboBoxTeil.Location = New System.Drawing.Point(8, 20)
        Me.ComboBoxTeil.Name = "ComboBoxTeil"
        Me.ComboBoxTeil.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxTeil.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ComboBoxTeil, "Der Textteil des Kalenders, der eingestellt wird")
        '
        'LabelGröße
        '
        Me.LabelGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelGröße.Location = New System.Drawing.Point(8, 52)
        Me.LabelGröße.Name = "LabelGröße"
        Me.LabelGröße.Size = New System.Drawing.Size(80, 16)
        Me.LabelGröße.TabIndex = 1
        Me.LabelGröße.Text = "Größe %"
        '
        'NumericUpDownGröße
        '
        Me.NumericUpDownGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownGröße.Location = New System.Drawing.Point(96, 50)
        Me.NumericUpDownGröße.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDownGröße.Name = "NumericUpDownGröße"
        Me.NumericUpDownGröße.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownGröße.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.NumericUpDownGröße, "Schriftgröße in Prozent der Rahmenhöhe")
        '
        'LabelAusgleich
        '
        Me.LabelAusgleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelAusgleich.Location = New System.Drawing.Point(8, 78)
        Me.LabelAusgleich.Name = "LabelAusgleich"
        Me.LabelAusgleich.Size = New System.Drawing.Size(80, 16)
        Me.LabelAusgleich.TabIndex = 3
        Me.LabelAusgleich.Text = "Ausgleich %"
        '
        'NumericUpDownAusgleich
        '
        Me.NumericUpDownAusgleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownAusgleich.Location = New System.Drawing.Point(96, 76)
        Me.NumericUpDownAusgleich.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownAusgleich.Name = "NumericUpDownAusgleich"
        Me.NumericUpDownAusgleich.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownAusgleich.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.NumericUpDownAusgleich, "Verschiebt den Text senkrecht, in Prozent der Höhe")
        '
        'CheckBoxSichtbar
        '
        Me.CheckBoxSichtbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxSichtbar.Location = New System.Drawing.Point(8, 102)
        Me.CheckBoxSichtbar.Name = "CheckBoxSichtbar"
        Me.CheckBoxSichtbar.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxSichtbar.TabIndex = 5
        Me.CheckBoxSichtbar.Text = "Anzeigen"
        '
        'FrmEinstKalenderSchrift
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstKalenderSchrift"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAusgleich, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxTeil As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGröße As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownGröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAusgleich As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAusgleich As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSichtbar As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
