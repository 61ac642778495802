<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstSchrift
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
        Me.ComboBoxSchriftart = New System.Windows.Forms.ComboBox
        Me.LabelGröße = New System.Windows.Forms.Label
        Me.NumericUpDownGröße = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxFett = New System.Windows.Forms.CheckBox
        Me.CheckBoxKursiv = New System.Windows.Forms.CheckBox
        Me.CheckBoxUnterstrichen = New System.Windows.Forms.CheckBox
        Me.CheckBoxDurchgestrichen = New System.Windows.Forms.CheckBox
        Me.ComboBoxHorizontal = New System.Windows.Forms.ComboBox
        Me.ComboBoxVertikal = New System.Windows.Forms.ComboBox
        Me.CheckBoxHöhe = New System.Windows.Forms.CheckBox
        Me.CheckBoxGefüllt = New System.Windows.Forms.CheckBox
        Me.CheckBoxKreis = New System.Windows.Forms.CheckBox
        Me.ComboBoxDrehung = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ComboBoxSchriftart)
        Me.GroupBox1.Controls.Add(Me.LabelGröße)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownGröße)
        Me.GroupBox1.Controls.Add(Me.CheckBoxFett)
        Me.GroupBox1.Controls.Add(Me.CheckBoxKursiv)
        Me.GroupBox1.Controls.Add(Me.CheckBoxUnterstrichen)
        Me.GroupBox1.Controls.Add(Me.CheckBoxDurchgestrichen)
        Me.GroupBox1.Controls.Add(Me.ComboBoxHorizontal)
        Me.GroupBox1.Controls.Add(Me.ComboBoxVertikal)
        Me.GroupBox1.Controls.Add(Me.CheckBoxHöhe)
        Me.GroupBox1.Controls.Add(Me.CheckBoxGefüllt)
        Me.GroupBox1.Controls.Add(Me.CheckBoxKreis)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDrehung)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 264)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schrift"
        '
        'ComboBoxSchriftart
        '
        Me.ComboBoxSchriftart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxSchriftart.Location = New System.Drawing.Point(8, 22)
        Me.ComboBoxSchriftart.MaxDropDownItems = 20
        Me.ComboBoxSchriftart.Name = "ComboBoxSchriftart"
        Me.ComboBoxSchriftart.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxSchriftart.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ComboBoxSchriftart, "Schriftart des markierten Textes")
        '
        'LabelGröße
        '
        Me.LabelGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelGröße.Location = New System.Drawing.Point(8, 50)
        Me.LabelGröße.Name = "LabelGröße"
        Me.LabelGröße.Size = New System.Drawing.Size(64, 16)
        Me.LabelGröße.Text = "Größe (pt)"
        '
        'NumericUpDownGröße
        '
        Me.NumericUpDownGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownGröße.Location = New System.Drawing.Point(80, 48)
        Me.NumericUpDownGröße.Name = "NumericUpDownGröße"
        Me.NumericUpDownGröße.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownGröße.TabIndex = 2
        Me.NumericUpDownGröße.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownGröße.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGröße.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.ToolTip1.SetToolTip(Me.NumericUpDownGröße, "Schriftgröße")
        '
        'CheckBoxFett
        '
        Me.CheckBoxFett.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxFett.Location = New System.Drawing.Point(8, 74)
        Me.CheckBoxFett.Name = "CheckBoxFett"
        Me.CheckBoxFett.Size = New System.Drawing.Size(64, 18)
        Me.CheckBoxFett.TabIndex = 3
        Me.CheckBoxFett.Text = "fett"
        '
        'CheckBoxKursiv
        '
        Me.CheckBoxKursiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxKursiv.Location = New System.Drawing.Point(80, 74)
        Me.CheckBoxKursiv.Name = "CheckBoxKursiv"
        Me.CheckBoxKursiv.Size = New System.Drawing.Size(64, 18)
        Me.CheckBoxKursiv.TabIndex = 4
        Me.CheckBoxKursiv.Text = "kursiv"
        '
        'CheckBoxUnterstrichen
        '
        Me.CheckBoxUnterstrichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxUnterstrichen.Location = New System.Drawing.Point(8, 94)
        Me.CheckBoxUnterstrichen.Name = "CheckBoxUnterstrichen"
        Me.CheckBoxUnterstrichen.Size = New System.Drawing.Size(72, 18)
        Me.CheckBoxUnterstrichen.TabIndex = 5
        Me.CheckBoxUnterstrichen.Text = "unterstr."
        Me.ToolTip1.SetToolTip(Me.CheckBoxUnterstrichen, "unterstrichen")
        '
        'CheckBoxDurchgestrichen
        '
        Me.CheckBoxDurchgestrichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxDurchgestrichen.Location = New System.Drawing.Point(80, 94)
        Me.CheckBoxDurchgestrichen.Name = "CheckBoxDurchgestrichen"
        Me.CheckBoxDurchgestrichen.Size = New System.Drawing.Size(68, 18)
        Me.CheckBoxDurchgestrichen.TabIndex = 6
        Me.CheckBoxDurchgestrichen.Text = "durchgestr."
        Me.ToolTip1.SetToolTip(Me.CheckBoxDurchgestrichen, "durchgestrichen")
        '
        'ComboBoxHorizontal
        '
        Me.ComboBoxHorizontal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxHorizontal.Location = New System.Drawing.Point(8, 118)
        Me.ComboBoxHorizontal.Name = "ComboBoxHorizontal"
        Me.ComboBoxHorizontal.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxHorizontal.TabIndex = 7
        Me.ComboBoxHorizontal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHorizontal.Items.AddRange(New Object() {"linksbündig", "zentriert", "rechtsbündig"})
        Me.ToolTip1.SetToolTip(Me.ComboBoxHorizontal, "Waagerechte Ausrichtung")
        '
        'ComboBoxVertikal
        '
        Me.ComboBoxVertikal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxVertikal.Location = New System.Drawing.Point(8, 144)
        Me.ComboBoxVertikal.Name = "ComboBoxVertikal"
        Me.ComboBoxVertikal.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxVertikal.TabIndex = 8
        Me.ComboBoxVertikal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVertikal.Items.AddRange(New Object() {"oben", "mittig", "unten"})
        Me.ToolTip1.SetToolTip(Me.ComboBoxVertikal, "Senkrechte Ausrichtung")
        '
        'CheckBoxHöhe
        '
        Me.CheckBoxHöhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxHöhe.Location = New System.Drawing.Point(8, 170)
        Me.CheckBoxHöhe.Name = "CheckBoxHöhe"
        Me.CheckBoxHöhe.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxHöhe.TabIndex = 9
        Me.CheckBoxHöhe.Text = "Größe nach Höhe"
        Me.ToolTip1.SetToolTip(Me.CheckBoxHöhe, "Die Schriftgröße folgt der Höhe des Rahmens")
        '
        'CheckBoxGefüllt
        '
        Me.CheckBoxGefüllt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxGefüllt.Location = New System.Drawing.Point(8, 190)
        Me.CheckBoxGefüllt.Name = "CheckBoxGefüllt"
        Me.CheckBoxGefüllt.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxGefüllt.TabIndex = 10
        Me.CheckBoxGefüllt.Text = "Rahmen füllen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxGefüllt, "Passt die Schrift an den Rahmen an")
        '
        'CheckBoxKreis
        '
        Me.CheckBoxKreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxKreis.Location = New System.Drawing.Point(8, 210)
        Me.CheckBoxKreis.Name = "CheckBoxKreis"
        Me.CheckBoxKreis.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxKreis.TabIndex = 11
        Me.CheckBoxKreis.Text = "kreisförmig"
        Me.ToolTip1.SetToolTip(Me.CheckBoxKreis, "Text im Kreis")
        '
        'ComboBoxDrehung
        '
        Me.ComboBoxDrehung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxDrehung.Location = New System.Drawing.Point(8, 232)
        Me.ComboBoxDrehung.Name = "ComboBoxDrehung"
        Me.ComboBoxDrehung.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxDrehung.TabIndex = 12
        Me.ComboBoxDrehung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDrehung.Items.AddRange(New Object() {"nicht gedreht", "90°", "180°", "270°"})
        Me.ToolTip1.SetToolTip(Me.ComboBoxDrehung, "Drehung in Schritten von 90 Grad")
        '
        'FrmEinstSchrift
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 280)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstSchrift"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboBoxSchriftart As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGröße As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownGröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxFett As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKursiv As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxUnterstrichen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDurchgestrichen As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxHorizontal As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVertikal As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxHöhe As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGefüllt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKreis As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxDrehung As System.Windows.Forms.ComboBox
End Class
