<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstKalender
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBoxTermOrHoliday = New System.Windows.Forms.CheckBox
        Me.CheckBoxYearAfterMonth = New System.Windows.Forms.CheckBox
        Me.NumericUpDownLenWeekday = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxMonthafterDate = New System.Windows.Forms.CheckBox
        Me.CheckBoxMontagStart = New System.Windows.Forms.CheckBox
        Me.CheckBoxPoint = New System.Windows.Forms.CheckBox
        Me.NumericUpDownTextSpace = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDownTermRows = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBoxBlankFrames = New System.Windows.Forms.CheckBox
        Me.CheckBoxTerminUnterDatum = New System.Windows.Forms.CheckBox
        Me.CheckBoxWochentagUnterDatum = New System.Windows.Forms.CheckBox
        Me.CheckBoxDatumObenNachUnten = New System.Windows.Forms.CheckBox
        Me.NumericUpDownKalDateSpalten = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.NumericUpDownKalMonatY = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.NumericUpDownKalMonatX = New System.Windows.Forms.NumericUpDown
        Me.LabelMonthColums = New System.Windows.Forms.Label
        Me.NumericUpDownKalMonatStart = New System.Windows.Forms.NumericUpDown
        Me.LabelFirstMonth = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDownLenWeekday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTextSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTermRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKalDateSpalten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKalMonatY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKalMonatX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKalMonatStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.CheckBoxTermOrHoliday)
        Me.GroupBox5.Controls.Add(Me.CheckBoxYearAfterMonth)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownLenWeekday)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMonthafterDate)
        Me.GroupBox5.Controls.Add(Me.CheckBoxMontagStart)
        Me.GroupBox5.Controls.Add(Me.CheckBoxPoint)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownTextSpace)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownTermRows)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.CheckBoxBlankFrames)
        Me.GroupBox5.Controls.Add(Me.CheckBoxTerminUnterDatum)
        Me.GroupBox5.Controls.Add(Me.CheckBoxWochentagUnterDatum)
        Me.GroupBox5.Controls.Add(Me.CheckBoxDatumObenNachUnten)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownKalDateSpalten)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.RadioButton2)
        Me.GroupBox5.Controls.Add(Me.RadioButton1)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownKalMonatY)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownKalMonatX)
        Me.GroupBox5.Controls.Add(Me.LabelMonthColums)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownKalMonatStart)
        Me.GroupBox5.Controls.Add(Me.LabelFirstMonth)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(152, 520)
        Me.GroupBox5.TabIndex = 48
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Grundeinstellungen"
        '
        'CheckBoxTermOrHoliday
        '
        Me.CheckBoxTermOrHoliday.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTermOrHoliday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxTermOrHoliday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxTermOrHoliday.Location = New System.Drawing.Point(8, 279)
        Me.CheckBoxTermOrHoliday.Name = "CheckBoxTermOrHoliday"
        Me.CheckBoxTermOrHoliday.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxTermOrHoliday.TabIndex = 47
        Me.CheckBoxTermOrHoliday.Text = "Termin vor Feiertag"
        Me.ToolTip1.SetToolTip(Me.CheckBoxTermOrHoliday, "Bestimmt, dass bei einem Feiertag der Termintext vorrang hat")
        Me.CheckBoxTermOrHoliday.UseVisualStyleBackColor = False
        '
        'CheckBoxYearAfterMonth
        '
        Me.CheckBoxYearAfterMonth.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxYearAfterMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxYearAfterMonth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxYearAfterMonth.Location = New System.Drawing.Point(8, 479)
        Me.CheckBoxYearAfterMonth.Name = "CheckBoxYearAfterMonth"
        Me.CheckBoxYearAfterMonth.Size = New System.Drawing.Size(136, 20)
        Me.CheckBoxYearAfterMonth.TabIndex = 46
        Me.CheckBoxYearAfterMonth.Text = "Jahresbezeichnung"
        Me.ToolTip1.SetToolTip(Me.CheckBoxYearAfterMonth, "Zeichnet die eingestellte Jahreszahl nach der Monatsbezeichnung")
        Me.CheckBoxYearAfterMonth.UseVisualStyleBackColor = False
        '
        'NumericUpDownLenWeekday
        '
        Me.NumericUpDownLenWeekday.Location = New System.Drawing.Point(96, 215)
        Me.NumericUpDownLenWeekday.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownLenWeekday.Name = "NumericUpDownLenWeekday"
        Me.NumericUpDownLenWeekday.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownLenWeekday.TabIndex = 45
        Me.NumericUpDownLenWeekday.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBoxMonthafterDate
        '
        Me.CheckBoxMonthafterDate.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMonthafterDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxMonthafterDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMonthafterDate.Location = New System.Drawing.Point(8, 455)
        Me.CheckBoxMonthafterDate.Name = "CheckBoxMonthafterDate"
        Me.CheckBoxMonthafterDate.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxMonthafterDate.TabIndex = 42
        Me.CheckBoxMonthafterDate.Text = "Monatsbezeichnung"
        Me.ToolTip1.SetToolTip(Me.CheckBoxMonthafterDate, "Zeichnet den Monatsnamen bei jedem Datum")
        Me.CheckBoxMonthafterDate.UseVisualStyleBackColor = False
        '
        'CheckBoxMontagStart
        '
        Me.CheckBoxMontagStart.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMontagStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxMontagStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxMontagStart.Location = New System.Drawing.Point(8, 375)
        Me.CheckBoxMontagStart.Name = "CheckBoxMontagStart"
        Me.CheckBoxMontagStart.Size = New System.Drawing.Size(136, 26)
        Me.CheckBoxMontagStart.TabIndex = 41
        Me.CheckBoxMontagStart.Text = "Mit Montag beginnen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxMontagStart, "Wenn z.B. 7 Spalten für das Datum eingestellt sind (= 1 Woche) ist es meist sinnvo" & _
                "ll die erste Spalte als Montag zu definieren")
        Me.CheckBoxMontagStart.UseVisualStyleBackColor = False
        '
        'CheckBoxPoint
        '
        Me.CheckBoxPoint.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxPoint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPoint.Location = New System.Drawing.Point(8, 431)
        Me.CheckBoxPoint.Name = "CheckBoxPoint"
        Me.CheckBoxPoint.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxPoint.TabIndex = 40
        Me.CheckBoxPoint.Text = "Punkt nach Datum"
        Me.ToolTip1.SetToolTip(Me.CheckBoxPoint, "Schreibt nach dem Datum einen Punkt (z.B. 31.)")
        Me.CheckBoxPoint.UseVisualStyleBackColor = False
        '
        'NumericUpDownTextSpace
        '
        Me.NumericUpDownTextSpace.DecimalPlaces = 2
        Me.NumericUpDownTextSpace.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownTextSpace.Location = New System.Drawing.Point(96, 239)
        Me.NumericUpDownTextSpace.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDownTextSpace.Name = "NumericUpDownTextSpace"
        Me.NumericUpDownTextSpace.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownTextSpace.TabIndex = 39
        Me.NumericUpDownTextSpace.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Textabstand"
        Me.ToolTip1.SetToolTip(Me.Label3, "Bestimmt den Abstand des Textes zum Rahmen in mm")
        '
        'NumericUpDownTermRows
        '
        Me.NumericUpDownTermRows.Location = New System.Drawing.Point(96, 191)
        Me.NumericUpDownTermRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTermRows.Name = "NumericUpDownTermRows"
        Me.NumericUpDownTermRows.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownTermRows.TabIndex = 37
        Me.NumericUpDownTermRows.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 191)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Terminzeilen"
        Me.ToolTip1.SetToolTip(Me.Label2, "Bestimmt wieviele Terminzeilen untereinander zugelassen werden sollen")
        '
        'CheckBoxBlankFrames
        '
        Me.CheckBoxBlankFrames.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxBlankFrames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxBlankFrames.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxBlankFrames.Location = New System.Drawing.Point(8, 407)
        Me.CheckBoxBlankFrames.Name = "CheckBoxBlankFrames"
        Me.CheckBoxBlankFrames.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxBlankFrames.TabIndex = 35
        Me.CheckBoxBlankFrames.Text = "Leerfelder zeichnen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxBlankFrames, "Wenn ein Monat nur 30 Tage hat, wird für den 31. ein Leerfeld gezeichnet")
        Me.CheckBoxBlankFrames.UseVisualStyleBackColor = False
        '
        'CheckBoxTerminUnterDatum
        '
        Me.CheckBoxTerminUnterDatum.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTerminUnterDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxTerminUnterDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxTerminUnterDatum.Location = New System.Drawing.Point(8, 351)
        Me.CheckBoxTerminUnterDatum.Name = "CheckBoxTerminUnterDatum"
        Me.CheckBoxTerminUnterDatum.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxTerminUnterDatum.TabIndex = 34
        Me.CheckBoxTerminUnterDatum.Text = "Termin unter Datum"
        Me.ToolTip1.SetToolTip(Me.CheckBoxTerminUnterDatum, "Man kann den Termintext neben dem Datum oder unter dem Datum anordnen")
        Me.CheckBoxTerminUnterDatum.UseVisualStyleBackColor = False
        '
        'CheckBoxWochentagUnterDatum
        '
        Me.CheckBoxWochentagUnterDatum.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWochentagUnterDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxWochentagUnterDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxWochentagUnterDatum.Location = New System.Drawing.Point(8, 327)
        Me.CheckBoxWochentagUnterDatum.Name = "CheckBoxWochentagUnterDatum"
        Me.CheckBoxWochentagUnterDatum.Size = New System.Drawing.Size(136, 18)
        Me.CheckBoxWochentagUnterDatum.TabIndex = 33
        Me.CheckBoxWochentagUnterDatum.Text = "Tag unter Datum"
        Me.ToolTip1.SetToolTip(Me.CheckBoxWochentagUnterDatum, "Man kann das Datum und den Wochentag nebeneinander oder untereinander anordnen")
        Me.CheckBoxWochentagUnterDatum.UseVisualStyleBackColor = False
        '
        'CheckBoxDatumObenNachUnten
        '
        Me.CheckBoxDatumObenNachUnten.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDatumObenNachUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxDatumObenNachUnten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxDatumObenNachUnten.Location = New System.Drawing.Point(8, 303)
        Me.CheckBoxDatumObenNachUnten.Name = "CheckBoxDatumObenNachUnten"
        Me.CheckBoxDatumObenNachUnten.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxDatumObenNachUnten.TabIndex = 32
        Me.CheckBoxDatumObenNachUnten.Text = "Datum oben -> unten"
        Me.ToolTip1.SetToolTip(Me.CheckBoxDatumObenNachUnten, "Man kann die nacheinander folgenden Tage von oben nach unten oder von links nach " & _
                "rechts anordnen (bei mehreren Spalten bzw. Zeilen)")
        Me.CheckBoxDatumObenNachUnten.UseVisualStyleBackColor = False
        '
        'NumericUpDownKalDateSpalten
        '
        Me.NumericUpDownKalDateSpalten.Location = New System.Drawing.Point(96, 167)
        Me.NumericUpDownKalDateSpalten.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownKalDateSpalten.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalDateSpalten.Name = "NumericUpDownKalDateSpalten"
        Me.NumericUpDownKalDateSpalten.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalDateSpalten.TabIndex = 31
        Me.NumericUpDownKalDateSpalten.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Spalten Datum"
        Me.ToolTip1.SetToolTip(Me.Label1, "Bestimmt wieviele Tage nebeneinander dargestellt werden sollen (z.B. für eine Woc" & _
                "he = 7)")
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton2.Location = New System.Drawing.Point(8, 65)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton2.TabIndex = 29
        Me.RadioButton2.Text = "Wochenkalender"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Erstellt einen Wochenkalender")
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(8, 47)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.Text = "Monatskalender"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Erstellt einen Monatskalender")
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'NumericUpDownKalMonatY
        '
        Me.NumericUpDownKalMonatY.Location = New System.Drawing.Point(96, 143)
        Me.NumericUpDownKalMonatY.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDownKalMonatY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalMonatY.Name = "NumericUpDownKalMonatY"
        Me.NumericUpDownKalMonatY.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalMonatY.TabIndex = 25
        Me.NumericUpDownKalMonatY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(8, 143)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "Zeilenanzahl"
        Me.ToolTip1.SetToolTip(Me.Label29, "Bestimmt die Anzahl der Zeilen (Monate untereinander)")
        '
        'NumericUpDownKalMonatX
        '
        Me.NumericUpDownKalMonatX.Location = New System.Drawing.Point(96, 119)
        Me.NumericUpDownKalMonatX.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDownKalMonatX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalMonatX.Name = "NumericUpDownKalMonatX"
        Me.NumericUpDownKalMonatX.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalMonatX.TabIndex = 23
        Me.NumericUpDownKalMonatX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelMonthColums
        '
        Me.LabelMonthColums.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonthColums.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelMonthColums.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMonthColums.Location = New System.Drawing.Point(8, 119)
        Me.LabelMonthColums.Name = "LabelMonthColums"
        Me.LabelMonthColums.Size = New System.Drawing.Size(88, 16)
        Me.LabelMonthColums.TabIndex = 22
        Me.LabelMonthColums.Text = "Spaltenanzahl"
        Me.ToolTip1.SetToolTip(Me.LabelMonthColums, "Bestimmt die Anzahl der Spalten (Monate nebeneinander)")
        '
        'NumericUpDownKalMonatStart
        '
        Me.NumericUpDownKalMonatStart.Location = New System.Drawing.Point(96, 95)
        Me.NumericUpDownKalMonatStart.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDownKalMonatStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalMonatStart.Name = "NumericUpDownKalMonatStart"
        Me.NumericUpDownKalMonatStart.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalMonatStart.TabIndex = 21
        Me.NumericUpDownKalMonatStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelFirstMonth
        '
        Me.LabelFirstMonth.BackColor = System.Drawing.Color.Transparent
        Me.LabelFirstMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFirstMonth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelFirstMonth.Location = New System.Drawing.Point(8, 95)
        Me.LabelFirstMonth.Name = "LabelFirstMonth"
        Me.LabelFirstMonth.Size = New System.Drawing.Size(88, 16)
        Me.LabelFirstMonth.TabIndex = 20
        Me.LabelFirstMonth.Text = "1.Monat/Woche"
        Me.ToolTip1.SetToolTip(Me.LabelFirstMonth, "Bestimmt den Startmonat bzw. die Startwoche")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 215)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Tageslänge"
        Me.ToolTip1.SetToolTip(Me.Label4, "Bestimmt die Anzahl der Buchstaben für den Wochentag (z.B. 2 = Mo, 3 = Mon)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(22, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Nur für Experten!"
        '
        'FrmEinstKalender
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 544)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstKalender"
        Me.ShowInTaskbar = False
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDownLenWeekday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTextSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTermRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKalDateSpalten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKalMonatY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKalMonatX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKalMonatStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownKalMonatY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownKalMonatX As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownKalMonatStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownKalDateSpalten As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxDatumObenNachUnten As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWochentagUnterDatum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTerminUnterDatum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBlankFrames As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTermRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownTextSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPoint As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMontagStart As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMonthafterDate As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMonthColums As System.Windows.Forms.Label
    Friend WithEvents LabelFirstMonth As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLenWeekday As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxYearAfterMonth As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTermOrHoliday As System.Windows.Forms.CheckBox
End Class
