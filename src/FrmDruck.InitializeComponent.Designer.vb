Partial Class FrmDruck
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDruck))
        Me.FrmDrucken = New System.Windows.Forms.Button
        Me.PrintDocumentKarte = New System.Drawing.Printing.PrintDocument
        Me.NumericUpDownX = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDownY = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Labelmm2 = New System.Windows.Forms.Label
        Me.Labelmm1 = New System.Windows.Forms.Label
        Me.NumericUpDownPosy = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownPosx = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ButtonJustierdruck = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBoxDruckerwahl = New System.Windows.Forms.ComboBox
        Me.ButtonDruckvorschau = New System.Windows.Forms.Button
        Me.ButtonDrucken = New System.Windows.Forms.Button
        Me.GroupBoxKarte = New System.Windows.Forms.GroupBox
        Me.NumericUpDownKalenderBis = New System.Windows.Forms.NumericUpDown
        Me.LabelKalenderSeiteBis = New System.Windows.Forms.Label
        Me.NumericUpDownSerielnumber = New System.Windows.Forms.NumericUpDown
        Me.LabelKalenderSeite = New System.Windows.Forms.Label
        Me.NumericUpDownKalenderVon = New System.Windows.Forms.NumericUpDown
        Me.LabelSerielnumber = New System.Windows.Forms.Label
        Me.NumericUpDownFirstCard = New System.Windows.Forms.NumericUpDown
        Me.LabelFirstCard = New System.Windows.Forms.Label
        Me.GroupBoxSideCard = New System.Windows.Forms.GroupBox
        Me.RadioButtonSide = New System.Windows.Forms.RadioButton
        Me.RadioButtonCard = New System.Windows.Forms.RadioButton
        Me.GroupBoxSide = New System.Windows.Forms.GroupBox
        Me.RadioButtonKarteAufRückseite = New System.Windows.Forms.RadioButton
        Me.RadioButtonKarteAufEineSeite = New System.Windows.Forms.RadioButton
        Me.NumericUpDownAnzahl = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBoxTab = New System.Windows.Forms.GroupBox
        Me.PictureBoxTab = New System.Windows.Forms.PictureBox
        Me.TextBoxTab = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDownTab = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxTab = New System.Windows.Forms.CheckBox
        Me.CheckBoxKnickmarken = New System.Windows.Forms.CheckBox
        Me.CheckBoxSchnittmarkten = New System.Windows.Forms.CheckBox
        Me.PrintDocumentJustification = New System.Drawing.Printing.PrintDocument
        Me.GroupBoxDatabase = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ComboBoxSort = New System.Windows.Forms.ComboBox
        Me.RadioButtonDataFilter = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.RadioButtonDataAll = New System.Windows.Forms.RadioButton
        Me.NumericUpDownDataTo = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.RadioButtonDataFromTo = New System.Windows.Forms.RadioButton
        Me.NumericUpDownDataFrom = New System.Windows.Forms.NumericUpDown
        Me.ComboBoxFilter = New System.Windows.Forms.ComboBox
        Me.TextBoxFilterString = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RadioButtonDataId = New System.Windows.Forms.RadioButton
        Me.GroupBoxLines = New System.Windows.Forms.GroupBox
        Me.DataViewDatabase = New System.Data.DataView
        Me.PrintDocumentVisitenkarte = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentKalender = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentHülle = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentRechnung = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentOrdner = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ButtonAnpassen = New System.Windows.Forms.Button
        Me.CheckBoxDuplex = New System.Windows.Forms.CheckBox
        Me.CheckBoxRückseite = New System.Windows.Forms.CheckBox
        CType(Me.NumericUpDownX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDownPosy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPosx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxKarte.SuspendLayout()
        CType(Me.NumericUpDownKalenderBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSerielnumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKalenderVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFirstCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSideCard.SuspendLayout()
        Me.GroupBoxSide.SuspendLayout()
        CType(Me.NumericUpDownAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTab.SuspendLayout()
        CType(Me.PictureBoxTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDatabase.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDownDataTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDataFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxLines.SuspendLayout()
        CType(Me.DataViewDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrmDrucken
        '
        Me.FrmDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDrucken.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FrmDrucken.Location = New System.Drawing.Point(24, 528)
        Me.FrmDrucken.Name = "FrmDrucken"
        Me.FrmDrucken.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.FrmDrucken.Size = New System.Drawing.Size(88, 34)
        Me.FrmDrucken.TabIndex = 8
        Me.FrmDrucken.Text = "Abbruch"
        Me.FrmDrucken.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FrmDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FrmDrucken.UseVisualStyleBackColor = True
        '
        'NumericUpDownX
        '
        Me.NumericUpDownX.Location = New System.Drawing.Point(88, 24)
        Me.NumericUpDownX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownX.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownX.Name = "NumericUpDownX"
        Me.NumericUpDownX.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownX.TabIndex = 13
        Me.NumericUpDownX.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Breite"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(24, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Höhe"
        '
        'NumericUpDownY
        '
        Me.NumericUpDownY.Location = New System.Drawing.Point(88, 48)
        Me.NumericUpDownY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownY.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownY.Name = "NumericUpDownY"
        Me.NumericUpDownY.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownY.TabIndex = 16
        Me.NumericUpDownY.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Labelmm2)
        Me.GroupBox3.Controls.Add(Me.Labelmm1)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownPosy)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownPosx)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ButtonJustierdruck)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownY)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownX)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 348)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(480, 111)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Druckerjustierung"
        '
        'Labelmm2
        '
        Me.Labelmm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Labelmm2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Labelmm2.Location = New System.Drawing.Point(424, 48)
        Me.Labelmm2.Name = "Labelmm2"
        Me.Labelmm2.Size = New System.Drawing.Size(32, 24)
        Me.Labelmm2.TabIndex = 24
        Me.Labelmm2.Text = "mm"
        Me.Labelmm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelmm1
        '
        Me.Labelmm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Labelmm1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Labelmm1.Location = New System.Drawing.Point(424, 24)
        Me.Labelmm1.Name = "Labelmm1"
        Me.Labelmm1.Size = New System.Drawing.Size(32, 24)
        Me.Labelmm1.TabIndex = 23
        Me.Labelmm1.Text = "mm"
        Me.Labelmm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDownPosy
        '
        Me.NumericUpDownPosy.DecimalPlaces = 2
        Me.NumericUpDownPosy.Location = New System.Drawing.Point(360, 48)
        Me.NumericUpDownPosy.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownPosy.Name = "NumericUpDownPosy"
        Me.NumericUpDownPosy.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownPosy.TabIndex = 22
        '
        'NumericUpDownPosx
        '
        Me.NumericUpDownPosx.DecimalPlaces = 2
        Me.NumericUpDownPosx.Location = New System.Drawing.Point(360, 24)
        Me.NumericUpDownPosx.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownPosx.Name = "NumericUpDownPosx"
        Me.NumericUpDownPosx.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownPosx.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(153, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 24)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "%"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(153, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 24)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonJustierdruck
        '
        Me.ButtonJustierdruck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonJustierdruck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonJustierdruck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonJustierdruck.Location = New System.Drawing.Point(112, 81)
        Me.ButtonJustierdruck.Name = "ButtonJustierdruck"
        Me.ButtonJustierdruck.Size = New System.Drawing.Size(256, 24)
        Me.ButtonJustierdruck.TabIndex = 20
        Me.ButtonJustierdruck.Text = "Testseite zum Justieren drucken"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(206, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Ausdruck nach links / rechts"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(206, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 17)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Ausdruck nach oben / unten"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBoxRückseite)
        Me.GroupBox2.Controls.Add(Me.CheckBoxDuplex)
        Me.GroupBox2.Controls.Add(Me.ComboBoxDruckerwahl)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 464)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 56)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Druckerwahl"
        '
        'ComboBoxDruckerwahl
        '
        Me.ComboBoxDruckerwahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDruckerwahl.ItemHeight = 13
        Me.ComboBoxDruckerwahl.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxDruckerwahl.Name = "ComboBoxDruckerwahl"
        Me.ComboBoxDruckerwahl.Size = New System.Drawing.Size(216, 21)
        Me.ComboBoxDruckerwahl.TabIndex = 0
        '
        'ButtonDruckvorschau
        '
        Me.ButtonDruckvorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDruckvorschau.Image = CType(resources.GetObject("ButtonDruckvorschau.Image"), System.Drawing.Image)
        Me.ButtonDruckvorschau.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDruckvorschau.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDruckvorschau.Location = New System.Drawing.Point(275, 528)
        Me.ButtonDruckvorschau.Name = "ButtonDruckvorschau"
        Me.ButtonDruckvorschau.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.ButtonDruckvorschau.Size = New System.Drawing.Size(112, 34)
        Me.ButtonDruckvorschau.TabIndex = 7
        Me.ButtonDruckvorschau.Text = "Vorschau"
        Me.ButtonDruckvorschau.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDruckvorschau.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonDruckvorschau.UseVisualStyleBackColor = True
        '
        'ButtonDrucken
        '
        Me.ButtonDrucken.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDrucken.Image = CType(resources.GetObject("ButtonDrucken.Image"), System.Drawing.Image)
        Me.ButtonDrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDrucken.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDrucken.Location = New System.Drawing.Point(392, 528)
        Me.ButtonDrucken.Name = "ButtonDrucken"
        Me.ButtonDrucken.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.ButtonDrucken.Size = New System.Drawing.Size(112, 34)
        Me.ButtonDrucken.TabIndex = 6
        Me.ButtonDrucken.Text = " Drucken"
        Me.ButtonDrucken.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonDrucken.UseVisualStyleBackColor = True
        '
        'GroupBoxKarte
        '
        Me.GroupBoxKarte.Controls.Add(Me.NumericUpDownKalenderBis)
        Me.GroupBoxKarte.Controls.Add(Me.LabelKalenderSeiteBis)
        Me.GroupBoxKarte.Controls.Add(Me.NumericUpDownSerielnumber)
        Me.GroupBoxKarte.Controls.Add(Me.LabelKalenderSeite)
        Me.GroupBoxKarte.Controls.Add(Me.NumericUpDownKalenderVon)
        Me.GroupBoxKarte.Controls.Add(Me.LabelSerielnumber)
        Me.GroupBoxKarte.Controls.Add(Me.NumericUpDownFirstCard)
        Me.GroupBoxKarte.Controls.Add(Me.LabelFirstCard)
        Me.GroupBoxKarte.Controls.Add(Me.GroupBoxSideCard)
        Me.GroupBoxKarte.Controls.Add(Me.GroupBoxSide)
        Me.GroupBoxKarte.Controls.Add(Me.NumericUpDownAnzahl)
        Me.GroupBoxKarte.Controls.Add(Me.Label1)
        Me.GroupBoxKarte.Controls.Add(Me.GroupBoxTab)
        Me.GroupBoxKarte.Location = New System.Drawing.Point(24, 8)
        Me.GroupBoxKarte.Name = "GroupBoxKarte"
        Me.GroupBoxKarte.Size = New System.Drawing.Size(480, 120)
        Me.GroupBoxKarte.TabIndex = 19
        Me.GroupBoxKarte.TabStop = False
        Me.GroupBoxKarte.Text = "Einstellungen"
        '
        'NumericUpDownKalenderBis
        '
        Me.NumericUpDownKalenderBis.Location = New System.Drawing.Point(176, 56)
        Me.NumericUpDownKalenderBis.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalenderBis.Name = "NumericUpDownKalenderBis"
        Me.NumericUpDownKalenderBis.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalenderBis.TabIndex = 4
        Me.NumericUpDownKalenderBis.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalenderBis.Visible = False
        '
        'LabelKalenderSeiteBis
        '
        Me.LabelKalenderSeiteBis.AutoSize = True
        Me.LabelKalenderSeiteBis.Location = New System.Drawing.Point(150, 59)
        Me.LabelKalenderSeiteBis.Name = "LabelKalenderSeiteBis"
        Me.LabelKalenderSeiteBis.Size = New System.Drawing.Size(20, 13)
        Me.LabelKalenderSeiteBis.TabIndex = 3
        Me.LabelKalenderSeiteBis.Text = "bis"
        Me.LabelKalenderSeiteBis.Visible = False
        '
        'NumericUpDownSerielnumber
        '
        Me.NumericUpDownSerielnumber.Location = New System.Drawing.Point(144, 88)
        Me.NumericUpDownSerielnumber.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDownSerielnumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSerielnumber.Name = "NumericUpDownSerielnumber"
        Me.NumericUpDownSerielnumber.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownSerielnumber.TabIndex = 25
        Me.NumericUpDownSerielnumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelKalenderSeite
        '
        Me.LabelKalenderSeite.AutoSize = True
        Me.LabelKalenderSeite.Location = New System.Drawing.Point(24, 58)
        Me.LabelKalenderSeite.Name = "LabelKalenderSeite"
        Me.LabelKalenderSeite.Size = New System.Drawing.Size(72, 13)
        Me.LabelKalenderSeite.TabIndex = 2
        Me.LabelKalenderSeite.Text = "Monat / Seite"
        Me.LabelKalenderSeite.Visible = False
        '
        'NumericUpDownKalenderVon
        '
        Me.NumericUpDownKalenderVon.Location = New System.Drawing.Point(96, 56)
        Me.NumericUpDownKalenderVon.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalenderVon.Name = "NumericUpDownKalenderVon"
        Me.NumericUpDownKalenderVon.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownKalenderVon.TabIndex = 1
        Me.NumericUpDownKalenderVon.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKalenderVon.Visible = False
        '
        'LabelSerielnumber
        '
        Me.LabelSerielnumber.AutoSize = True
        Me.LabelSerielnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelSerielnumber.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSerielnumber.Location = New System.Drawing.Point(24, 88)
        Me.LabelSerielnumber.Name = "LabelSerielnumber"
        Me.LabelSerielnumber.Size = New System.Drawing.Size(101, 13)
        Me.LabelSerielnumber.TabIndex = 26
        Me.LabelSerielnumber.Text = "Erste Seriennummer"
        Me.LabelSerielnumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDownFirstCard
        '
        Me.NumericUpDownFirstCard.Location = New System.Drawing.Point(144, 56)
        Me.NumericUpDownFirstCard.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownFirstCard.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownFirstCard.Name = "NumericUpDownFirstCard"
        Me.NumericUpDownFirstCard.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownFirstCard.TabIndex = 23
        Me.NumericUpDownFirstCard.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelFirstCard
        '
        Me.LabelFirstCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFirstCard.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelFirstCard.Location = New System.Drawing.Point(24, 56)
        Me.LabelFirstCard.Name = "LabelFirstCard"
        Me.LabelFirstCard.Size = New System.Drawing.Size(104, 16)
        Me.LabelFirstCard.TabIndex = 24
        Me.LabelFirstCard.Text = "Startfeld"
        Me.LabelFirstCard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSideCard
        '
        Me.GroupBoxSideCard.Controls.Add(Me.RadioButtonSide)
        Me.GroupBoxSideCard.Controls.Add(Me.RadioButtonCard)
        Me.GroupBoxSideCard.Location = New System.Drawing.Point(256, 16)
        Me.GroupBoxSideCard.Name = "GroupBoxSideCard"
        Me.GroupBoxSideCard.Size = New System.Drawing.Size(200, 32)
        Me.GroupBoxSideCard.TabIndex = 22
        Me.GroupBoxSideCard.TabStop = False
        '
        'RadioButtonSide
        '
        Me.RadioButtonSide.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonSide.Location = New System.Drawing.Point(104, 10)
        Me.RadioButtonSide.Name = "RadioButtonSide"
        Me.RadioButtonSide.Size = New System.Drawing.Size(90, 18)
        Me.RadioButtonSide.TabIndex = 20
        Me.RadioButtonSide.Text = "Seitendruck"
        '
        'RadioButtonCard
        '
        Me.RadioButtonCard.Checked = True
        Me.RadioButtonCard.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonCard.Location = New System.Drawing.Point(16, 10)
        Me.RadioButtonCard.Name = "RadioButtonCard"
        Me.RadioButtonCard.Size = New System.Drawing.Size(88, 18)
        Me.RadioButtonCard.TabIndex = 19
        Me.RadioButtonCard.TabStop = True
        Me.RadioButtonCard.Text = "Einzeldruck"
        '
        'GroupBoxSide
        '
        Me.GroupBoxSide.Controls.Add(Me.RadioButtonKarteAufRückseite)
        Me.GroupBoxSide.Controls.Add(Me.RadioButtonKarteAufEineSeite)
        Me.GroupBoxSide.Location = New System.Drawing.Point(256, 56)
        Me.GroupBoxSide.Name = "GroupBoxSide"
        Me.GroupBoxSide.Size = New System.Drawing.Size(200, 48)
        Me.GroupBoxSide.TabIndex = 21
        Me.GroupBoxSide.TabStop = False
        '
        'RadioButtonKarteAufRückseite
        '
        Me.RadioButtonKarteAufRückseite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonKarteAufRückseite.Location = New System.Drawing.Point(16, 31)
        Me.RadioButtonKarteAufRückseite.Name = "RadioButtonKarteAufRückseite"
        Me.RadioButtonKarteAufRückseite.Size = New System.Drawing.Size(184, 19)
        Me.RadioButtonKarteAufRückseite.TabIndex = 20
        Me.RadioButtonKarteAufRückseite.Text = "Vorder- und Rückseite drucken"
        '
        'RadioButtonKarteAufEineSeite
        '
        Me.RadioButtonKarteAufEineSeite.Checked = True
        Me.RadioButtonKarteAufEineSeite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonKarteAufEineSeite.Location = New System.Drawing.Point(16, 11)
        Me.RadioButtonKarteAufEineSeite.Name = "RadioButtonKarteAufEineSeite"
        Me.RadioButtonKarteAufEineSeite.Size = New System.Drawing.Size(176, 16)
        Me.RadioButtonKarteAufEineSeite.TabIndex = 19
        Me.RadioButtonKarteAufEineSeite.TabStop = True
        Me.RadioButtonKarteAufEineSeite.Text = "Vorderseite drucken"
        '
        'NumericUpDownAnzahl
        '
        Me.NumericUpDownAnzahl.Location = New System.Drawing.Point(144, 24)
        Me.NumericUpDownAnzahl.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownAnzahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownAnzahl.Name = "NumericUpDownAnzahl"
        Me.NumericUpDownAnzahl.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownAnzahl.TabIndex = 15
        Me.NumericUpDownAnzahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Kopien"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxTab
        '
        Me.GroupBoxTab.Controls.Add(Me.PictureBoxTab)
        Me.GroupBoxTab.Controls.Add(Me.TextBoxTab)
        Me.GroupBoxTab.Controls.Add(Me.Label2)
        Me.GroupBoxTab.Controls.Add(Me.NumericUpDownTab)
        Me.GroupBoxTab.Controls.Add(Me.CheckBoxTab)
        Me.GroupBoxTab.Location = New System.Drawing.Point(248, 20)
        Me.GroupBoxTab.Name = "GroupBoxTab"
        Me.GroupBoxTab.Size = New System.Drawing.Size(208, 88)
        Me.GroupBoxTab.TabIndex = 27
        Me.GroupBoxTab.TabStop = False
        Me.GroupBoxTab.Text = "Tabulatoren"
        Me.GroupBoxTab.Visible = False
        '
        'PictureBoxTab
        '
        Me.PictureBoxTab.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxTab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxTab.Image = CType(resources.GetObject("PictureBoxTab.Image"), System.Drawing.Image)
        Me.PictureBoxTab.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTab.Location = New System.Drawing.Point(176, 24)
        Me.PictureBoxTab.Name = "PictureBoxTab"
        Me.PictureBoxTab.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTab.TabIndex = 58
        Me.PictureBoxTab.TabStop = False
        '
        'TextBoxTab
        '
        Me.TextBoxTab.Location = New System.Drawing.Point(120, 56)
        Me.TextBoxTab.Name = "TextBoxTab"
        Me.TextBoxTab.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxTab.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Position"
        '
        'NumericUpDownTab
        '
        Me.NumericUpDownTab.Location = New System.Drawing.Point(72, 56)
        Me.NumericUpDownTab.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownTab.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTab.Name = "NumericUpDownTab"
        Me.NumericUpDownTab.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownTab.TabIndex = 1
        Me.NumericUpDownTab.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBoxTab
        '
        Me.CheckBoxTab.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxTab.Location = New System.Drawing.Point(16, 24)
        Me.CheckBoxTab.Name = "CheckBoxTab"
        Me.CheckBoxTab.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxTab.TabIndex = 0
        Me.CheckBoxTab.Text = "Drucke Tabulator"
        '
        'CheckBoxKnickmarken
        '
        Me.CheckBoxKnickmarken.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKnickmarken.Location = New System.Drawing.Point(256, 24)
        Me.CheckBoxKnickmarken.Name = "CheckBoxKnickmarken"
        Me.CheckBoxKnickmarken.Size = New System.Drawing.Size(192, 16)
        Me.CheckBoxKnickmarken.TabIndex = 18
        Me.CheckBoxKnickmarken.Text = "Drucke Rahmenlinien"
        '
        'CheckBoxSchnittmarkten
        '
        Me.CheckBoxSchnittmarkten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxSchnittmarkten.Location = New System.Drawing.Point(24, 24)
        Me.CheckBoxSchnittmarkten.Name = "CheckBoxSchnittmarkten"
        Me.CheckBoxSchnittmarkten.Size = New System.Drawing.Size(176, 16)
        Me.CheckBoxSchnittmarkten.TabIndex = 17
        Me.CheckBoxSchnittmarkten.Text = "Drucke Schnittmarken"
        '
        'GroupBoxDatabase
        '
        Me.GroupBoxDatabase.Controls.Add(Me.GroupBox6)
        Me.GroupBoxDatabase.Controls.Add(Me.RadioButtonDataFilter)
        Me.GroupBoxDatabase.Controls.Add(Me.Label14)
        Me.GroupBoxDatabase.Controls.Add(Me.RadioButtonDataAll)
        Me.GroupBoxDatabase.Controls.Add(Me.NumericUpDownDataTo)
        Me.GroupBoxDatabase.Controls.Add(Me.Label6)
        Me.GroupBoxDatabase.Controls.Add(Me.RadioButtonDataFromTo)
        Me.GroupBoxDatabase.Controls.Add(Me.NumericUpDownDataFrom)
        Me.GroupBoxDatabase.Controls.Add(Me.ComboBoxFilter)
        Me.GroupBoxDatabase.Controls.Add(Me.TextBoxFilterString)
        Me.GroupBoxDatabase.Controls.Add(Me.Label4)
        Me.GroupBoxDatabase.Controls.Add(Me.RadioButtonDataId)
        Me.GroupBoxDatabase.Enabled = False
        Me.GroupBoxDatabase.Location = New System.Drawing.Point(24, 135)
        Me.GroupBoxDatabase.Name = "GroupBoxDatabase"
        Me.GroupBoxDatabase.Size = New System.Drawing.Size(480, 152)
        Me.GroupBoxDatabase.TabIndex = 20
        Me.GroupBoxDatabase.TabStop = False
        Me.GroupBoxDatabase.Text = "Datenbank"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBoxSort)
        Me.GroupBox6.Location = New System.Drawing.Point(256, 88)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(192, 56)
        Me.GroupBox6.TabIndex = 30
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sortiert nach"
        '
        'ComboBoxSort
        '
        Me.ComboBoxSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSort.ItemHeight = 13
        Me.ComboBoxSort.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxSort.Name = "ComboBoxSort"
        Me.ComboBoxSort.Size = New System.Drawing.Size(152, 21)
        Me.ComboBoxSort.TabIndex = 16
        '
        'RadioButtonDataFilter
        '
        Me.RadioButtonDataFilter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonDataFilter.Location = New System.Drawing.Point(24, 56)
        Me.RadioButtonDataFilter.Name = "RadioButtonDataFilter"
        Me.RadioButtonDataFilter.Size = New System.Drawing.Size(72, 24)
        Me.RadioButtonDataFilter.TabIndex = 29
        Me.RadioButtonDataFilter.Text = "Filter"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(104, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 24)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "von"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButtonDataAll
        '
        Me.RadioButtonDataAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonDataAll.Location = New System.Drawing.Point(24, 120)
        Me.RadioButtonDataAll.Name = "RadioButtonDataAll"
        Me.RadioButtonDataAll.Size = New System.Drawing.Size(164, 24)
        Me.RadioButtonDataAll.TabIndex = 26
        Me.RadioButtonDataAll.Text = "Alle Datensätze drucken"
        '
        'NumericUpDownDataTo
        '
        Me.NumericUpDownDataTo.Location = New System.Drawing.Point(368, 24)
        Me.NumericUpDownDataTo.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownDataTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownDataTo.Name = "NumericUpDownDataTo"
        Me.NumericUpDownDataTo.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownDataTo.TabIndex = 25
        Me.NumericUpDownDataTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(248, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 24)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "bis"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButtonDataFromTo
        '
        Me.RadioButtonDataFromTo.Checked = True
        Me.RadioButtonDataFromTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonDataFromTo.Location = New System.Drawing.Point(24, 24)
        Me.RadioButtonDataFromTo.Name = "RadioButtonDataFromTo"
        Me.RadioButtonDataFromTo.Size = New System.Drawing.Size(80, 24)
        Me.RadioButtonDataFromTo.TabIndex = 23
        Me.RadioButtonDataFromTo.TabStop = True
        Me.RadioButtonDataFromTo.Text = "Datensätze"
        '
        'NumericUpDownDataFrom
        '
        Me.NumericUpDownDataFrom.Location = New System.Drawing.Point(144, 24)
        Me.NumericUpDownDataFrom.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownDataFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownDataFrom.Name = "NumericUpDownDataFrom"
        Me.NumericUpDownDataFrom.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownDataFrom.TabIndex = 22
        Me.NumericUpDownDataFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBoxFilter
        '
        Me.ComboBoxFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFilter.Enabled = False
        Me.ComboBoxFilter.ItemHeight = 13
        Me.ComboBoxFilter.Location = New System.Drawing.Point(144, 56)
        Me.ComboBoxFilter.Name = "ComboBoxFilter"
        Me.ComboBoxFilter.Size = New System.Drawing.Size(80, 21)
        Me.ComboBoxFilter.TabIndex = 19
        '
        'TextBoxFilterString
        '
        Me.TextBoxFilterString.Enabled = False
        Me.TextBoxFilterString.Location = New System.Drawing.Point(368, 56)
        Me.TextBoxFilterString.Name = "TextBoxFilterString"
        Me.TextBoxFilterString.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxFilterString.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(256, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Filtertext"
        '
        'RadioButtonDataId
        '
        Me.RadioButtonDataId.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonDataId.Location = New System.Drawing.Point(24, 88)
        Me.RadioButtonDataId.Name = "RadioButtonDataId"
        Me.RadioButtonDataId.Size = New System.Drawing.Size(152, 24)
        Me.RadioButtonDataId.TabIndex = 21
        Me.RadioButtonDataId.Text = "Selektierter Datensatz"
        '
        'GroupBoxLines
        '
        Me.GroupBoxLines.Controls.Add(Me.CheckBoxSchnittmarkten)
        Me.GroupBoxLines.Controls.Add(Me.CheckBoxKnickmarken)
        Me.GroupBoxLines.Location = New System.Drawing.Point(24, 294)
        Me.GroupBoxLines.Name = "GroupBoxLines"
        Me.GroupBoxLines.Size = New System.Drawing.Size(480, 48)
        Me.GroupBoxLines.TabIndex = 21
        Me.GroupBoxLines.TabStop = False
        Me.GroupBoxLines.Text = "Linien"
        '
        'DataViewDatabase
        '
        Me.DataViewDatabase.AllowDelete = False
        Me.DataViewDatabase.AllowEdit = False
        Me.DataViewDatabase.AllowNew = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ButtonAnpassen
        '
        Me.ButtonAnpassen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnpassen.Image = CType(resources.GetObject("ButtonAnpassen.Image"), System.Drawing.Image)
        Me.ButtonAnpassen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAnpassen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAnpassen.Location = New System.Drawing.Point(118, 528)
        Me.ButtonAnpassen.Name = "ButtonAnpassen"
        Me.ButtonAnpassen.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.ButtonAnpassen.Size = New System.Drawing.Size(112, 34)
        Me.ButtonAnpassen.TabIndex = 22
        Me.ButtonAnpassen.Text = "Anpassen"
        Me.ButtonAnpassen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAnpassen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonAnpassen.UseVisualStyleBackColor = True
        Me.ButtonAnpassen.Visible = False
        '
        'CheckBoxDuplex
        '
        Me.CheckBoxDuplex.AutoSize = True
        Me.CheckBoxDuplex.Checked = My.MySettings.Default.Duplexdruck
        Me.CheckBoxDuplex.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDuplex.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Duplexdruck", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDuplex.Location = New System.Drawing.Point(368, 26)
        Me.CheckBoxDuplex.Name = "CheckBoxDuplex"
        Me.CheckBoxDuplex.Size = New System.Drawing.Size(86, 17)
        Me.CheckBoxDuplex.TabIndex = 1
        Me.CheckBoxDuplex.Text = "Duplexdruck"
        Me.CheckBoxDuplex.UseVisualStyleBackColor = True
        Me.CheckBoxDuplex.Visible = False
        '
        'CheckBoxRückseite
        '
        Me.CheckBoxRückseite.AutoSize = True
        Me.CheckBoxRückseite.Location = New System.Drawing.Point(238, 26)
        Me.CheckBoxRückseite.Name = "CheckBoxRückseite"
        Me.CheckBoxRückseite.Size = New System.Drawing.Size(109, 17)
        Me.CheckBoxRückseite.TabIndex = 2
        Me.CheckBoxRückseite.Text = "Rückseite nutzen"
        Me.CheckBoxRückseite.UseVisualStyleBackColor = True
        '
        'FrmDruck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(528, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonAnpassen)
        Me.Controls.Add(Me.GroupBoxLines)
        Me.Controls.Add(Me.GroupBoxDatabase)
        Me.Controls.Add(Me.GroupBoxKarte)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.FrmDrucken)
        Me.Controls.Add(Me.ButtonDruckvorschau)
        Me.Controls.Add(Me.ButtonDrucken)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDruck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drucken"
        CType(Me.NumericUpDownX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.NumericUpDownPosy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPosx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxKarte.ResumeLayout(False)
        Me.GroupBoxKarte.PerformLayout()
        CType(Me.NumericUpDownKalenderBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSerielnumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKalenderVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownFirstCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSideCard.ResumeLayout(False)
        Me.GroupBoxSide.ResumeLayout(False)
        CType(Me.NumericUpDownAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTab.ResumeLayout(False)
        Me.GroupBoxTab.PerformLayout()
        CType(Me.PictureBoxTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDatabase.ResumeLayout(False)
        Me.GroupBoxDatabase.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.NumericUpDownDataTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDataFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLines.ResumeLayout(False)
        CType(Me.DataViewDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
