Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'Label24
        '
        Me.HelpProvider1.SetShowHelp(Me.Label24, False)
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Rechts"
        '
        'NumericUpDownKarteRandOben
        '
        Me.NumericUpDownKarteRandOben.DecimalPlaces = 2
        Me.NumericUpDownKarteRandOben.Location = New System.Drawing.Point(72, 128)
        Me.NumericUpDownKarteRandOben.Name = "NumericUpDownKarteRandOben"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteRandOben, False)
        Me.NumericUpDownKarteRandOben.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteRandOben.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteRandOben, "Bestimmt den oberen Rand zur ersten Karte / Etikett")
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(16, 128)
        Me.Label15.Name = "Label15"
        Me.HelpProvider1.SetShowHelp(Me.Label15, False)
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Oben"
        '
        'NumericUpDownKarteRandLinks
        '
        Me.NumericUpDownKarteRandLinks.DecimalPlaces = 2
        Me.NumericUpDownKarteRandLinks.Location = New System.Drawing.Point(72, 96)
        Me.NumericUpDownKarteRandLinks.Name = "NumericUpDownKarteRandLinks"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteRandLinks, False)
        Me.NumericUpDownKarteRandLinks.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteRandLinks.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteRandLinks, "Bestimmt den linken Rand zur ersten Karte / Etikett")
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(16, 96)
        Me.Label18.Name = "Label18"
        Me.HelpProvider1.SetShowHelp(Me.Label18, False)
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Links"
        '
        'NumericUpDownKarteHöhe
        '
        Me.NumericUpDownKarteHöhe.DecimalPlaces = 2
        Me.NumericUpDownKarteHöhe.Location = New System.Drawing.Point(72, 64)
        Me.NumericUpDownKarteHöhe.Maximum = New Decimal(New Integer() {310, 0, 0, 0})
        Me.NumericUpDownKarteHöhe.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownKarteHöhe.Name = "NumericUpDownKarteHöhe"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteHöhe, False)
        Me.NumericUpDownKarteHöhe.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteHöhe.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteHöhe, "Bestimmt die Höhe der Karte")
        Me.NumericUpDownKarteHöhe.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(16, 64)
        Me.Label21.Name = "Label21"
        Me.HelpProvider1.SetShowHelp(Me.Label21, False)
        Me.Label21.Size = New System.Drawing.Size(56, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Höhe"
        '
        'NumericUpDownKarteBreite
        '
        Me.NumericUpDownKarteBreite.DecimalPlaces = 2
        Me.NumericUpDownKarteBreite.Location = New System.Drawing.Point(72, 32)
        Me.NumericUpDownKarteBreite.Maximum = New Decimal(New Integer() {230, 0, 0, 0})
        Me.NumericUpDownKarteBreite.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownKarteBreite.Name = "NumericUpDownKarteBreite"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteBreite, False)
        Me.NumericUpDownKarteBreite.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteBreite.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteBreite, "Bestimmt die Breite der Karte")
        Me.NumericUpDownKarteBreite.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(16, 32)
        Me.Label22.Name = "Label22"
        Me.HelpProvider1.SetShowHelp(Me.Label22, False)
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Breite"
        '
        'GroupBoxGridSize
        '
        Me.GroupBoxGridSize.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxGridSize.Controls.Add(Me.NumericUpDownGridHeight)
        Me.GroupBoxGridSize.Controls.Add(Me.Label19)
        Me.GroupBoxGridSize.Controls.Add(Me.NumericUpDownGridWidht)
        Me.GroupBoxGridSize.Controls.Add(Me.Label20)
        Me.GroupBoxGridSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBoxGridSize.Location = New System.Drawing.Point(8, 184)
        Me.GroupBoxGridSize.Name = "GroupBoxGridSize"
        Me.HelpProvider1.SetShowHelp(Me.GroupBoxGridSize, False)
        Me.GroupBoxGridSize.Size = New System.Drawing.Size(152, 96)
        Me.GroupBoxGridSize.TabIndex = 37
        Me.GroupBoxGridSize.TabStop = False
        Me.GroupBoxGridSize.Text = "Hilfslinien mm"
        '
        'NumericUpDownGridHeight
        '
        Me.NumericUpDownGridHeight.DecimalPlaces = 2
        Me.NumericUpDownGridHeight.Location = New System.Drawing.Point(72, 64)
        Me.NumericUpDownGridHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGridHeight.Name = "NumericUpDownGridHeight"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownGridHeight, False)
        Me.NumericUpDownGridHeight.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownGridHeight.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumericUpDownGridHeight, "Stellt den vertikalen Abstand der Hilflinien ein")
        Me.NumericUpDownGridHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(16, 64)
        Me.Label19.Name = "Label19"
        Me.HelpProvider1.SetShowHelp(Me.Label19, False)
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Höhe"
        '
        'NumericUpDownGridWidht
        '
        Me.NumericUpDownGridWidht.DecimalPlaces = 2
        Me.NumericUpDownGridWidht.Location = New System.Drawing.Point(72, 32)
        Me.NumericUpDownGridWidht.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGridWidht.Name = "NumericUpDownGridWidht"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownGridWidht, False)
        Me.NumericUpDownGridWidht.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownGridWidht.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumericUpDownGridWidht, "Stellt den horizontalen Abstand der Hilflinien ein")
        Me.NumericUpDownGridWidht.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(16, 32)
        Me.Label20.Name = "Label20"
        Me.HelpProvider1.SetShowHelp(Me.Label20, False)
        Me.Label20.Size = New System.Drawing.Size(56, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Breite"
        '
        'GroupBoxSeitenränder
        '
        Me.GroupBoxSeitenränder.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSeitenränder.Controls.Add(Me.NumericUpDownRandUnten)
        Me.GroupBoxSeitenränder.Controls.Add(Me.Label17)
        Me.GroupBoxSeitenränder.Controls.Add(Me.NumericUpDownRandRechts)
        Me.GroupBoxSeitenränder.Controls.Add(Me.Label16)
        Me.GroupBoxSeitenränder.Controls.Add(Me.NumericUpDownRandOben)
        Me.GroupBoxSeitenränder.Controls.Add(Me.Label14)
        Me.GroupBoxSeitenränder.Controls.Add(Me.NumericUpDownRandLinks)
        Me.GroupBoxSeitenränder.Controls.Add(Me.Label13)
        Me.GroupBoxSeitenränder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBoxSeitenränder.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxSeitenränder.Name = "GroupBoxSeitenränder"
        Me.HelpProvider1.SetShowHelp(Me.GroupBoxSeitenränder, False)
        Me.GroupBoxSeitenränder.Size = New System.Drawing.Size(152, 168)
        Me.GroupBoxSeitenränder.TabIndex = 36
        Me.GroupBoxSeitenränder.TabStop = False
        Me.GroupBoxSeitenränder.Text = "Ränder mm"
        '
        'NumericUpDownRandUnten
        '
        Me.NumericUpDownRandUnten.DecimalPlaces = 2
        Me.NumericUpDownRandUnten.Location = New System.Drawing.Point(72, 128)
        Me.NumericUpDownRandUnten.Name = "NumericUpDownRandUnten"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRandUnten, False)
        Me.NumericUpDownRandUnten.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRandUnten.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumericUpDownRandUnten, "Ändert den unteren Rand")
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(16, 128)
        Me.Label17.Name = "Label17"
        Me.HelpProvider1.SetShowHelp(Me.Label17, False)
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Unten"
        '
        'NumericUpDownRandRechts
        '
        Me.NumericUpDownRandRechts.DecimalPlaces = 2
        Me.NumericUpDownRandRechts.Location = New System.Drawing.Point(72, 96)
        Me.NumericUpDownRandRechts.Name = "NumericUpDownRandRechts"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRandRechts, False)
        Me.NumericUpDownRandRechts.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRandRechts.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.NumericUpDownRandRechts, "Ändert den rechten Rand")
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(16, 96)
        Me.Label16.Name = "Label16"
        Me.HelpProvider1.SetShowHelp(Me.Label16, False)
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Rechts"
        '
        'NumericUpDownRandOben
        '
        Me.NumericUpDownRandOben.DecimalPlaces = 2
        Me.NumericUpDownRandOben.Location = New System.Drawing.Point(72, 64)
        Me.NumericUpDownRandOben.Name = "NumericUpDownRandOben"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRandOben, False)
        Me.NumericUpDownRandOben.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRandOben.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumericUpDownRandOben, "Ändert den oberen Rand")
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(16, 64)
        Me.Label14.Name = "Label14"
        Me.HelpProvider1.SetShowHelp(Me.Label14, False)
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Oben"
        '
        'NumericUpDownRandLinks
        '
        Me.NumericUpDownRandLinks.DecimalPlaces = 2
        Me.NumericUpDownRandLinks.Location = New System.Drawing.Point(72, 32)
        Me.NumericUpDownRandLinks.Name = "NumericUpDownRandLinks"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownRandLinks, False)
        Me.NumericUpDownRandLinks.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownRandLinks.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumericUpDownRandLinks, "Ändert den linken Rand")
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(16, 32)
        Me.Label13.Name = "Label13"
        Me.HelpProvider1.SetShowHelp(Me.Label13, False)
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Links"
        '
        'PanelTabPageLinks2
        '
        Me.PanelTabPageLinks2.AutoScroll = True
        Me.PanelTabPageLinks2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks2.Controls.Add(Me.ToolStrip5)
        Me.PanelTabPageLinks2.Location = New System.Drawing.Point(0, 362)
        Me.PanelTabPageLinks2.Name = "PanelTabPageLinks2"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks2, False)
        Me.PanelTabPageLinks2.Size = New System.Drawing.Size(168, 136)
        Me.PanelTabPageLinks2.TabIndex = 21
        Me.PanelTabPageLinks2.Visible = False
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonHintergrund2, Me.ToolStripButtonDesign2, Me.ToolStripButtonBild2, Me.ToolStripButtonRahmen2, Me.ToolStripButtonText2, Me.ToolStripButtonForm2})
        Me.ToolStrip5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Padding = New System.Windows.Forms.Padding(5, 10, 1, 8)
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(147, 158)
        Me.ToolStrip5.TabIndex = 41
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripButtonHintergrund2
        '
        Me.ToolStripButtonHintergrund2.Image = CType(resources.GetObject("ToolStripButtonHintergrund2.Image"), System.Drawing.Image)
        Me.ToolStripButtonHintergrund2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonHintergrund2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHintergrund2.Name = "ToolStripButtonHintergrund2"
        Me.ToolStripButtonHintergrund2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonHintergrund2.Text = "  Hintergrund"
        '
        'ToolStripButtonDesign2
        '
        Me.ToolStripButtonDesign2.Image = CType(resources.GetObject("ToolStripButtonDesign2.Image"), System.Drawing.Image)
        Me.ToolStripButtonDesign2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonDesign2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDesign2.Name = "ToolStripButtonDesign2"
        Me.ToolStripButtonDesign2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonDesign2.Text = "  Design"
        Me.ToolStripButtonDesign2.ToolTipText = "Das  Lernvideo wird geladen und gestartet"
        '
        'ToolStripButtonBild2
        '
        Me.ToolStripButtonBild2.Image = CType(resources.GetObject("ToolStripButtonBild2.Image"), System.Drawing.Image)
        Me.ToolStripButtonBild2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonBild2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBild2.Name = "ToolStripButtonBild2"
        Me.ToolStripButtonBild2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonBild2.Text = "  Bild"
        Me.ToolStripButtonBild2.ToolTipText = "Sucht nach aktuellen Versionen"
        '
        'ToolStripButtonRahmen2
        '
        Me.ToolStripButtonRahmen2.Image = CType(resources.GetObject("ToolStripButtonRahmen2.Image"), System.Drawing.Image)
        Me.ToolStripButtonRahmen2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonRahmen2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRahmen2.Name = "ToolStripButtonRahmen2"
        Me.ToolStripButtonRahmen2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonRahmen2.Text = "  Rahmen"
        Me.ToolStripButtonRahmen2.ToolTipText = " Zeigt die Webseite vom Hersteller"
        '
        'ToolStripButtonText2
        '
        Me.ToolStripButtonText2.Image = CType(resources.GetObject("ToolStripButtonText2.Image"), System.Drawing.Image)
        Me.ToolStripButtonText2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonText2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonText2.Name = "ToolStripButtonText2"
        Me.ToolStripButtonText2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonText2.Text = "  Text einfügen"
        Me.ToolStripButtonText2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButtonForm2
        '
        Me.ToolStripButtonForm2.Image = CType(resources.GetObject("ToolStripButtonForm2.Image"), System.Drawing.Image)
        Me.ToolStripButtonForm2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonForm2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonForm2.Name = "ToolStripButtonForm2"
        Me.ToolStripButtonForm2.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripButtonForm2.Text = "  Form einfügen"
        Me.ToolStripButtonForm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTabPageLinks3
        '
        Me.PanelTabPageLinks3.AutoScroll = True
        Me.PanelTabPageLinks3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks3.Controls.Add(Me.PanelDatenfelder)
        Me.PanelTabPageLinks3.Location = New System.Drawing.Point(0, 42)
        Me.PanelTabPageLinks3.Name = "PanelTabPageLinks3"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks3, False)
        Me.PanelTabPageLinks3.Size = New System.Drawing.Size(168, 226)
        Me.PanelTabPageLinks3.TabIndex = 22
        Me.PanelTabPageLinks3.TabStop = True
        Me.PanelTabPageLinks3.Visible = False
        '
        'PanelDatenfelder
        '
        Me.PanelDatenfelder.Controls.Add(Me.LinkLabelEditDatagrid)
        Me.PanelDatenfelder.Controls.Add(Me.LinkLabelDataAlign)
        Me.PanelDatenfelder.Controls.Add(Me.PanelDataSteuerung)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData32)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData32)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData31)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData31)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData30)
        Me.PanelDatenfelder.Controls.Add(Me.LinkLabelBilddatei)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData29)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData29)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData28)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData28)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData27)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData27)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData26)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData26)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData25)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData25)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData24)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData24)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData23)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData23)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData22)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData22)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData21)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData21)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData20)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData20)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData19)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData19)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData18)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData18)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData17)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData17)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData16)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData16)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData15)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData15)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData14)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData14)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData13)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData13)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData12)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData12)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData11)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData11)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData10)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData10)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData9)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData9)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData8)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData8)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData7)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData7)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData6)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData6)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData5)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData5)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData4)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData4)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData3)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData3)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData2)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData2)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData1)
        Me.PanelDatenfelder.Controls.Add(Me.LabelData1)
        Me.PanelDatenfelder.Controls.Add(Me.TextBoxData0)
        Me.PanelDatenfelder.Controls.Add(Me.Label37)
        Me.PanelDatenfelder.Controls.Add(Me.ToolStripTabLinks)
        Me.PanelDatenfelder.Location = New System.Drawing.Point(8, 5)
        Me.PanelDatenfelder.Name = "PanelDatenfelder"
        Me.HelpProvider1.SetShowHelp(Me.PanelDatenfelder, False)
        Me.PanelDatenfelder.Size = New System.Drawing.Size(152, 1800)
        Me.PanelDatenfelder.TabIndex = 4
        '
        'LinkLabelEditDatagrid
        '
        Me.LinkLabelEditDatagrid.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelEditDatagrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabelEditDatagrid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelEditDatagrid.LinkArea = New System.Windows.Forms.LinkArea(0, 21)
        Me.LinkLabelEditDatagrid.Location = New System.Drawing.Point(0, 1611)
        Me.LinkLabelEditDatagrid.Name = "LinkLabelEditDatagrid"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelEditDatagrid, False)
        Me.LinkLabelEditDatagrid.Size = New System.Drawing.Size(152, 19)
        Me.LinkLabelEditDatagrid.TabIndex = 121
        Me.LinkLabelEditDatagrid.TabStop = True
        Me.LinkLabelEditDatagrid.Text = "Zeige alle Datensätze"
        Me.LinkLabelEditDatagrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LinkLabelEditDatagrid, "Zeigt die Daten als Listenform an")
        '
        'LinkLabelDataAlign
        '
        Me.LinkLabelDataAlign.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelDataAlign.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabelDataAlign.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelDataAlign.LinkArea = New System.Windows.Forms.LinkArea(0, 23)
        Me.LinkLabelDataAlign.Location = New System.Drawing.Point(0, 1595)
        Me.LinkLabelDataAlign.Name = "LinkLabelDataAlign"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelDataAlign, False)
        Me.LinkLabelDataAlign.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabelDataAlign.TabIndex = 120
        Me.LinkLabelDataAlign.TabStop = True
        Me.LinkLabelDataAlign.Text = "Selektiere alle Rahmen"
        Me.LinkLabelDataAlign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LinkLabelDataAlign, "Selektiert alle Rahmen")
        Me.LinkLabelDataAlign.UseCompatibleTextRendering = True
        '
        'PanelDataSteuerung
        '
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonDataPos1)
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonDataEnde)
        Me.PanelDataSteuerung.Controls.Add(Me.TextBoxDataPos)
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonDelete)
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonNew)
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonDataZurück)
        Me.PanelDataSteuerung.Controls.Add(Me.ButtonDataVor)
        Me.PanelDataSteuerung.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDataSteuerung.Location = New System.Drawing.Point(0, 1472)
        Me.PanelDataSteuerung.Name = "PanelDataSteuerung"
        Me.HelpProvider1.SetShowHelp(Me.PanelDataSteuerung, False)
        Me.PanelDataSteuerung.Size = New System.Drawing.Size(152, 123)
        Me.PanelDataSteuerung.TabIndex = 200
        '
        'ButtonDataPos1
        '
        Me.ButtonDataPos1.ForeColor = System.Drawing.Color.Lavender
        Me.ButtonDataPos1.Image = CType(resources.GetObject("ButtonDataPos1.Image"), System.Drawing.Image)
        Me.ButtonDataPos1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDataPos1.Location = New System.Drawing.Point(-1, 17)
        Me.ButtonDataPos1.Name = "ButtonDataPos1"
        Me.HelpProvider1.SetShowHelp(Me.ButtonDataPos1, False)
        Me.ButtonDataPos1.Size = New System.Drawing.Size(24, 24)
        Me.ButtonDataPos1.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.ButtonDataPos1, "erster Datensatz")
        '
        'ButtonDataEnde
        '
        Me.ButtonDataEnde.Image = CType(resources.GetObject("ButtonDataEnde.Image"), System.Drawing.Image)
        Me.ButtonDataEnde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDataEnde.Location = New System.Drawing.Point(127, 17)
        Me.ButtonDataEnde.Name = "ButtonDataEnde"
        Me.HelpProvider1.SetShowHelp(Me.ButtonDataEnde, False)
        Me.ButtonDataEnde.Size = New System.Drawing.Size(24, 24)
        Me.ButtonDataEnde.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.ButtonDataEnde, "letzter Datensatz")
        '
        'TextBoxDataPos
        '
        Me.TextBoxDataPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDataPos.Location = New System.Drawing.Point(55, 20)
        Me.TextBoxDataPos.Name = "TextBoxDataPos"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxDataPos, False)
        Me.TextBoxDataPos.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxDataPos.TabIndex = 116
        Me.TextBoxDataPos.Text = "1"
        Me.TextBoxDataPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Image = CType(resources.GetObject("ButtonDelete.Image"), System.Drawing.Image)
        Me.ButtonDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDelete.Location = New System.Drawing.Point(0, 85)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.HelpProvider1.SetShowHelp(Me.ButtonDelete, False)
        Me.ButtonDelete.Size = New System.Drawing.Size(152, 31)
        Me.ButtonDelete.TabIndex = 111
        Me.ButtonDelete.Text = "  Datensatz löschen"
        Me.ButtonDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonDelete, "Löscht den aktuellen Datensatz")
        '
        'ButtonNew
        '
        Me.ButtonNew.Image = CType(resources.GetObject("ButtonNew.Image"), System.Drawing.Image)
        Me.ButtonNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonNew.Location = New System.Drawing.Point(0, 48)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.HelpProvider1.SetShowHelp(Me.ButtonNew, False)
        Me.ButtonNew.Size = New System.Drawing.Size(152, 31)
        Me.ButtonNew.TabIndex = 110
        Me.ButtonNew.Text = "  Neuer Datensatz"
        Me.ButtonNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonNew, "Erstellt einen neuen Datensatz")
        '
        'ButtonDataZurück
        '
        Me.ButtonDataZurück.Image = CType(resources.GetObject("ButtonDataZurück.Image"), System.Drawing.Image)
        Me.ButtonDataZurück.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDataZurück.Location = New System.Drawing.Point(23, 17)
        Me.ButtonDataZurück.Name = "ButtonDataZurück"
        Me.HelpProvider1.SetShowHelp(Me.ButtonDataZurück, False)
        Me.ButtonDataZurück.Size = New System.Drawing.Size(24, 24)
        Me.ButtonDataZurück.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.ButtonDataZurück, "voriger Datensatz")
        '
        'ButtonDataVor
        '
        Me.ButtonDataVor.Image = CType(resources.GetObject("ButtonDataVor.Image"), System.Drawing.Image)
        Me.ButtonDataVor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDataVor.Location = New System.Drawing.Point(103, 17)
        Me.ButtonDataVor.Name = "ButtonDataVor"
        Me.HelpProvider1.SetShowHelp(Me.ButtonDataVor, False)
        Me.ButtonDataVor.Size = New System.Drawing.Size(24, 24)
        Me.ButtonDataVor.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.ButtonDataVor, "nächster Datensatz")
        '
        'TextBoxData32
        '
        Me.TextBoxData32.AcceptsReturn = True
        Me.TextBoxData32.BackColor = System.Drawing.Color.White
        Me.TextBoxData32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData32.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData32.Location = New System.Drawing.Point(0, 1415)
        Me.TextBoxData32.MaxLength = 32000
        Me.TextBoxData32.Multiline = True
        Me.TextBoxData32.Name = "TextBoxData32"
        Me.TextBoxData32.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData32, False)
        Me.TextBoxData32.Size = New System.Drawing.Size(152, 57)
        Me.TextBoxData32.TabIndex = 32
        '
        'LabelData32
        '
        Me.LabelData32.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData32.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData32.Location = New System.Drawing.Point(0, 1396)
        Me.LabelData32.Name = "LabelData32"
        Me.LabelData32.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData32, False)
        Me.LabelData32.Size = New System.Drawing.Size(152, 19)
        Me.LabelData32.TabIndex = 95
        Me.LabelData32.Text = "Firm"
        Me.LabelData32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData31
        '
        Me.TextBoxData31.AcceptsReturn = True
        Me.TextBoxData31.BackColor = System.Drawing.Color.White
        Me.TextBoxData31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData31.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData31.Location = New System.Drawing.Point(0, 1344)
        Me.TextBoxData31.MaxLength = 32000
        Me.TextBoxData31.Multiline = True
        Me.TextBoxData31.Name = "TextBoxData31"
        Me.TextBoxData31.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData31, False)
        Me.TextBoxData31.Size = New System.Drawing.Size(152, 52)
        Me.TextBoxData31.TabIndex = 31
        '
        'LabelData31
        '
        Me.LabelData31.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData31.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData31.Location = New System.Drawing.Point(0, 1326)
        Me.LabelData31.Name = "LabelData31"
        Me.LabelData31.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData31, False)
        Me.LabelData31.Size = New System.Drawing.Size(152, 18)
        Me.LabelData31.TabIndex = 93
        Me.LabelData31.Text = "Firm"
        Me.LabelData31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData30
        '
        Me.TextBoxData30.BackColor = System.Drawing.Color.White
        Me.TextBoxData30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData30.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData30.Location = New System.Drawing.Point(0, 1306)
        Me.TextBoxData30.MaxLength = 255
        Me.TextBoxData30.Name = "TextBoxData30"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData30, False)
        Me.TextBoxData30.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData30.TabIndex = 30
        '
        'LinkLabelBilddatei
        '
        Me.LinkLabelBilddatei.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabelBilddatei.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelBilddatei.Location = New System.Drawing.Point(0, 1287)
        Me.LinkLabelBilddatei.Name = "LinkLabelBilddatei"
        Me.LinkLabelBilddatei.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.LinkLabelBilddatei.Size = New System.Drawing.Size(152, 19)
        Me.LinkLabelBilddatei.TabIndex = 98
        Me.LinkLabelBilddatei.TabStop = True
        Me.LinkLabelBilddatei.Text = "Bilddatei ..."
        '
        'TextBoxData29
        '
        Me.TextBoxData29.BackColor = System.Drawing.Color.White
        Me.TextBoxData29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData29.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData29.Location = New System.Drawing.Point(0, 1267)
        Me.TextBoxData29.MaxLength = 255
        Me.TextBoxData29.Name = "TextBoxData29"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData29, False)
        Me.TextBoxData29.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData29.TabIndex = 29
        '
        'LabelData29
        '
        Me.LabelData29.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData29.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData29.Location = New System.Drawing.Point(0, 1248)
        Me.LabelData29.Name = "LabelData29"
        Me.LabelData29.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData29, False)
        Me.LabelData29.Size = New System.Drawing.Size(152, 19)
        Me.LabelData29.TabIndex = 89
        Me.LabelData29.Text = "Firm"
        Me.LabelData29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData28
        '
        Me.TextBoxData28.BackColor = System.Drawing.Color.White
        Me.TextBoxData28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData28.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData28.Location = New System.Drawing.Point(0, 1228)
        Me.TextBoxData28.MaxLength = 255
        Me.TextBoxData28.Name = "TextBoxData28"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData28, False)
        Me.TextBoxData28.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData28.TabIndex = 28
        '
        'LabelData28
        '
        Me.LabelData28.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData28.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData28.Location = New System.Drawing.Point(0, 1210)
        Me.LabelData28.Name = "LabelData28"
        Me.LabelData28.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData28, False)
        Me.LabelData28.Size = New System.Drawing.Size(152, 18)
        Me.LabelData28.TabIndex = 87
        Me.LabelData28.Text = "Firm"
        Me.LabelData28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData27
        '
        Me.TextBoxData27.BackColor = System.Drawing.Color.White
        Me.TextBoxData27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData27.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData27.Location = New System.Drawing.Point(0, 1190)
        Me.TextBoxData27.MaxLength = 255
        Me.TextBoxData27.Name = "TextBoxData27"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData27, False)
        Me.TextBoxData27.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData27.TabIndex = 27
        '
        'LabelData27
        '
        Me.LabelData27.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData27.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData27.Location = New System.Drawing.Point(0, 1172)
        Me.LabelData27.Name = "LabelData27"
        Me.LabelData27.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData27, False)
        Me.LabelData27.Size = New System.Drawing.Size(152, 18)
        Me.LabelData27.TabIndex = 85
        Me.LabelData27.Text = "Firm"
        Me.LabelData27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData26
        '
        Me.TextBoxData26.BackColor = System.Drawing.Color.White
        Me.TextBoxData26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData26.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData26.Location = New System.Drawing.Point(0, 1152)
        Me.TextBoxData26.MaxLength = 255
        Me.TextBoxData26.Name = "TextBoxData26"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData26, False)
        Me.TextBoxData26.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData26.TabIndex = 26
        '
        'LabelData26
        '
        Me.LabelData26.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData26.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData26.Location = New System.Drawing.Point(0, 1135)
        Me.LabelData26.Name = "LabelData26"
        Me.LabelData26.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData26, False)
        Me.LabelData26.Size = New System.Drawing.Size(152, 17)
        Me.LabelData26.TabIndex = 83
        Me.LabelData26.Text = "Firm"
        Me.LabelData26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData25
        '
        Me.TextBoxData25.BackColor = System.Drawing.Color.White
        Me.TextBoxData25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData25.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData25.Location = New System.Drawing.Point(0, 1115)
        Me.TextBoxData25.MaxLength = 255
        Me.TextBoxData25.Name = "TextBoxData25"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData25, False)
        Me.TextBoxData25.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData25.TabIndex = 25
        '
        'LabelData25
        '
        Me.LabelData25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData25.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData25.Location = New System.Drawing.Point(0, 1096)
        Me.LabelData25.Name = "LabelData25"
        Me.LabelData25.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData25, False)
        Me.LabelData25.Size = New System.Drawing.Size(152, 19)
        Me.LabelData25.TabIndex = 81
        Me.LabelData25.Text = "Firm"
        Me.LabelData25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData24
        '
        Me.TextBoxData24.BackColor = System.Drawing.Color.White
        Me.TextBoxData24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData24.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData24.Location = New System.Drawing.Point(0, 1076)
        Me.TextBoxData24.MaxLength = 255
        Me.TextBoxData24.Name = "TextBoxData24"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData24, False)
        Me.TextBoxData24.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData24.TabIndex = 24
        '
        'LabelData24
        '
        Me.LabelData24.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData24.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData24.Location = New System.Drawing.Point(0, 1058)
        Me.LabelData24.Name = "LabelData24"
        Me.LabelData24.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData24, False)
        Me.LabelData24.Size = New System.Drawing.Size(152, 18)
        Me.LabelData24.TabIndex = 79
        Me.LabelData24.Text = "Firm"
        Me.LabelData24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData23
        '
        Me.TextBoxData23.BackColor = System.Drawing.Color.White
        Me.TextBoxData23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData23.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData23.Location = New System.Drawing.Point(0, 1038)
        Me.TextBoxData23.MaxLength = 255
        Me.TextBoxData23.Name = "TextBoxData23"
        Me.TextBoxData23.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData23, False)
        Me.TextBoxData23.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData23.TabIndex = 23
        '
        'LabelData23
        '
        Me.LabelData23.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData23.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData23.Location = New System.Drawing.Point(0, 1019)
        Me.LabelData23.Name = "LabelData23"
        Me.LabelData23.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData23, False)
        Me.LabelData23.Size = New System.Drawing.Size(152, 19)
        Me.LabelData23.TabIndex = 77
        Me.LabelData23.Text = "Firm"
        Me.LabelData23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData22
        '
        Me.TextBoxData22.BackColor = System.Drawing.Color.White
        Me.TextBoxData22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData22.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData22.Location = New System.Drawing.Point(0, 999)
        Me.TextBoxData22.MaxLength = 255
        Me.TextBoxData22.Name = "TextBoxData22"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData22, False)
        Me.TextBoxData22.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData22.TabIndex = 22
        '
        'LabelData22
        '
        Me.LabelData22.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData22.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData22.Location = New System.Drawing.Point(0, 982)
        Me.LabelData22.Name = "LabelData22"
        Me.LabelData22.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData22, False)
        Me.LabelData22.Size = New System.Drawing.Size(152, 17)
        Me.LabelData22.TabIndex = 75
        Me.LabelData22.Text = "Firm"
        Me.LabelData22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData21
        '
        Me.TextBoxData21.BackColor = System.Drawing.Color.White
        Me.TextBoxData21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData21.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData21.Location = New System.Drawing.Point(0, 962)
        Me.TextBoxData21.MaxLength = 255
        Me.TextBoxData21.Name = "TextBoxData21"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData21, False)
        Me.TextBoxData21.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData21.TabIndex = 21
        '
        'LabelData21
        '
        Me.LabelData21.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData21.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData21.Location = New System.Drawing.Point(0, 946)
        Me.LabelData21.Name = "LabelData21"
        Me.LabelData21.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData21, False)
        Me.LabelData21.Size = New System.Drawing.Size(152, 16)
        Me.LabelData21.TabIndex = 73
        Me.LabelData21.Text = "Firm"
        Me.LabelData21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBoxData20
        '
        Me.TextBoxData20.BackColor = System.Drawing.Color.White
    End Sub

End Class
