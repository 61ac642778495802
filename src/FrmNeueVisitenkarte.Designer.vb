<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNeueVisitenkarte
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNeueVisitenkarte))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBoxPreview = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBoxRound = New System.Windows.Forms.CheckBox
        Me.CheckBoxMemo = New System.Windows.Forms.CheckBox
        Me.RadioButtonMM = New System.Windows.Forms.RadioButton
        Me.RadioButtonInch = New System.Windows.Forms.RadioButton
        Me.CheckBoxImage = New System.Windows.Forms.CheckBox
        Me.ButtonAbbruch = New System.Windows.Forms.Button
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.NumericUpDownWidht = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBoxSize = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.NumericUpDownHeight = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.NumericUpDownTopbound = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownLeftBound = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.NumericUpDownCountY = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownCountX = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.NumericUpDownSpaceY = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownSpaceX = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBoxEtiketten = New System.Windows.Forms.GroupBox
        Me.ComboBoxEtiketten = New System.Windows.Forms.ComboBox
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownWidht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSize.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTopbound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLeftBound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCountY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCountX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSpaceY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSpaceX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEtiketten.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBoxPreview)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 176)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vorschau"
        '
        'PictureBoxPreview
        '
        Me.PictureBoxPreview.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPreview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxPreview.Location = New System.Drawing.Point(64, 16)
        Me.PictureBoxPreview.Name = "PictureBoxPreview"
        Me.PictureBoxPreview.Size = New System.Drawing.Size(120, 149)
        Me.PictureBoxPreview.TabIndex = 16
        Me.PictureBoxPreview.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxMemo)
        Me.GroupBox1.Controls.Add(Me.RadioButtonMM)
        Me.GroupBox1.Controls.Add(Me.RadioButtonInch)
        Me.GroupBox1.Controls.Add(Me.CheckBoxImage)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 80)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Einstellungen"
        '
        'CheckBoxRound
        '
        Me.CheckBoxRound.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRound.Location = New System.Drawing.Point(152, 359)
        Me.CheckBoxRound.Name = "CheckBoxRound"
        Me.CheckBoxRound.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxRound.TabIndex = 39
        Me.CheckBoxRound.Text = "Rund"
        '
        'CheckBoxMemo
        '
        Me.CheckBoxMemo.Checked = True
        Me.CheckBoxMemo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMemo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMemo.Location = New System.Drawing.Point(128, 48)
        Me.CheckBoxMemo.Name = "CheckBoxMemo"
        Me.CheckBoxMemo.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxMemo.TabIndex = 38
        Me.CheckBoxMemo.Text = "mit Textblock"
        '
        'RadioButtonMM
        '
        Me.RadioButtonMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonMM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonMM.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonMM.Name = "RadioButtonMM"
        Me.RadioButtonMM.Size = New System.Drawing.Size(90, 16)
        Me.RadioButtonMM.TabIndex = 36
        Me.RadioButtonMM.Text = "Millimeter"
        '
        'RadioButtonInch
        '
        Me.RadioButtonInch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonInch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonInch.Location = New System.Drawing.Point(16, 48)
        Me.RadioButtonInch.Name = "RadioButtonInch"
        Me.RadioButtonInch.Size = New System.Drawing.Size(90, 16)
        Me.RadioButtonInch.TabIndex = 37
        Me.RadioButtonInch.Text = "Inch"
        '
        'CheckBoxImage
        '
        Me.CheckBoxImage.Checked = True
        Me.CheckBoxImage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxImage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxImage.Location = New System.Drawing.Point(128, 24)
        Me.CheckBoxImage.Name = "CheckBoxImage"
        Me.CheckBoxImage.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxImage.TabIndex = 1
        Me.CheckBoxImage.Text = "mit Bild"
        '
        'ButtonAbbruch
        '
        Me.ButtonAbbruch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAbbruch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAbbruch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAbbruch.Location = New System.Drawing.Point(330, 456)
        Me.ButtonAbbruch.Name = "ButtonAbbruch"
        Me.ButtonAbbruch.Size = New System.Drawing.Size(88, 28)
        Me.ButtonAbbruch.TabIndex = 43
        Me.ButtonAbbruch.Text = "Abbruch"
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOk.Location = New System.Drawing.Point(424, 456)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(88, 28)
        Me.ButtonOk.TabIndex = 42
        Me.ButtonOk.Text = "Ok"
        '
        'NumericUpDownWidht
        '
        Me.NumericUpDownWidht.DecimalPlaces = 2
        Me.NumericUpDownWidht.Location = New System.Drawing.Point(94, 31)
        Me.NumericUpDownWidht.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidht.Name = "NumericUpDownWidht"
        Me.NumericUpDownWidht.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownWidht.TabIndex = 46
        Me.NumericUpDownWidht.Value = New Decimal(New Integer() {84, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Breite"
        '
        'GroupBoxSize
        '
        Me.GroupBoxSize.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxSize.Controls.Add(Me.PictureBox1)
        Me.GroupBoxSize.Controls.Add(Me.NumericUpDownHeight)
        Me.GroupBoxSize.Controls.Add(Me.NumericUpDownWidht)
        Me.GroupBoxSize.Controls.Add(Me.Label2)
        Me.GroupBoxSize.Controls.Add(Me.Label1)
        Me.GroupBoxSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBoxSize.Location = New System.Drawing.Point(24, 24)
        Me.GroupBoxSize.Name = "GroupBoxSize"
        Me.GroupBoxSize.Size = New System.Drawing.Size(240, 104)
        Me.GroupBoxSize.TabIndex = 48
        Me.GroupBoxSize.TabStop = False
        Me.GroupBoxSize.Text = "Größe"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(168, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(58, 56)
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = False
        '
        'NumericUpDownHeight
        '
        Me.NumericUpDownHeight.DecimalPlaces = 2
        Me.NumericUpDownHeight.Location = New System.Drawing.Point(94, 60)
        Me.NumericUpDownHeight.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownHeight.Name = "NumericUpDownHeight"
        Me.NumericUpDownHeight.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownHeight.TabIndex = 48
        Me.NumericUpDownHeight.Value = New Decimal(New Integer() {54, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Höhe"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownTopbound)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownLeftBound)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 104)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ränder zum Seitenrand"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(168, 31)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(58, 56)
        Me.PictureBox2.TabIndex = 54
        Me.PictureBox2.TabStop = False
        '
        'NumericUpDownTopbound
        '
        Me.NumericUpDownTopbound.DecimalPlaces = 2
        Me.NumericUpDownTopbound.Location = New System.Drawing.Point(102, 60)
        Me.NumericUpDownTopbound.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDownTopbound.Name = "NumericUpDownTopbound"
        Me.NumericUpDownTopbound.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownTopbound.TabIndex = 52
        Me.NumericUpDownTopbound.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownLeftBound
        '
        Me.NumericUpDownLeftBound.DecimalPlaces = 2
        Me.NumericUpDownLeftBound.Location = New System.Drawing.Point(102, 31)
        Me.NumericUpDownLeftBound.Name = "NumericUpDownLeftBound"
        Me.NumericUpDownLeftBound.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownLeftBound.TabIndex = 50
        Me.NumericUpDownLeftBound.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(24, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Oberer Rand"
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(24, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Linker Rand"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.NumericUpDownCountY)
        Me.GroupBox4.Controls.Add(Me.NumericUpDownCountX)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(272, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 104)
        Me.GroupBox4.TabIndex = 50
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Anzahl der Einzelausdrucke"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(168, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(58, 56)
        Me.PictureBox3.TabIndex = 54
        Me.PictureBox3.TabStop = False
        '
        'NumericUpDownCountY
        '
        Me.NumericUpDownCountY.Location = New System.Drawing.Point(110, 60)
        Me.NumericUpDownCountY.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownCountY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownCountY.Name = "NumericUpDownCountY"
        Me.NumericUpDownCountY.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownCountY.TabIndex = 52
        Me.NumericUpDownCountY.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDownCountX
        '
        Me.NumericUpDownCountX.Location = New System.Drawing.Point(110, 32)
        Me.NumericUpDownCountX.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownCountX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownCountX.Name = "NumericUpDownCountX"
        Me.NumericUpDownCountX.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownCountX.TabIndex = 50
        Me.NumericUpDownCountX.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(21, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 16)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Anzahl vertikal"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(21, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Anzahl horizontal"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownSpaceY)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownSpaceX)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(272, 144)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(240, 104)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Abstand zwischen den Einzelausdrucken"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(168, 31)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(58, 56)
        Me.PictureBox4.TabIndex = 54
        Me.PictureBox4.TabStop = False
        '
        'NumericUpDownSpaceY
        '
        Me.NumericUpDownSpaceY.DecimalPlaces = 2
        Me.NumericUpDownSpaceY.Location = New System.Drawing.Point(102, 60)
        Me.NumericUpDownSpaceY.Name = "NumericUpDownSpaceY"
        Me.NumericUpDownSpaceY.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownSpaceY.TabIndex = 52
        Me.NumericUpDownSpaceY.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownSpaceX
        '
        Me.NumericUpDownSpaceX.DecimalPlaces = 2
        Me.NumericUpDownSpaceX.Location = New System.Drawing.Point(102, 31)
        Me.NumericUpDownSpaceX.Name = "NumericUpDownSpaceX"
        Me.NumericUpDownSpaceX.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownSpaceX.TabIndex = 50
        Me.NumericUpDownSpaceX.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(21, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Horizontal"
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(21, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "Vertikal"
        '
        'GroupBoxEtiketten
        '
        Me.GroupBoxEtiketten.Controls.Add(Me.ComboBoxEtiketten)
        Me.GroupBoxEtiketten.Location = New System.Drawing.Point(24, 384)
        Me.GroupBoxEtiketten.Name = "GroupBoxEtiketten"
        Me.GroupBoxEtiketten.Size = New System.Drawing.Size(240, 56)
        Me.GroupBoxEtiketten.TabIndex = 52
        Me.GroupBoxEtiketten.TabStop = False
        Me.GroupBoxEtiketten.Text = "Standards"
        Me.GroupBoxEtiketten.Visible = False
        '
        'ComboBoxEtiketten
        '
        Me.ComboBoxEtiketten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEtiketten.ItemHeight = 13
        Me.ComboBoxEtiketten.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxEtiketten.Name = "ComboBoxEtiketten"
        Me.ComboBoxEtiketten.Size = New System.Drawing.Size(208, 21)
        Me.ComboBoxEtiketten.TabIndex = 0
        '
        'FrmNeueVisitenkarte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(538, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBoxRound)
        Me.Controls.Add(Me.GroupBoxEtiketten)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxSize)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonAbbruch)
        Me.Controls.Add(Me.ButtonOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmNeueVisitenkarte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Größeneinstellung"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDownWidht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSize.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTopbound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLeftBound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCountY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCountX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSpaceY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSpaceX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEtiketten.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPreview As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMM As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonInch As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAbbruch As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownWidht As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSize As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTopbound As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLeftBound As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCountY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCountX As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSpaceY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSpaceX As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxEtiketten As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxEtiketten As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxImage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMemo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRound As System.Windows.Forms.CheckBox
End Class
