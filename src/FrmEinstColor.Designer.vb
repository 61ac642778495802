<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstColor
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
        Me.CheckBoxSichtbar = New System.Windows.Forms.CheckBox
        Me.ComboBoxFarbart = New System.Windows.Forms.ComboBox
        Me.RadioButtonFarbe1 = New System.Windows.Forms.RadioButton
        Me.RadioButtonFarbe2 = New System.Windows.Forms.RadioButton
        Me.ButtonFarbe1 = New System.Windows.Forms.Button
        Me.ButtonFarbe2 = New System.Windows.Forms.Button
        Me.PictureBoxFarbwahl = New System.Windows.Forms.PictureBox
        Me.ComboBoxSchraffur = New System.Windows.Forms.ComboBox
        Me.PanelBildmuster = New System.Windows.Forms.Panel
        Me.PictureBoxBildmuster = New System.Windows.Forms.PictureBox
        Me.ButtonBilddatei = New System.Windows.Forms.Button
        Me.LabelGamma = New System.Windows.Forms.Label
        Me.NumericUpDownGamma = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxTransparent = New System.Windows.Forms.CheckBox
        Me.CheckBoxStretch = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.PanelBildmuster.SuspendLayout()
        CType(Me.PictureBoxFarbwahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBildmuster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CheckBoxSichtbar)
        Me.GroupBox1.Controls.Add(Me.ComboBoxFarbart)
        Me.GroupBox1.Controls.Add(Me.RadioButtonFarbe1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonFarbe2)
        Me.GroupBox1.Controls.Add(Me.ButtonFarbe1)
        Me.GroupBox1.Controls.Add(Me.ButtonFarbe2)
        Me.GroupBox1.Controls.Add(Me.PictureBoxFarbwahl)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSchraffur)
        Me.GroupBox1.Controls.Add(Me.PanelBildmuster)
        Me.GroupBox1.Controls.Add(Me.ButtonBilddatei)
        Me.GroupBox1.Controls.Add(Me.LabelGamma)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownGamma)
        Me.GroupBox1.Controls.Add(Me.CheckBoxTransparent)
        Me.GroupBox1.Controls.Add(Me.CheckBoxStretch)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 424)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Füllung"
        '
        'CheckBoxSichtbar
        '
        Me.CheckBoxSichtbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxSichtbar.Location = New System.Drawing.Point(8, 20)
        Me.CheckBoxSichtbar.Name = "CheckBoxSichtbar"
        Me.CheckBoxSichtbar.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxSichtbar.TabIndex = 0
        Me.CheckBoxSichtbar.Text = "sichtbar"
        '
        'ComboBoxFarbart
        '
        Me.ComboBoxFarbart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFarbart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxFarbart.Items.AddRange(New Object() {"Einfarbig", "Verlauf waagerecht", "Verlauf senkrecht", "Verlauf diagonal \", "Verlauf diagonal /", "Schraffur", "Bildmuster", "Verlauf zur Mitte"})
        Me.ComboBoxFarbart.Location = New System.Drawing.Point(8, 42)
        Me.ComboBoxFarbart.Name = "ComboBoxFarbart"
        Me.ComboBoxFarbart.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxFarbart.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboBoxFarbart, "Art der Färbung")
        '
        'RadioButtonFarbe1
        '
        Me.RadioButtonFarbe1.Checked = True
        Me.RadioButtonFarbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonFarbe1.Location = New System.Drawing.Point(8, 68)
        Me.RadioButtonFarbe1.Name = "RadioButtonFarbe1"
        Me.RadioButtonFarbe1.Size = New System.Drawing.Size(64, 18)
        Me.RadioButtonFarbe1.TabIndex = 2
        Me.RadioButtonFarbe1.TabStop = True
        Me.RadioButtonFarbe1.Text = "Farbe 1"
        Me.ToolTip1.SetToolTip(Me.RadioButtonFarbe1, "Die Farbtafel setzt die erste Farbe")
        '
        'RadioButtonFarbe2
        '
        Me.RadioButtonFarbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonFarbe2.Location = New System.Drawing.Point(80, 68)
        Me.RadioButtonFarbe2.Name = "RadioButtonFarbe2"
        Me.RadioButtonFarbe2.Size = New System.Drawing.Size(64, 18)
        Me.RadioButtonFarbe2.TabIndex = 3
        Me.RadioButtonFarbe2.Text = "Farbe 2"
        Me.ToolTip1.SetToolTip(Me.RadioButtonFarbe2, "Die Farbtafel setzt die zweite Farbe")
        '
        'ButtonFarbe1
        '
        Me.ButtonFarbe1.Location = New System.Drawing.Point(8, 88)
        Me.ButtonFarbe1.Name = "ButtonFarbe1"
        Me.ButtonFarbe1.Size = New System.Drawing.Size(64, 20)
        Me.ButtonFarbe1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ButtonFarbe1, "Erste Farbe frei wählen")
        '
        'ButtonFarbe2
        '
        Me.ButtonFarbe2.Location = New System.Drawing.Point(80, 88)
        Me.ButtonFarbe2.Name = "ButtonFarbe2"
        Me.ButtonFarbe2.Size = New System.Drawing.Size(64, 20)
        Me.ButtonFarbe2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ButtonFarbe2, "Zweite Farbe frei wählen")
        '
        'PictureBoxFarbwahl
        '
        Me.PictureBoxFarbwahl.Location = New System.Drawing.Point(20, 114)
        Me.PictureBoxFarbwahl.Name = "PictureBoxFarbwahl"
        Me.PictureBoxFarbwahl.Size = New System.Drawing.Size(112, 90)
        Me.PictureBoxFarbwahl.TabIndex = 6
        Me.PictureBoxFarbwahl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxFarbwahl, "Farbtafel")
        '
        'ComboBoxSchraffur
        '
        Me.ComboBoxSchraffur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchraffur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxSchraffur.Items.AddRange(New Object() {"Horizontal", "Vertical", "ForwardDiagonal", "BackwardDiagonal", "Cross", "DiagonalCross", "Percent05", "Percent10", "Percent20", "Percent25", "Percent30", "Percent40", "Percent50", "Percent60", "Percent70", "Percent75", "Percent80", "Percent90", "LightDownwardDiagonal", "LightUpwardDiagonal", "DarkDownwardDiagonal", "DarkUpwardDiagonal", "WideDownwardDiagonal", "WideUpwardDiagonal", "LightVertical", "LightHorizontal", "NarrowVertical", "NarrowHorizontal", "DarkVertical", "DarkHorizontal", "DashedDownwardDiagonal", "DashedUpwardDiagonal", "DashedHorizontal", "DashedVertical", "SmallConfetti", "LargeConfetti", "ZigZag", "Wave", "DiagonalBrick", "HorizontalBrick", "Weave", "Plaid", "Divot", "DottedGrid", "DottedDiamond", "Shingle", "Trellis", "Sphere", "SmallGrid", "SmallCheckerBoard", "LargeCheckerBoard", "OutlinedDiamond", "SolidDiamond"})
        Me.ComboBoxSchraffur.Location = New System.Drawing.Point(8, 210)
        Me.ComboBoxSchraffur.MaxDropDownItems = 20
        Me.ComboBoxSchraffur.Name = "ComboBoxSchraffur"
        Me.ComboBoxSchraffur.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxSchraffur.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ComboBoxSchraffur, "Schraffur")
        '
        'PanelBildmuster
        '
        Me.PanelBildmuster.AutoScroll = True
        Me.PanelBildmuster.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelBildmuster.Controls.Add(Me.PictureBoxBildmuster)
        Me.PanelBildmuster.Location = New System.Drawing.Point(8, 236)
        Me.PanelBildmuster.Name = "PanelBildmuster"
        Me.PanelBildmuster.Size = New System.Drawing.Size(136, 100)
        Me.PanelBildmuster.TabIndex = 8
        '
        'PictureBoxBildmuster
        '
        Me.PictureBoxBildmuster.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBildmuster.Name = "PictureBoxBildmuster"
        Me.PictureBoxBildmuster.Size = New System.Drawing.Size(132, 96)
        Me.PictureBoxBildmuster.TabIndex = 0
        Me.PictureBoxBildmuster.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxBildmuster, "Bildmuster")
        '
        'ButtonBilddatei
        '
        Me.ButtonBilddatei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonBilddatei.Location = New System.Drawing.Point(8, 342)
        Me.ButtonBilddatei.Name = "ButtonBilddatei"
        Me.ButtonBilddatei.Size = New System.Drawing.Size(136, 22)
        Me.ButtonBilddatei.TabIndex = 9
        Me.ButtonBilddatei.Text = "Bilddatei ..."
        Me.ToolTip1.SetToolTip(Me.ButtonBilddatei, "Ein eigenes Bild als Muster")
        '
        'LabelGamma
        '
        Me.LabelGamma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelGamma.Location = New System.Drawing.Point(8, 372)
        Me.LabelGamma.Name = "LabelGamma"
        Me.LabelGamma.Size = New System.Drawing.Size(64, 16)
        Me.LabelGamma.Text = "Gamma"
        '
        'NumericUpDownGamma
        '
        Me.NumericUpDownGamma.DecimalPlaces = 1
        Me.NumericUpDownGamma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownGamma.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownGamma.Location = New System.Drawing.Point(80, 370)
        Me.NumericUpDownGamma.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownGamma.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownGamma.Name = "NumericUpDownGamma"
        Me.NumericUpDownGamma.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownGamma.TabIndex = 10
        Me.NumericUpDownGamma.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ToolTip1.SetToolTip(Me.NumericUpDownGamma, "Helligkeit des Bildmusters")
        '
        'CheckBoxTransparent
        '
        Me.CheckBoxTransparent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxTransparent.Location = New System.Drawing.Point(8, 398)
        Me.CheckBoxTransparent.Name = "CheckBoxTransparent"
        Me.CheckBoxTransparent.Size = New System.Drawing.Size(72, 18)
        Me.CheckBoxTransparent.TabIndex = 11
        Me.CheckBoxTransparent.Text = "transparent"
        Me.ToolTip1.SetToolTip(Me.CheckBoxTransparent, "Die Farbe oben links im Bild wird durchsichtig")
        '
        'CheckBoxStretch
        '
        Me.CheckBoxStretch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxStretch.Location = New System.Drawing.Point(84, 398)
        Me.CheckBoxStretch.Name = "CheckBoxStretch"
        Me.CheckBoxStretch.Size = New System.Drawing.Size(64, 18)
        Me.CheckBoxStretch.TabIndex = 12
        Me.CheckBoxStretch.Text = "strecken"
        Me.ToolTip1.SetToolTip(Me.CheckBoxStretch, "Das Bild auf die Größe des Rahmens strecken")
        '
        'FrmEinstColor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstColor"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelBildmuster.ResumeLayout(False)
        CType(Me.PictureBoxFarbwahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBildmuster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGamma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxSichtbar As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxFarbart As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonFarbe1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFarbe2 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonFarbe1 As System.Windows.Forms.Button
    Friend WithEvents ButtonFarbe2 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxFarbwahl As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxSchraffur As System.Windows.Forms.ComboBox
    Friend WithEvents PanelBildmuster As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBildmuster As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBilddatei As System.Windows.Forms.Button
    Friend WithEvents LabelGamma As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownGamma As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxTransparent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStretch As System.Windows.Forms.CheckBox
End Class
