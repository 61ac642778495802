<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptionen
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageHolidays = New System.Windows.Forms.TabPage
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.TextBoxOwn5 = New System.Windows.Forms.TextBox
        Me.TextBoxOwn4 = New System.Windows.Forms.TextBox
        Me.CheckBoxOwn5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOwn4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxTagDerDtEinheit = New System.Windows.Forms.CheckBox
        Me.TextBoxOwn3 = New System.Windows.Forms.TextBox
        Me.TextBoxOwn2 = New System.Windows.Forms.TextBox
        Me.TextBoxOwn1 = New System.Windows.Forms.TextBox
        Me.CheckBoxOwn3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOwn2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOwn1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4Advent = New System.Windows.Forms.CheckBox
        Me.CheckBox3Advent = New System.Windows.Forms.CheckBox
        Me.CheckBox2Advent = New System.Windows.Forms.CheckBox
        Me.CheckBox1Advent = New System.Windows.Forms.CheckBox
        Me.CheckBoxBußUndBettag = New System.Windows.Forms.CheckBox
        Me.CheckBoxFronleichnam = New System.Windows.Forms.CheckBox
        Me.CheckBoxMuttertag = New System.Windows.Forms.CheckBox
        Me.CheckBoxPfingstmontag = New System.Windows.Forms.CheckBox
        Me.CheckBoxPfingstsonntag = New System.Windows.Forms.CheckBox
        Me.CheckBoxChristiHimmelfahrt = New System.Windows.Forms.CheckBox
        Me.CheckBoxWeisserSonntag = New System.Windows.Forms.CheckBox
        Me.CheckBoxOstermontag = New System.Windows.Forms.CheckBox
        Me.CheckBoxOstersonntag = New System.Windows.Forms.CheckBox
        Me.CheckBoxKarfreitag = New System.Windows.Forms.CheckBox
        Me.CheckBoxAschermittwoch = New System.Windows.Forms.CheckBox
        Me.CheckBoxRosenmontag = New System.Windows.Forms.CheckBox
        Me.CheckBoxSilvester = New System.Windows.Forms.CheckBox
        Me.CheckBox2Weihnachtsfeiertag = New System.Windows.Forms.CheckBox
        Me.CheckBox1Weihnachtsfeiertag = New System.Windows.Forms.CheckBox
        Me.CheckBoxHlAbende = New System.Windows.Forms.CheckBox
        Me.CheckBoxAllerheiligen = New System.Windows.Forms.CheckBox
        Me.CheckBoxReformationstag = New System.Windows.Forms.CheckBox
        Me.CheckBoxMariaHimmelfahrt = New System.Windows.Forms.CheckBox
        Me.CheckBoxMaifeiertag = New System.Windows.Forms.CheckBox
        Me.CheckBoxValentinstag = New System.Windows.Forms.CheckBox
        Me.CheckBoxHlDreiKönige = New System.Windows.Forms.CheckBox
        Me.ComboBoxLand = New System.Windows.Forms.ComboBox
        Me.CheckBoxNeujahr = New System.Windows.Forms.CheckBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TabPageAllgemein = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBoxSprache = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPageDatabase = New System.Windows.Forms.TabPage
        Me.GroupBoxDataCaption = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxCaption = New System.Windows.Forms.TextBox
        Me.ListBoxCaption = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPageHolidays.SuspendLayout()
        Me.TabPageAllgemein.SuspendLayout()
        Me.TabPageDatabase.SuspendLayout()
        Me.GroupBoxDataCaption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageHolidays)
        Me.TabControl1.Controls.Add(Me.TabPageAllgemein)
        Me.TabControl1.Controls.Add(Me.TabPageDatabase)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(58, 18)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(526, 412)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageHolidays
        '
        Me.TabPageHolidays.BackColor = System.Drawing.Color.FromArgb(224, 223, 227)
        Me.TabPageHolidays.Controls.Add(Me.DateTimePicker5)
        Me.TabPageHolidays.Controls.Add(Me.DateTimePicker4)
        Me.TabPageHolidays.Controls.Add(Me.DateTimePicker3)
        Me.TabPageHolidays.Controls.Add(Me.DateTimePicker2)
        Me.TabPageHolidays.Controls.Add(Me.TextBoxOwn5)
        Me.TabPageHolidays.Controls.Add(Me.TextBoxOwn4)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOwn5)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOwn4)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxTagDerDtEinheit)
        Me.TabPageHolidays.Controls.Add(Me.TextBoxOwn3)
        Me.TabPageHolidays.Controls.Add(Me.TextBoxOwn2)
        Me.TabPageHolidays.Controls.Add(Me.TextBoxOwn1)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOwn3)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOwn2)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOwn1)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox4Advent)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox3Advent)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox2Advent)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox1Advent)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxBußUndBettag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxFronleichnam)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxMuttertag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxPfingstmontag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxPfingstsonntag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxChristiHimmelfahrt)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxWeisserSonntag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOstermontag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxOstersonntag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxKarfreitag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxAschermittwoch)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxRosenmontag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxSilvester)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox2Weihnachtsfeiertag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBox1Weihnachtsfeiertag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxHlAbende)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxAllerheiligen)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxReformationstag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxMariaHimmelfahrt)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxMaifeiertag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxValentinstag)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxHlDreiKönige)
        Me.TabPageHolidays.Controls.Add(Me.ComboBoxLand)
        Me.TabPageHolidays.Controls.Add(Me.CheckBoxNeujahr)
        Me.TabPageHolidays.Controls.Add(Me.DateTimePicker1)
        Me.TabPageHolidays.Location = New System.Drawing.Point(4, 22)
        Me.TabPageHolidays.Name = "TabPageHolidays"
        Me.TabPageHolidays.Size = New System.Drawing.Size(518, 386)
        Me.TabPageHolidays.TabIndex = 1
        Me.TabPageHolidays.Text = "Feiertage"
        Me.TabPageHolidays.UseVisualStyleBackColor = True
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.CustomFormat = "dd.MM."
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(448, 294)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker5.TabIndex = 45
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CustomFormat = "dd.MM."
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(448, 270)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker4.TabIndex = 44
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "dd.MM."
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(448, 246)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker3.TabIndex = 43
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd.MM."
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(448, 222)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker2.TabIndex = 42
        '
        'TextBoxOwn5
        '
        Me.TextBoxOwn5.Location = New System.Drawing.Point(368, 294)
        Me.TextBoxOwn5.Name = "TextBoxOwn5"
        Me.TextBoxOwn5.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOwn5.TabIndex = 41
        '
        'TextBoxOwn4
        '
        Me.TextBoxOwn4.Location = New System.Drawing.Point(368, 270)
        Me.TextBoxOwn4.Name = "TextBoxOwn4"
        Me.TextBoxOwn4.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOwn4.TabIndex = 40
        '
        'CheckBoxOwn5
        '
        Me.CheckBoxOwn5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOwn5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxOwn5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOwn5.Location = New System.Drawing.Point(352, 296)
        Me.CheckBoxOwn5.Name = "CheckBoxOwn5"
        Me.CheckBoxOwn5.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxOwn5.TabIndex = 39
        Me.CheckBoxOwn5.Text = "New Year"
        Me.CheckBoxOwn5.UseVisualStyleBackColor = False
        '
        'CheckBoxOwn4
        '
        Me.CheckBoxOwn4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOwn4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxOwn4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOwn4.Location = New System.Drawing.Point(352, 272)
        Me.CheckBoxOwn4.Name = "CheckBoxOwn4"
        Me.CheckBoxOwn4.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxOwn4.TabIndex = 38
        Me.CheckBoxOwn4.Text = "New Year"
        Me.CheckBoxOwn4.UseVisualStyleBackColor = False
        '
        'CheckBoxTagDerDtEinheit
        '
        Me.CheckBoxTagDerDtEinheit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTagDerDtEinheit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxTagDerDtEinheit.Location = New System.Drawing.Point(184, 224)
        Me.CheckBoxTagDerDtEinheit.Name = "CheckBoxTagDerDtEinheit"
        Me.CheckBoxTagDerDtEinheit.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxTagDerDtEinheit.TabIndex = 37
        Me.CheckBoxTagDerDtEinheit.Text = "Tag der dt. Einheit"
        Me.CheckBoxTagDerDtEinheit.UseVisualStyleBackColor = False
        '
        'TextBoxOwn3
        '
        Me.TextBoxOwn3.Location = New System.Drawing.Point(368, 246)
        Me.TextBoxOwn3.Name = "TextBoxOwn3"
        Me.TextBoxOwn3.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOwn3.TabIndex = 33
        '
        'TextBoxOwn2
        '
        Me.TextBoxOwn2.Location = New System.Drawing.Point(368, 222)
        Me.TextBoxOwn2.Name = "TextBoxOwn2"
        Me.TextBoxOwn2.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOwn2.TabIndex = 32
        '
        'TextBoxOwn1
        '
        Me.TextBoxOwn1.Location = New System.Drawing.Point(368, 198)
        Me.TextBoxOwn1.Name = "TextBoxOwn1"
        Me.TextBoxOwn1.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxOwn1.TabIndex = 31
        '
        'CheckBoxOwn3
        '
        Me.CheckBoxOwn3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOwn3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxOwn3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOwn3.Location = New System.Drawing.Point(352, 248)
        Me.CheckBoxOwn3.Name = "CheckBoxOwn3"
        Me.CheckBoxOwn3.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxOwn3.TabIndex = 30
        Me.CheckBoxOwn3.Text = "New Year"
        Me.CheckBoxOwn3.UseVisualStyleBackColor = False
        '
        'CheckBoxOwn2
        '
        Me.CheckBoxOwn2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOwn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxOwn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOwn2.Location = New System.Drawing.Point(352, 224)
        Me.CheckBoxOwn2.Name = "CheckBoxOwn2"
        Me.CheckBoxOwn2.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxOwn2.TabIndex = 29
        Me.CheckBoxOwn2.Text = "New Year"
        Me.CheckBoxOwn2.UseVisualStyleBackColor = False
        '
        'CheckBoxOwn1
        '
        Me.CheckBoxOwn1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOwn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBoxOwn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOwn1.Location = New System.Drawing.Point(352, 200)
        Me.CheckBoxOwn1.Name = "CheckBoxOwn1"
        Me.CheckBoxOwn1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxOwn1.TabIndex = 28
        Me.CheckBoxOwn1.UseVisualStyleBackColor = False
        '
        'CheckBox4Advent
        '
        Me.CheckBox4Advent.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4Advent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4Advent.Location = New System.Drawing.Point(352, 81)
        Me.CheckBox4Advent.Name = "CheckBox4Advent"
        Me.CheckBox4Advent.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox4Advent.TabIndex = 27
        Me.CheckBox4Advent.Text = "4. Advent"
        Me.CheckBox4Advent.UseVisualStyleBackColor = False
        '
        'CheckBox3Advent
        '
        Me.CheckBox3Advent.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3Advent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3Advent.Location = New System.Drawing.Point(352, 57)
        Me.CheckBox3Advent.Name = "CheckBox3Advent"
        Me.CheckBox3Advent.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox3Advent.TabIndex = 26
        Me.CheckBox3Advent.Text = "3. Advent"
        Me.CheckBox3Advent.UseVisualStyleBackColor = False
        '
        'CheckBox2Advent
        '
        Me.CheckBox2Advent.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2Advent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2Advent.Location = New System.Drawing.Point(184, 297)
        Me.CheckBox2Advent.Name = "CheckBox2Advent"
        Me.CheckBox2Advent.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox2Advent.TabIndex = 25
        Me.CheckBox2Advent.Text = "2. Advent"
        Me.CheckBox2Advent.UseVisualStyleBackColor = False
        '
        'CheckBox1Advent
        '
        Me.CheckBox1Advent.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1Advent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1Advent.Location = New System.Drawing.Point(184, 273)
        Me.CheckBox1Advent.Name = "CheckBox1Advent"
        Me.CheckBox1Advent.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox1Advent.TabIndex = 24
        Me.CheckBox1Advent.Text = "1. Advent"
        Me.CheckBox1Advent.UseVisualStyleBackColor = False
        '
        'CheckBoxBußUndBettag
        '
        Me.CheckBoxBußUndBettag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxBußUndBettag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxBußUndBettag.Location = New System.Drawing.Point(184, 249)
        Me.CheckBoxBußUndBettag.Name = "CheckBoxBußUndBettag"
        Me.CheckBoxBußUndBettag.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxBußUndBettag.TabIndex = 23
        Me.CheckBoxBußUndBettag.Text = "Buß- und Bettag"
        Me.CheckBoxBußUndBettag.UseVisualStyleBackColor = False
        '
        'CheckBoxFronleichnam
        '
        Me.CheckBoxFronleichnam.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFronleichnam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxFronleichnam.Location = New System.Drawing.Point(184, 128)
        Me.CheckBoxFronleichnam.Name = "CheckBoxFronleichnam"
        Me.CheckBoxFronleichnam.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxFronleichnam.TabIndex = 22
        Me.CheckBoxFronleichnam.Text = "Fronleichnam"
        Me.CheckBoxFronleichnam.UseVisualStyleBackColor = False
        '
        'CheckBoxMuttertag
        '
        Me.CheckBoxMuttertag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMuttertag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMuttertag.Location = New System.Drawing.Point(16, 296)
        Me.CheckBoxMuttertag.Name = "CheckBoxMuttertag"
        Me.CheckBoxMuttertag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxMuttertag.TabIndex = 21
        Me.CheckBoxMuttertag.Text = "Muttertag"
        Me.CheckBoxMuttertag.UseVisualStyleBackColor = False
        '
        'CheckBoxPfingstmontag
        '
        Me.CheckBoxPfingstmontag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPfingstmontag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPfingstmontag.Location = New System.Drawing.Point(184, 104)
        Me.CheckBoxPfingstmontag.Name = "CheckBoxPfingstmontag"
        Me.CheckBoxPfingstmontag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxPfingstmontag.TabIndex = 20
        Me.CheckBoxPfingstmontag.Text = "Pfingstmontag"
        Me.CheckBoxPfingstmontag.UseVisualStyleBackColor = False
        '
        'CheckBoxPfingstsonntag
        '
        Me.CheckBoxPfingstsonntag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPfingstsonntag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPfingstsonntag.Location = New System.Drawing.Point(184, 80)
        Me.CheckBoxPfingstsonntag.Name = "CheckBoxPfingstsonntag"
        Me.CheckBoxPfingstsonntag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxPfingstsonntag.TabIndex = 19
        Me.CheckBoxPfingstsonntag.Text = "Pfingssonntag"
        Me.CheckBoxPfingstsonntag.UseVisualStyleBackColor = False
        '
        'CheckBoxChristiHimmelfahrt
        '
        Me.CheckBoxChristiHimmelfahrt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxChristiHimmelfahrt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxChristiHimmelfahrt.Location = New System.Drawing.Point(184, 56)
        Me.CheckBoxChristiHimmelfahrt.Name = "CheckBoxChristiHimmelfahrt"
        Me.CheckBoxChristiHimmelfahrt.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxChristiHimmelfahrt.TabIndex = 18
        Me.CheckBoxChristiHimmelfahrt.Text = "Christi Himmelfahrt"
        Me.CheckBoxChristiHimmelfahrt.UseVisualStyleBackColor = False
        '
        'CheckBoxWeisserSonntag
        '
        Me.CheckBoxWeisserSonntag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeisserSonntag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxWeisserSonntag.Location = New System.Drawing.Point(16, 248)
        Me.CheckBoxWeisserSonntag.Name = "CheckBoxWeisserSonntag"
        Me.CheckBoxWeisserSonntag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxWeisserSonntag.TabIndex = 17
        Me.CheckBoxWeisserSonntag.Text = "Weißer Sonntag"
        Me.CheckBoxWeisserSonntag.UseVisualStyleBackColor = False
        '
        'CheckBoxOstermontag
        '
        Me.CheckBoxOstermontag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOstermontag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOstermontag.Location = New System.Drawing.Point(16, 223)
        Me.CheckBoxOstermontag.Name = "CheckBoxOstermontag"
        Me.CheckBoxOstermontag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxOstermontag.TabIndex = 16
        Me.CheckBoxOstermontag.Text = "Ostermontag"
        Me.CheckBoxOstermontag.UseVisualStyleBackColor = False
        '
        'CheckBoxOstersonntag
        '
        Me.CheckBoxOstersonntag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOstersonntag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOstersonntag.Location = New System.Drawing.Point(16, 199)
        Me.CheckBoxOstersonntag.Name = "CheckBoxOstersonntag"
        Me.CheckBoxOstersonntag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxOstersonntag.TabIndex = 15
        Me.CheckBoxOstersonntag.Text = "Ostersonntag"
        Me.CheckBoxOstersonntag.UseVisualStyleBackColor = False
        '
        'CheckBoxKarfreitag
        '
        Me.CheckBoxKarfreitag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKarfreitag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKarfreitag.Location = New System.Drawing.Point(16, 176)
        Me.CheckBoxKarfreitag.Name = "CheckBoxKarfreitag"
        Me.CheckBoxKarfreitag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxKarfreitag.TabIndex = 14
        Me.CheckBoxKarfreitag.Text = "Karfreitag"
        Me.CheckBoxKarfreitag.UseVisualStyleBackColor = False
        '
        'CheckBoxAschermittwoch
        '
        Me.CheckBoxAschermittwoch.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAschermittwoch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxAschermittwoch.Location = New System.Drawing.Point(16, 152)
        Me.CheckBoxAschermittwoch.Name = "CheckBoxAschermittwoch"
        Me.CheckBoxAschermittwoch.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxAschermittwoch.TabIndex = 13
        Me.CheckBoxAschermittwoch.Text = "Aschermittwoch"
        Me.CheckBoxAschermittwoch.UseVisualStyleBackColor = False
        '
        'CheckBoxRosenmontag
        '
        Me.CheckBoxRosenmontag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxRosenmontag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRosenmontag.Location = New System.Drawing.Point(16, 128)
        Me.CheckBoxRosenmontag.Name = "CheckBoxRosenmontag"
        Me.CheckBoxRosenmontag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxRosenmontag.TabIndex = 12
        Me.CheckBoxRosenmontag.Text = "Rosenmontag"
        Me.CheckBoxRosenmontag.UseVisualStyleBackColor = False
        '
        'CheckBoxSilvester
        '
        Me.CheckBoxSilvester.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSilvester.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxSilvester.Location = New System.Drawing.Point(352, 174)
        Me.CheckBoxSilvester.Name = "CheckBoxSilvester"
        Me.CheckBoxSilvester.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxSilvester.TabIndex = 11
        Me.CheckBoxSilvester.Text = "Silvester"
        Me.CheckBoxSilvester.UseVisualStyleBackColor = False
        '
        'CheckBox2Weihnachtsfeiertag
        '
        Me.CheckBox2Weihnachtsfeiertag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2Weihnachtsfeiertag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2Weihnachtsfeiertag.Location = New System.Drawing.Point(352, 150)
        Me.CheckBox2Weihnachtsfeiertag.Name = "CheckBox2Weihnachtsfeiertag"
        Me.CheckBox2Weihnachtsfeiertag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBox2Weihnachtsfeiertag.TabIndex = 10
        Me.CheckBox2Weihnachtsfeiertag.Text = "2. Weihnachtsfeiertag"
        Me.CheckBox2Weihnachtsfeiertag.UseVisualStyleBackColor = False
        '
        'CheckBox1Weihnachtsfeiertag
        '
        Me.CheckBox1Weihnachtsfeiertag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1Weihnachtsfeiertag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1Weihnachtsfeiertag.Location = New System.Drawing.Point(352, 128)
        Me.CheckBox1Weihnachtsfeiertag.Name = "CheckBox1Weihnachtsfeiertag"
        Me.CheckBox1Weihnachtsfeiertag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBox1Weihnachtsfeiertag.TabIndex = 9
        Me.CheckBox1Weihnachtsfeiertag.Text = "1. Weihnachtsfeiertag"
        Me.CheckBox1Weihnachtsfeiertag.UseVisualStyleBackColor = False
        '
        'CheckBoxHlAbende
        '
        Me.CheckBoxHlAbende.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxHlAbende.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxHlAbende.Location = New System.Drawing.Point(352, 104)
        Me.CheckBoxHlAbende.Name = "CheckBoxHlAbende"
        Me.CheckBoxHlAbende.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxHlAbende.TabIndex = 8
        Me.CheckBoxHlAbende.Text = "Heilig Abend"
        Me.CheckBoxHlAbende.UseVisualStyleBackColor = False
        '
        'CheckBoxAllerheiligen
        '
        Me.CheckBoxAllerheiligen.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAllerheiligen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxAllerheiligen.Location = New System.Drawing.Point(184, 199)
        Me.CheckBoxAllerheiligen.Name = "CheckBoxAllerheiligen"
        Me.CheckBoxAllerheiligen.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxAllerheiligen.TabIndex = 7
        Me.CheckBoxAllerheiligen.Text = "Allerheiligen"
        Me.CheckBoxAllerheiligen.UseVisualStyleBackColor = False
        '
        'CheckBoxReformationstag
        '
        Me.CheckBoxReformationstag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxReformationstag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxReformationstag.Location = New System.Drawing.Point(184, 174)
        Me.CheckBoxReformationstag.Name = "CheckBoxReformationstag"
        Me.CheckBoxReformationstag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxReformationstag.TabIndex = 6
        Me.CheckBoxReformationstag.Text = "Reformationstag"
        Me.CheckBoxReformationstag.UseVisualStyleBackColor = False
        '
        'CheckBoxMariaHimmelfahrt
        '
        Me.CheckBoxMariaHimmelfahrt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMariaHimmelfahrt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMariaHimmelfahrt.Location = New System.Drawing.Point(184, 150)
        Me.CheckBoxMariaHimmelfahrt.Name = "CheckBoxMariaHimmelfahrt"
        Me.CheckBoxMariaHimmelfahrt.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxMariaHimmelfahrt.TabIndex = 5
        Me.CheckBoxMariaHimmelfahrt.Text = "Maria Himmelfahrt"
        Me.CheckBoxMariaHimmelfahrt.UseVisualStyleBackColor = False
        '
        'CheckBoxMaifeiertag
        '
        Me.CheckBoxMaifeiertag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMaifeiertag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMaifeiertag.Location = New System.Drawing.Point(16, 272)
        Me.CheckBoxMaifeiertag.Name = "CheckBoxMaifeiertag"
        Me.CheckBoxMaifeiertag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxMaifeiertag.TabIndex = 4
        Me.CheckBoxMaifeiertag.Text = "Maifeiertag"
        Me.CheckBoxMaifeiertag.UseVisualStyleBackColor = False
        '
        'CheckBoxValentinstag
        '
        Me.CheckBoxValentinstag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxValentinstag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxValentinstag.Location = New System.Drawing.Point(16, 104)
        Me.CheckBoxValentinstag.Name = "CheckBoxValentinstag"
        Me.CheckBoxValentinstag.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxValentinstag.TabIndex = 3
        Me.CheckBoxValentinstag.Text = "Valentinstag"
        Me.CheckBoxValentinstag.UseVisualStyleBackColor = False
        '
        'CheckBoxHlDreiKönige
        '
        Me.CheckBoxHlDreiKönige.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxHlDreiKönige.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxHlDreiKönige.Location = New System.Drawing.Point(16, 80)
        Me.CheckBoxHlDreiKönige.Name = "CheckBoxHlDreiKönige"
        Me.CheckBoxHlDreiKönige.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxHlDreiKönige.TabIndex = 2
        Me.CheckBoxHlDreiKönige.Text = "Heilige drei Könige"
        Me.CheckBoxHlDreiKönige.UseVisualStyleBackColor = False
        '
        'ComboBoxLand
        '
        Me.ComboBoxLand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLand.ItemHeight = 13
        Me.ComboBoxLand.Items.AddRange(New Object() {"Länderwahl", "Baden-Württemberg", "Bayern", "Berlin", "Brandenburg", "Bremen", "Hamburg", "Hessen", "Mecklenburg-Vorpommern", "Niedersachsen", "Nordrhein-Westfalen", "Rheinland-Pfalz", "Saarland", "Sachsen", "Sachsen-Anhalt", "Schleswig-Holstein", "Thüringen", "Österreich"})
        Me.ComboBoxLand.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxLand.Name = "ComboBoxLand"
        Me.ComboBoxLand.Size = New System.Drawing.Size(488, 21)
        Me.ComboBoxLand.TabIndex = 1
        '
        'CheckBoxNeujahr
        '
        Me.CheckBoxNeujahr.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNeujahr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxNeujahr.Location = New System.Drawing.Point(16, 56)
        Me.CheckBoxNeujahr.Name = "CheckBoxNeujahr"
        Me.CheckBoxNeujahr.Size = New System.Drawing.Size(152, 18)
        Me.CheckBoxNeujahr.TabIndex = 0
        Me.CheckBoxNeujahr.Text = "Neujahr"
        Me.CheckBoxNeujahr.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd.MM."
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(448, 198)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'TabPageAllgemein
        '
        Me.TabPageAllgemein.BackColor = System.Drawing.Color.FromArgb(224, 223, 227)
        Me.TabPageAllgemein.Controls.Add(Me.Label3)
        Me.TabPageAllgemein.Controls.Add(Me.ComboBoxSprache)
        Me.TabPageAllgemein.Controls.Add(Me.Label2)
        Me.TabPageAllgemein.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAllgemein.Name = "TabPageAllgemein"
        Me.TabPageAllgemein.Size = New System.Drawing.Size(518, 386)
        Me.TabPageAllgemein.TabIndex = 2
        Me.TabPageAllgemein.Text = "Sprache"
        Me.TabPageAllgemein.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(288, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Erfordert Neustart des Programms"
        '
        'ComboBoxSprache
        '
        Me.ComboBoxSprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSprache.ItemHeight = 13
        Me.ComboBoxSprache.Items.AddRange(New Object() {"Standard", "Deutsch", "Deutsch - Österreich"})
        Me.ComboBoxSprache.Location = New System.Drawing.Point(128, 20)
        Me.ComboBoxSprache.Name = "ComboBoxSprache"
        Me.ComboBoxSprache.Size = New System.Drawing.Size(144, 21)
        Me.ComboBoxSprache.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Sprache"
        '
        'TabPageDatabase
        '
        Me.TabPageDatabase.BackColor = System.Drawing.Color.FromArgb(224, 223, 227)
        Me.TabPageDatabase.Controls.Add(Me.GroupBoxDataCaption)
        Me.TabPageDatabase.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDatabase.Name = "TabPageDatabase"
        Me.TabPageDatabase.Size = New System.Drawing.Size(518, 386)
        Me.TabPageDatabase.TabIndex = 0
        Me.TabPageDatabase.Text = "Datenbank"
        Me.TabPageDatabase.UseVisualStyleBackColor = True
        '
        'GroupBoxDataCaption
        '
        Me.GroupBoxDataCaption.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxDataCaption.Controls.Add(Me.Label1)
        Me.GroupBoxDataCaption.Controls.Add(Me.TextBoxCaption)
        Me.GroupBoxDataCaption.Controls.Add(Me.ListBoxCaption)
        Me.GroupBoxDataCaption.Location = New System.Drawing.Point(16, 24)
        Me.GroupBoxDataCaption.Name = "GroupBoxDataCaption"
        Me.GroupBoxDataCaption.Size = New System.Drawing.Size(480, 280)
        Me.GroupBoxDataCaption.TabIndex = 0
        Me.GroupBoxDataCaption.TabStop = False
        Me.GroupBoxDataCaption.Text = "Überschriften"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(224, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 21)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Neu Bezeichnung (ohne Leerzeichen)"
        '
        'TextBoxCaption
        '
        Me.TextBoxCaption.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxCaption.Enabled = False
        Me.TextBoxCaption.Location = New System.Drawing.Point(224, 152)
        Me.TextBoxCaption.MaxLength = 20
        Me.TextBoxCaption.Name = "TextBoxCaption"
        Me.TextBoxCaption.Size = New System.Drawing.Size(232, 20)
        Me.TextBoxCaption.TabIndex = 1
        '
        'ListBoxCaption
        '
        Me.ListBoxCaption.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBoxCaption.Location = New System.Drawing.Point(24, 40)
        Me.ListBoxCaption.Name = "ListBoxCaption"
        Me.ListBoxCaption.Size = New System.Drawing.Size(168, 134)
        Me.ListBoxCaption.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.ButtonOk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 357)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 55)
        Me.Panel1.TabIndex = 1
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOk.Location = New System.Drawing.Point(424, 16)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(80, 24)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "Ok"
        '
        'FrmOptionen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(526, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmOptionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optionen"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageHolidays.ResumeLayout(False)
        Me.TabPageHolidays.PerformLayout()
        Me.TabPageAllgemein.ResumeLayout(False)
        Me.TabPageDatabase.ResumeLayout(False)
        Me.GroupBoxDataCaption.ResumeLayout(False)
        Me.GroupBoxDataCaption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents TabPageDatabase As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxDataCaption As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxCaption As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxCaption As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPageHolidays As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxNeujahr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxLand As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxHlDreiKönige As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxValentinstag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMaifeiertag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMariaHimmelfahrt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReformationstag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAllerheiligen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHlAbende As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1Weihnachtsfeiertag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2Weihnachtsfeiertag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSilvester As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRosenmontag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAschermittwoch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKarfreitag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOstersonntag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOstermontag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeisserSonntag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxChristiHimmelfahrt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPfingstsonntag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPfingstmontag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMuttertag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFronleichnam As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBußUndBettag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOwn3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOwn2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOwn1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4Advent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3Advent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2Advent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1Advent As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxOwn1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOwn2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOwn3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxTagDerDtEinheit As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxOwn5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOwn4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxOwn5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOwn4 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageAllgemein As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSprache As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
