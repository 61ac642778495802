Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'labelmwst
        '
        Me.LabelMwst.Location = New System.Drawing.Point(8, 608)
        Me.LabelMwst.Name = "LabelMwst"
        Me.HelpProvider1.SetShowHelp(Me.LabelMwst, False)
        Me.LabelMwst.Size = New System.Drawing.Size(96, 20)
        Me.LabelMwst.TabIndex = 41
        Me.LabelMwst.Text = "Steuersatz (%)"
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(8, 520)
        Me.Label33.Name = "Label33"
        Me.HelpProvider1.SetShowHelp(Me.Label33, False)
        Me.Label33.Size = New System.Drawing.Size(59, 14)
        Me.Label33.TabIndex = 39
        Me.Label33.Text = "Bemerkung"
        '
        'TextBoxReBemerkung
        '
        Me.TextBoxReBemerkung.AcceptsReturn = True
        Me.TextBoxReBemerkung.Location = New System.Drawing.Point(8, 536)
        Me.TextBoxReBemerkung.Multiline = True
        Me.TextBoxReBemerkung.Name = "TextBoxReBemerkung"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReBemerkung, False)
        Me.TextBoxReBemerkung.Size = New System.Drawing.Size(152, 64)
        Me.TextBoxReBemerkung.TabIndex = 38
        '
        'TextBoxRePreis8
        '
        Me.TextBoxRePreis8.Location = New System.Drawing.Point(120, 472)
        Me.TextBoxRePreis8.Name = "TextBoxRePreis8"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis8, False)
        Me.TextBoxRePreis8.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis8.TabIndex = 37
        '
        'TextBoxReArtikel8
        '
        Me.TextBoxReArtikel8.Location = New System.Drawing.Point(8, 472)
        Me.TextBoxReArtikel8.Name = "TextBoxReArtikel8"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel8, False)
        Me.TextBoxReArtikel8.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel8.TabIndex = 36
        '
        'TextBoxRePreis7
        '
        Me.TextBoxRePreis7.Location = New System.Drawing.Point(120, 448)
        Me.TextBoxRePreis7.Name = "TextBoxRePreis7"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis7, False)
        Me.TextBoxRePreis7.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis7.TabIndex = 35
        '
        'TextBoxReArtikel7
        '
        Me.TextBoxReArtikel7.Location = New System.Drawing.Point(8, 448)
        Me.TextBoxReArtikel7.Name = "TextBoxReArtikel7"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel7, False)
        Me.TextBoxReArtikel7.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel7.TabIndex = 34
        '
        'TextBoxRePreis6
        '
        Me.TextBoxRePreis6.Location = New System.Drawing.Point(120, 424)
        Me.TextBoxRePreis6.Name = "TextBoxRePreis6"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis6, False)
        Me.TextBoxRePreis6.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis6.TabIndex = 33
        '
        'TextBoxReArtikel6
        '
        Me.TextBoxReArtikel6.Location = New System.Drawing.Point(8, 424)
        Me.TextBoxReArtikel6.Name = "TextBoxReArtikel6"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel6, False)
        Me.TextBoxReArtikel6.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel6.TabIndex = 32
        '
        'TextBoxRePries5
        '
        Me.TextBoxRePries5.Location = New System.Drawing.Point(120, 400)
        Me.TextBoxRePries5.Name = "TextBoxRePries5"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePries5, False)
        Me.TextBoxRePries5.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePries5.TabIndex = 31
        '
        'TextBoxReArtikel5
        '
        Me.TextBoxReArtikel5.Location = New System.Drawing.Point(8, 400)
        Me.TextBoxReArtikel5.Name = "TextBoxReArtikel5"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel5, False)
        Me.TextBoxReArtikel5.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel5.TabIndex = 30
        '
        'TextBoxRePreis4
        '
        Me.TextBoxRePreis4.Location = New System.Drawing.Point(120, 376)
        Me.TextBoxRePreis4.Name = "TextBoxRePreis4"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis4, False)
        Me.TextBoxRePreis4.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis4.TabIndex = 29
        '
        'TextBoxReArtikel4
        '
        Me.TextBoxReArtikel4.Location = New System.Drawing.Point(8, 376)
        Me.TextBoxReArtikel4.Name = "TextBoxReArtikel4"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel4, False)
        Me.TextBoxReArtikel4.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel4.TabIndex = 28
        '
        'TextBoxRePreis3
        '
        Me.TextBoxRePreis3.Location = New System.Drawing.Point(120, 352)
        Me.TextBoxRePreis3.Name = "TextBoxRePreis3"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis3, False)
        Me.TextBoxRePreis3.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis3.TabIndex = 26
        '
        'TextBoxReArtikel3
        '
        Me.TextBoxReArtikel3.Location = New System.Drawing.Point(7, 352)
        Me.TextBoxReArtikel3.Name = "TextBoxReArtikel3"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel3, False)
        Me.TextBoxReArtikel3.Size = New System.Drawing.Size(113, 20)
        Me.TextBoxReArtikel3.TabIndex = 24
        '
        'TextBoxRePreis2
        '
        Me.TextBoxRePreis2.Location = New System.Drawing.Point(120, 328)
        Me.TextBoxRePreis2.Name = "TextBoxRePreis2"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis2, False)
        Me.TextBoxRePreis2.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis2.TabIndex = 22
        '
        'TextBoxReArtikel2
        '
        Me.TextBoxReArtikel2.Location = New System.Drawing.Point(7, 328)
        Me.TextBoxReArtikel2.Name = "TextBoxReArtikel2"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel2, False)
        Me.TextBoxReArtikel2.Size = New System.Drawing.Size(113, 20)
        Me.TextBoxReArtikel2.TabIndex = 20
        '
        'Label32
        '
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(96, 288)
        Me.Label32.Name = "Label32"
        Me.HelpProvider1.SetShowHelp(Me.Label32, False)
        Me.Label32.Size = New System.Drawing.Size(56, 16)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "Preis"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxRePreis1
        '
        Me.TextBoxRePreis1.Location = New System.Drawing.Point(120, 304)
        Me.TextBoxRePreis1.Name = "TextBoxRePreis1"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRePreis1, False)
        Me.TextBoxRePreis1.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxRePreis1.TabIndex = 18
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(5, 288)
        Me.Label31.Name = "Label31"
        Me.HelpProvider1.SetShowHelp(Me.Label31, False)
        Me.Label31.Size = New System.Drawing.Size(59, 14)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "Artikel"
        '
        'TextBoxReArtikel1
        '
        Me.TextBoxReArtikel1.Location = New System.Drawing.Point(8, 304)
        Me.TextBoxReArtikel1.Name = "TextBoxReArtikel1"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReArtikel1, False)
        Me.TextBoxReArtikel1.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxReArtikel1.TabIndex = 16
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(8, 152)
        Me.Label30.Name = "Label30"
        Me.HelpProvider1.SetShowHelp(Me.Label30, False)
        Me.Label30.Size = New System.Drawing.Size(72, 14)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Postfach / Zusatz"
        '
        'TextBoxReExtra
        '
        Me.TextBoxReExtra.Location = New System.Drawing.Point(8, 168)
        Me.TextBoxReExtra.Name = "TextBoxReExtra"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReExtra, False)
        Me.TextBoxReExtra.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxReExtra.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(8, 232)
        Me.Label29.Name = "Label29"
        Me.HelpProvider1.SetShowHelp(Me.Label29, False)
        Me.Label29.Size = New System.Drawing.Size(48, 14)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Stadt"
        '
        'TextBoxReOrt
        '
        Me.TextBoxReOrt.Location = New System.Drawing.Point(8, 248)
        Me.TextBoxReOrt.Name = "TextBoxReOrt"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReOrt, False)
        Me.TextBoxReOrt.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxReOrt.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(8, 192)
        Me.Label28.Name = "Label28"
        Me.HelpProvider1.SetShowHelp(Me.Label28, False)
        Me.Label28.Size = New System.Drawing.Size(48, 14)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Straße"
        '
        'TextBoxReStraße
        '
        Me.TextBoxReStraße.Location = New System.Drawing.Point(8, 208)
        Me.TextBoxReStraße.Name = "TextBoxReStraße"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReStraße, False)
        Me.TextBoxReStraße.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxReStraße.TabIndex = 9
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(8, 112)
        Me.Label27.Name = "Label27"
        Me.HelpProvider1.SetShowHelp(Me.Label27, False)
        Me.Label27.Size = New System.Drawing.Size(48, 14)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Name"
        '
        'TextBoxReName
        '
        Me.TextBoxReName.Location = New System.Drawing.Point(8, 128)
        Me.TextBoxReName.Name = "TextBoxReName"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReName, False)
        Me.TextBoxReName.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxReName.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.HelpProvider1.SetShowHelp(Me.Label12, False)
        Me.Label12.Size = New System.Drawing.Size(48, 14)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Firma"
        '
        'TextBoxReFirma
        '
        Me.TextBoxReFirma.Location = New System.Drawing.Point(8, 88)
        Me.TextBoxReFirma.Name = "TextBoxReFirma"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReFirma, False)
        Me.TextBoxReFirma.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxReFirma.TabIndex = 6
        '
        'LabelReNummer
        '
        Me.LabelReNummer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReNummer.Location = New System.Drawing.Point(8, 40)
        Me.LabelReNummer.Name = "LabelReNummer"
        Me.HelpProvider1.SetShowHelp(Me.LabelReNummer, False)
        Me.LabelReNummer.Size = New System.Drawing.Size(48, 17)
        Me.LabelReNummer.TabIndex = 5
        Me.LabelReNummer.Text = "Nummer"
        '
        'TextBoxReNr
        '
        Me.TextBoxReNr.Location = New System.Drawing.Point(56, 40)
        Me.TextBoxReNr.Name = "TextBoxReNr"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReNr, False)
        Me.TextBoxReNr.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxReNr.TabIndex = 4
        '
        'LabelReDatum
        '
        Me.LabelReDatum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReDatum.Location = New System.Drawing.Point(8, 10)
        Me.LabelReDatum.Name = "LabelReDatum"
        Me.HelpProvider1.SetShowHelp(Me.LabelReDatum, False)
        Me.LabelReDatum.Size = New System.Drawing.Size(48, 17)
        Me.LabelReDatum.TabIndex = 3
        Me.LabelReDatum.Text = "Datum"
        '
        'DateTimePickerReDatum
        '
        Me.DateTimePickerReDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerReDatum.Location = New System.Drawing.Point(56, 8)
        Me.DateTimePickerReDatum.Name = "DateTimePickerReDatum"
        Me.HelpProvider1.SetShowHelp(Me.DateTimePickerReDatum, False)
        Me.DateTimePickerReDatum.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePickerReDatum.TabIndex = 0
        '
        'ButtonBrief
        '
        Me.ButtonBrief.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonBrief.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonBrief.Location = New System.Drawing.Point(8, 8)
        Me.ButtonBrief.Name = "ButtonBrief"
        Me.HelpProvider1.SetShowHelp(Me.ButtonBrief, False)
        Me.ButtonBrief.Size = New System.Drawing.Size(152, 56)
        Me.ButtonBrief.TabIndex = 45
        Me.ButtonBrief.Text = "Write letter"
        Me.ButtonBrief.Visible = False
        '
        'ButtonRechnung
        '
        Me.ButtonRechnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRechnung.Location = New System.Drawing.Point(16, 48)
        Me.ButtonRechnung.Name = "ButtonRechnung"
        Me.HelpProvider1.SetShowHelp(Me.ButtonRechnung, False)
        Me.ButtonRechnung.Size = New System.Drawing.Size(112, 32)
        Me.ButtonRechnung.TabIndex = 48
        Me.ButtonRechnung.Text = "Rechnungsdaten"
        '
        'PictureBoxTabPageLinks6
        '
        Me.PictureBoxTabPageLinks6.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPageLinks6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageLinks6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageLinks6.Location = New System.Drawing.Point(0, 72)
        Me.PictureBoxTabPageLinks6.Name = "PictureBoxTabPageLinks6"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageLinks6, False)
        Me.PictureBoxTabPageLinks6.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabPageLinks6.TabIndex = 19
        Me.PictureBoxTabPageLinks6.TabStop = False
        Me.PictureBoxTabPageLinks6.Visible = False
        '
        'PictureBoxTabPageLinks5
        '
        Me.PictureBoxTabPageLinks5.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPageLinks5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageLinks5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageLinks5.Location = New System.Drawing.Point(0, 60)
        Me.PictureBoxTabPageLinks5.Name = "PictureBoxTabPageLinks5"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageLinks5, False)
        Me.PictureBoxTabPageLinks5.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabPageLinks5.TabIndex = 18
        Me.PictureBoxTabPageLinks5.TabStop = False
        Me.PictureBoxTabPageLinks5.Visible = False
        '
        'PictureBoxTabpageLinks4
        '
        Me.PictureBoxTabpageLinks4.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabpageLinks4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabpageLinks4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabpageLinks4.Location = New System.Drawing.Point(0, 48)
        Me.PictureBoxTabpageLinks4.Name = "PictureBoxTabpageLinks4"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabpageLinks4, False)
        Me.PictureBoxTabpageLinks4.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabpageLinks4.TabIndex = 17
        Me.PictureBoxTabpageLinks4.TabStop = False
        Me.PictureBoxTabpageLinks4.Visible = False
        '
        'PictureBoxTabPageLinks3
        '
        Me.PictureBoxTabPageLinks3.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPageLinks3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageLinks3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageLinks3.Location = New System.Drawing.Point(0, 36)
        Me.PictureBoxTabPageLinks3.Name = "PictureBoxTabPageLinks3"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageLinks3, False)
        Me.PictureBoxTabPageLinks3.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabPageLinks3.TabIndex = 16
        Me.PictureBoxTabPageLinks3.TabStop = False
        Me.PictureBoxTabPageLinks3.Visible = False
        '
        'PictureBoxTabPageLinks2
        '
        Me.PictureBoxTabPageLinks2.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPageLinks2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageLinks2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageLinks2.Location = New System.Drawing.Point(0, 24)
        Me.PictureBoxTabPageLinks2.Name = "PictureBoxTabPageLinks2"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageLinks2, False)
        Me.PictureBoxTabPageLinks2.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabPageLinks2.TabIndex = 15
        Me.PictureBoxTabPageLinks2.TabStop = False
        Me.PictureBoxTabPageLinks2.Visible = False
        '
        'PictureBoxTabPageLinks1
        '
        Me.PictureBoxTabPageLinks1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPageLinks1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageLinks1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageLinks1.Location = New System.Drawing.Point(0, 12)
        Me.PictureBoxTabPageLinks1.Name = "PictureBoxTabPageLinks1"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageLinks1, False)
        Me.PictureBoxTabPageLinks1.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabPageLinks1.TabIndex = 14
        Me.PictureBoxTabPageLinks1.TabStop = False
        Me.PictureBoxTabPageLinks1.Visible = False
        '
        'PictureBoxTabpageLinksTitel
        '
        Me.PictureBoxTabpageLinksTitel.BackColor = System.Drawing.Color.Aqua
        Me.PictureBoxTabpageLinksTitel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabpageLinksTitel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabpageLinksTitel.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxTabpageLinksTitel.Name = "PictureBoxTabpageLinksTitel"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabpageLinksTitel, False)
        Me.PictureBoxTabpageLinksTitel.Size = New System.Drawing.Size(176, 12)
        Me.PictureBoxTabpageLinksTitel.TabIndex = 13
        Me.PictureBoxTabpageLinksTitel.TabStop = False
        Me.PictureBoxTabpageLinksTitel.Visible = False
        '
        'ButtonNeu
        '
        Me.ButtonNeu.Image = CType(resources.GetObject("ButtonNeu.Image"), System.Drawing.Image)
        Me.ButtonNeu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonNeu.Location = New System.Drawing.Point(13, 76)
        Me.ButtonNeu.Name = "ButtonNeu"
        Me.ButtonNeu.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.HelpProvider1.SetShowHelp(Me.ButtonNeu, False)
        Me.ButtonNeu.Size = New System.Drawing.Size(141, 28)
        Me.ButtonNeu.TabIndex = 27
        Me.ButtonNeu.Text = "  Neu"
        Me.ButtonNeu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNeu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonNeu, "Erstellt ein neues Dokument")
        '
        'ButtonLaden
        '
        Me.ButtonLaden.Image = CType(resources.GetObject("ButtonLaden.Image"), System.Drawing.Image)
        Me.ButtonLaden.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonLaden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonLaden.Location = New System.Drawing.Point(13, 110)
        Me.ButtonLaden.Name = "ButtonLaden"
        Me.ButtonLaden.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.HelpProvider1.SetShowHelp(Me.ButtonLaden, False)
        Me.ButtonLaden.Size = New System.Drawing.Size(141, 28)
        Me.ButtonLaden.TabIndex = 28
        Me.ButtonLaden.Text = "  Öffnen"
        Me.ButtonLaden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonLaden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonLaden, "Lädt ein gespeichertes Dokument")
        '
        'PanelTabPageLinks6
        '
        Me.PanelTabPageLinks6.AutoScroll = True
        Me.PanelTabPageLinks6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks6.Enabled = False
        Me.PanelTabPageLinks6.Location = New System.Drawing.Point(8, 840)
        Me.PanelTabPageLinks6.Name = "PanelTabPageLinks6"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks6, False)
        Me.PanelTabPageLinks6.Size = New System.Drawing.Size(168, 32)
        Me.PanelTabPageLinks6.TabIndex = 25
        Me.PanelTabPageLinks6.Visible = False
        '
        'PanelAnsicht
        '
        Me.PanelAnsicht.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PanelAnsicht.Controls.Add(Me.PanelSeite)
        Me.PanelAnsicht.Controls.Add(Me.PanelSetiensteuerung)
        Me.PanelAnsicht.Controls.Add(Me.PictureBoxLinealx)
        Me.PanelAnsicht.Controls.Add(Me.PictureBoxLinealy)
        Me.PanelAnsicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAnsicht.Location = New System.Drawing.Point(187, 93)
        Me.PanelAnsicht.Name = "PanelAnsicht"
        Me.HelpProvider1.SetShowHelp(Me.PanelAnsicht, False)
        Me.PanelAnsicht.Size = New System.Drawing.Size(1108, 727)
        Me.PanelAnsicht.TabIndex = 6
        '
        'PanelSetiensteuerung
        '
        Me.PanelSetiensteuerung.BackColor = System.Drawing.SystemColors.Control
        Me.PanelSetiensteuerung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSetiensteuerung.Controls.Add(Me.PanelZoom)
        Me.PanelSetiensteuerung.Controls.Add(Me.LabelSeitenbezeichnung)
        Me.PanelSetiensteuerung.Controls.Add(Me.TextBoxSeitenzahl)
        Me.PanelSetiensteuerung.Controls.Add(Me.ButtonSeiteVor)
        Me.PanelSetiensteuerung.Controls.Add(Me.ButtonSeiteNach)
        Me.PanelSetiensteuerung.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSetiensteuerung.Location = New System.Drawing.Point(32, 699)
        Me.PanelSetiensteuerung.Name = "PanelSetiensteuerung"
        Me.HelpProvider1.SetShowHelp(Me.PanelSetiensteuerung, False)
        Me.PanelSetiensteuerung.Size = New System.Drawing.Size(1076, 28)
        Me.PanelSetiensteuerung.TabIndex = 6
        Me.PanelSetiensteuerung.Visible = False
        '
        'PanelZoom
        '
        Me.PanelZoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.PanelZoom.Controls.Add(Me.ButtonGanzeSeite)
        Me.PanelZoom.Controls.Add(Me.TextBoxZoom)
        Me.PanelZoom.Controls.Add(Me.ButtonZoomVor)
        Me.PanelZoom.Controls.Add(Me.ButtonZoomNach)
        Me.PanelZoom.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelZoom.Location = New System.Drawing.Point(855, 0)
        Me.PanelZoom.Name = "PanelZoom"
        Me.HelpProvider1.SetShowHelp(Me.PanelZoom, False)
        Me.PanelZoom.Size = New System.Drawing.Size(217, 24)
        Me.PanelZoom.TabIndex = 13
        '
        'ButtonGanzeSeite
        '
        Me.ButtonGanzeSeite.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonGanzeSeite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGanzeSeite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonGanzeSeite.Image = CType(resources.GetObject("ButtonGanzeSeite.Image"), System.Drawing.Image)
        Me.ButtonGanzeSeite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonGanzeSeite.Location = New System.Drawing.Point(0, 2)
        Me.ButtonGanzeSeite.Name = "ButtonGanzeSeite"
        Me.HelpProvider1.SetShowHelp(Me.ButtonGanzeSeite, False)
        Me.ButtonGanzeSeite.Size = New System.Drawing.Size(24, 22)
        Me.ButtonGanzeSeite.TabIndex = 15
        Me.ButtonGanzeSeite.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonGanzeSeite, "Zeigt die ganze Seite an")
        '
        'TextBoxZoom
        '
        Me.TextBoxZoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxZoom.Location = New System.Drawing.Point(64, 3)
        Me.TextBoxZoom.MaxLength = 15
        Me.TextBoxZoom.Name = "TextBoxZoom"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxZoom, False)
        Me.TextBoxZoom.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxZoom.TabIndex = 14
        Me.TextBoxZoom.TabStop = False
        Me.TextBoxZoom.Text = "Seite 1 von 4"
        Me.TextBoxZoom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxZoom, "Ändert die Ansichtgröße")
        Me.TextBoxZoom.WordWrap = False
        '
        'ButtonZoomVor
        '
        Me.ButtonZoomVor.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonZoomVor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZoomVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonZoomVor.Image = CType(resources.GetObject("ButtonZoomVor.Image"), System.Drawing.Image)
        Me.ButtonZoomVor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonZoomVor.Location = New System.Drawing.Point(32, 2)
        Me.ButtonZoomVor.Name = "ButtonZoomVor"
        Me.HelpProvider1.SetShowHelp(Me.ButtonZoomVor, False)
        Me.ButtonZoomVor.Size = New System.Drawing.Size(24, 22)
        Me.ButtonZoomVor.TabIndex = 13
        Me.ButtonZoomVor.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonZoomVor, "Verkleinert die Ansicht")
        '
        'ButtonZoomNach
        '
        Me.ButtonZoomNach.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonZoomNach.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZoomNach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonZoomNach.Image = CType(resources.GetObject("ButtonZoomNach.Image"), System.Drawing.Image)
        Me.ButtonZoomNach.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonZoomNach.Location = New System.Drawing.Point(184, 2)
        Me.ButtonZoomNach.Name = "ButtonZoomNach"
        Me.HelpProvider1.SetShowHelp(Me.ButtonZoomNach, False)
        Me.ButtonZoomNach.Size = New System.Drawing.Size(24, 22)
        Me.ButtonZoomNach.TabIndex = 12
        Me.ButtonZoomNach.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonZoomNach, "Vergrößert die Ansicht")
        '
        'LabelSeitenbezeichnung
        '
        Me.LabelSeitenbezeichnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSeitenbezeichnung.Location = New System.Drawing.Point(208, 6)
        Me.LabelSeitenbezeichnung.Name = "LabelSeitenbezeichnung"
        Me.HelpProvider1.SetShowHelp(Me.LabelSeitenbezeichnung, False)
        Me.LabelSeitenbezeichnung.Size = New System.Drawing.Size(136, 16)
        Me.LabelSeitenbezeichnung.TabIndex = 12
        Me.LabelSeitenbezeichnung.Text = "Label13"
        '
        'TextBoxSeitenzahl
        '
        Me.TextBoxSeitenzahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSeitenzahl.Location = New System.Drawing.Point(56, 3)
        Me.TextBoxSeitenzahl.MaxLength = 15
        Me.TextBoxSeitenzahl.Name = "TextBoxSeitenzahl"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxSeitenzahl, False)
        Me.TextBoxSeitenzahl.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxSeitenzahl.TabIndex = 11
        Me.TextBoxSeitenzahl.TabStop = False
        Me.TextBoxSeitenzahl.Text = "Seite 1 von 4"
        Me.TextBoxSeitenzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxSeitenzahl, "Springt auf die eingegeben Seite")
        Me.TextBoxSeitenzahl.WordWrap = False
        '
        'ButtonSeiteVor
        '
        Me.ButtonSeiteVor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonSeiteVor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSeiteVor.Location = New System.Drawing.Point(8, 2)
        Me.ButtonSeiteVor.Name = "ButtonSeiteVor"
        Me.HelpProvider1.SetShowHelp(Me.ButtonSeiteVor, False)
        Me.ButtonSeiteVor.Size = New System.Drawing.Size(40, 22)
        Me.ButtonSeiteVor.TabIndex = 10
        Me.ButtonSeiteVor.TabStop = False
        Me.ButtonSeiteVor.Text = "1<"
        Me.ToolTip1.SetToolTip(Me.ButtonSeiteVor, "Eine Seite zurück gehen")
        '
        'ButtonSeiteNach
        '
        Me.ButtonSeiteNach.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonSeiteNach.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSeiteNach.Location = New System.Drawing.Point(160, 2)
        Me.ButtonSeiteNach.Name = "ButtonSeiteNach"
        Me.HelpProvider1.SetShowHelp(Me.ButtonSeiteNach, False)
        Me.ButtonSeiteNach.Size = New System.Drawing.Size(40, 22)
        Me.ButtonSeiteNach.TabIndex = 8
        Me.ButtonSeiteNach.TabStop = False
        Me.ButtonSeiteNach.Text = ">12"
        Me.ToolTip1.SetToolTip(Me.ButtonSeiteNach, "Eine Seite vorwärts gehen")
        '
        'LinkLabelHöhezentrieren
        '
        Me.LinkLabelHöhezentrieren.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelHöhezentrieren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelHöhezentrieren.LinkArea = New System.Windows.Forms.LinkArea(0, 22)
        Me.LinkLabelHöhezentrieren.Location = New System.Drawing.Point(8, 328)
        Me.LinkLabelHöhezentrieren.Name = "LinkLabelHöhezentrieren"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelHöhezentrieren, False)
        Me.LinkLabelHöhezentrieren.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabelHöhezentrieren.TabIndex = 51
        Me.LinkLabelHöhezentrieren.TabStop = True
        Me.LinkLabelHöhezentrieren.Text = "Horizontal zentrieren"
        Me.LinkLabelHöhezentrieren.UseCompatibleTextRendering = True
        '
        'LinkLabelUnten
        '
        Me.LinkLabelUnten.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelUnten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelUnten.LinkArea = New System.Windows.Forms.LinkArea(0, 19)
        Me.LinkLabelUnten.Location = New System.Drawing.Point(8, 312)
        Me.LinkLabelUnten.Name = "LinkLabelUnten"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelUnten, False)
        Me.LinkLabelUnten.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelUnten.TabIndex = 50
        Me.LinkLabelUnten.TabStop = True
        Me.LinkLabelUnten.Text = "An den unteren Rand"
        '
        'LinkLabelOben
        '
        Me.LinkLabelOben.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelOben.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelOben.LinkArea = New System.Windows.Forms.LinkArea(0, 18)
        Me.LinkLabelOben.Location = New System.Drawing.Point(8, 296)
        Me.LinkLabelOben.Name = "LinkLabelOben"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelOben, False)
        Me.LinkLabelOben.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelOben.TabIndex = 49
        Me.LinkLabelOben.TabStop = True
        Me.LinkLabelOben.Text = "An den oberen Rand"
        '
        'LinkLabelRechts
        '
        Me.LinkLabelRechts.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelRechts.LinkArea = New System.Windows.Forms.LinkArea(0, 19)
        Me.LinkLabelRechts.Location = New System.Drawing.Point(8, 280)
        Me.LinkLabelRechts.Name = "LinkLabelRechts"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelRechts, False)
        Me.LinkLabelRechts.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelRechts.TabIndex = 48
        Me.LinkLabelRechts.TabStop = True
        Me.LinkLabelRechts.Text = "An den rechten Rand"
        '
        'LinkLabelLinks
        '
        Me.LinkLabelLinks.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelLinks.LinkArea = New System.Windows.Forms.LinkArea(0, 18)
        Me.LinkLabelLinks.Location = New System.Drawing.Point(8, 264)
        Me.LinkLabelLinks.Name = "LinkLabelLinks"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelLinks, False)
        Me.LinkLabelLinks.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelLinks.TabIndex = 47
        Me.LinkLabelLinks.TabStop = True
        Me.LinkLabelLinks.Text = "An den linken Rand"
        '
        'LinkLabelEinshinten
        '
        Me.LinkLabelEinshinten.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelEinshinten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelEinshinten.LinkArea = New System.Windows.Forms.LinkArea(0, 25)
        Me.LinkLabelEinshinten.Location = New System.Drawing.Point(8, 232)
        Me.LinkLabelEinshinten.Name = "LinkLabelEinshinten"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelEinshinten, False)
        Me.LinkLabelEinshinten.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelEinshinten.TabIndex = 44
        Me.LinkLabelEinshinten.TabStop = True
        Me.LinkLabelEinshinten.Text = "Eins nach hinten"
        Me.LinkLabelEinshinten.UseCompatibleTextRendering = True
        '
        'LinkLabelEinsvorne
        '
        Me.LinkLabelEinsvorne.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelEinsvorne.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelEinsvorne.LinkArea = New System.Windows.Forms.LinkArea(0, 24)
        Me.LinkLabelEinsvorne.Location = New System.Drawing.Point(8, 216)
        Me.LinkLabelEinsvorne.Name = "LinkLabelEinsvorne"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelEinsvorne, False)
        Me.LinkLabelEinsvorne.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelEinsvorne.TabIndex = 43
        Me.LinkLabelEinsvorne.TabStop = True
        Me.LinkLabelEinsvorne.Text = "Eins nach vorne"
        Me.LinkLabelEinsvorne.UseCompatibleTextRendering = True
        '
        'LinkLabelHintergrund
        '
        Me.LinkLabelHintergrund.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelHintergrund.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelHintergrund.LinkArea = New System.Windows.Forms.LinkArea(0, 18)
        Me.LinkLabelHintergrund.Location = New System.Drawing.Point(8, 200)
        Me.LinkLabelHintergrund.Name = "LinkLabelHintergrund"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelHintergrund, False)
        Me.LinkLabelHintergrund.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelHintergrund.TabIndex = 42
        Me.LinkLabelHintergrund.TabStop = True
        Me.LinkLabelHintergrund.Text = "Nach Hinten"
        Me.LinkLabelHintergrund.UseCompatibleTextRendering = True
        '
        'LinkLabelVordergrund
        '
        Me.LinkLabelVordergrund.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelVordergrund.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelVordergrund.LinkArea = New System.Windows.Forms.LinkArea(0, 18)
        Me.LinkLabelVordergrund.Location = New System.Drawing.Point(8, 184)
        Me.LinkLabelVordergrund.Name = "LinkLabelVordergrund"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelVordergrund, False)
        Me.LinkLabelVordergrund.Size = New System.Drawing.Size(160, 16)
        Me.LinkLabelVordergrund.TabIndex = 41
        Me.LinkLabelVordergrund.TabStop = True
        Me.LinkLabelVordergrund.Text = "Nach Vorne"
        Me.LinkLabelVordergrund.UseCompatibleTextRendering = True
        '
        'CheckBoxLöschbar
        '
        Me.CheckBoxLöschbar.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxLöschbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxLöschbar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxLöschbar.Location = New System.Drawing.Point(8, 160)
        Me.CheckBoxLöschbar.Name = "CheckBoxLöschbar"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxLöschbar, False)
        Me.CheckBoxLöschbar.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxLöschbar.TabIndex = 28
        Me.CheckBoxLöschbar.Text = "Löschbar"
        Me.CheckBoxLöschbar.UseVisualStyleBackColor = False
        '
        'CheckBoxVerschiebbar
        '
        Me.CheckBoxVerschiebbar.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVerschiebbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxVerschiebbar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxVerschiebbar.Location = New System.Drawing.Point(8, 144)
        Me.CheckBoxVerschiebbar.Name = "CheckBoxVerschiebbar"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxVerschiebbar, False)
        Me.CheckBoxVerschiebbar.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxVerschiebbar.TabIndex = 27
        Me.CheckBoxVerschiebbar.Text = "Verankert"
        Me.CheckBoxVerschiebbar.UseVisualStyleBackColor = False
        '
        'CheckBoxProportional
        '
        Me.CheckBoxProportional.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxProportional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxProportional.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxProportional.Location = New System.Drawing.Point(8, 128)
        Me.CheckBoxProportional.Name = "CheckBoxProportional"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxProportional, False)
        Me.CheckBoxProportional.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxProportional.TabIndex = 26
        Me.CheckBoxProportional.Text = "Proportional"
        Me.CheckBoxProportional.UseVisualStyleBackColor = False
        '
        'NumericUpDownRahmenHöhe
        '
        Me.NumericUpDownRahmenHöhe.DecimalPlaces = 2
        Me.NumericUpDownRahmenHöhe.Location = New System.Drawing.Point(96, 80)
        Me.NumericUpDownRahmenHöhe.Name = "NumericUpDownRahmenHöhe"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRahmenHöhe, False)
        Me.NumericUpDownRahmenHöhe.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRahmenHöhe.TabIndex = 25
        '
        'NumericUpDownRahmenBreite
        '
        Me.NumericUpDownRahmenBreite.DecimalPlaces = 2
        Me.NumericUpDownRahmenBreite.Location = New System.Drawing.Point(96, 56)
        Me.NumericUpDownRahmenBreite.Name = "NumericUpDownRahmenBreite"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRahmenBreite, False)
        Me.NumericUpDownRahmenBreite.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRahmenBreite.TabIndex = 24
        '
        'NumericUpDownRahmenOben
        '
        Me.NumericUpDownRahmenOben.DecimalPlaces = 2
        Me.NumericUpDownRahmenOben.Location = New System.Drawing.Point(96, 32)
        Me.NumericUpDownRahmenOben.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownRahmenOben.Name = "NumericUpDownRahmenOben"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRahmenOben, False)
        Me.NumericUpDownRahmenOben.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRahmenOben.TabIndex = 23
        '
        'NumericUpDownRahmenLinks
        '
        Me.NumericUpDownRahmenLinks.DecimalPlaces = 2
        Me.NumericUpDownRahmenLinks.Location = New System.Drawing.Point(96, 8)
        Me.NumericUpDownRahmenLinks.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownRahmenLinks.Name = "NumericUpDownRahmenLinks"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRahmenLinks, False)
        Me.NumericUpDownRahmenLinks.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRahmenLinks.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, False)
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Breite"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, False)
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Oben"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, False)
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Links"
        '
        'LinkLabelBreitezentrieren
        '
        Me.LinkLabelBreitezentrieren.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelBreitezentrieren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelBreitezentrieren.LinkArea = New System.Windows.Forms.LinkArea(0, 24)
        Me.LinkLabelBreitezentrieren.Location = New System.Drawing.Point(8, 344)
        Me.LinkLabelBreitezentrieren.Name = "LinkLabelBreitezentrieren"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelBreitezentrieren, False)
        Me.LinkLabelBreitezentrieren.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabelBreitezentrieren.TabIndex = 52
        Me.LinkLabelBreitezentrieren.TabStop = True
        Me.LinkLabelBreitezentrieren.Text = "Vertikal zentrieren"
        Me.LinkLabelBreitezentrieren.UseCompatibleTextRendering = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.HelpProvider1.SetShowHelp(Me.Label4, False)
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Höhe"
        '
        'PanelTabPageRechts
        '
        Me.PanelTabPageRechts.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPageRechts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage1)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage11)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage10)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage11)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage10)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage9)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage6)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage2)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage4)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage5)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage8)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage9)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage8)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPageProgramminfo)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage7)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage7)
        Me.PanelTabPageRechts.Controls.Add(Me.PanelTabPage3)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage6)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage5)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage4)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage3)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage2)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPage1)
        Me.PanelTabPageRechts.Controls.Add(Me.PictureBoxTabPageTitel)
        Me.PanelTabPageRechts.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTabPageRechts.Location = New System.Drawing.Point(1295, 93)
        Me.PanelTabPageRechts.Name = "PanelTabPageRechts"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageRechts, False)
        Me.PanelTabPageRechts.Size = New System.Drawing.Size(187, 727)
        Me.PanelTabPageRechts.TabIndex = 7
        '
        'PanelTabPage1
        '
        Me.PanelTabPage1.AutoScroll = True
        Me.PanelTabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelVolleGröße)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabel5)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelUnten)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelHöhezentrieren)
        Me.PanelTabPage1.Controls.Add(Me.Label1)
        Me.PanelTabPage1.Controls.Add(Me.CheckBoxLöschbar)
        Me.PanelTabPage1.Controls.Add(Me.Label4)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelLinks)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelVordergrund)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelEinsvorne)
        Me.PanelTabPage1.Controls.Add(Me.NumericUpDownRahmenOben)
        Me.PanelTabPage1.Controls.Add(Me.Label2)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelHintergrund)
        Me.PanelTabPage1.Controls.Add(Me.CheckBoxProportional)
        Me.PanelTabPage1.Controls.Add(Me.NumericUpDownRahmenHöhe)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelBreitezentrieren)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelEinshinten)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelOben)
        Me.PanelTabPage1.Controls.Add(Me.LinkLabelRechts)
        Me.PanelTabPage1.Controls.Add(Me.CheckBoxVerschiebbar)
        Me.PanelTabPage1.Controls.Add(Me.NumericUpDownRahmenLinks)
        Me.PanelTabPage1.Controls.Add(Me.NumericUpDownRahmenBreite)
        Me.PanelTabPage1.Controls.Add(Me.Label3)
        Me.PanelTabPage1.Controls.Add(Me.Label11)
        Me.PanelTabPage1.Controls.Add(Me.NumericUpDownWinkelSchrift)
        Me.PanelTabPage1.Location = New System.Drawing.Point(0, 136)
        Me.PanelTabPage1.Name = "PanelTabPage1"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage1, False)
        Me.PanelTabPage1.Size = New System.Drawing.Size(176, 143)
        Me.PanelTabPage1.TabIndex = 6
        Me.PanelTabPage1.Visible = False
        '
        'LinkLabelVolleGröße
        '
        Me.LinkLabelVolleGröße.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
