Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.LinkLabelVolleGröße.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelVolleGröße.LinkArea = New System.Windows.Forms.LinkArea(0, 11)
        Me.LinkLabelVolleGröße.Location = New System.Drawing.Point(8, 360)
        Me.LinkLabelVolleGröße.Name = "LinkLabelVolleGröße"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelVolleGröße, False)
        Me.LinkLabelVolleGröße.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabelVolleGröße.TabIndex = 54
        Me.LinkLabelVolleGröße.TabStop = True
        Me.LinkLabelVolleGröße.Text = "Volle Größe"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabel5.LinkArea = New System.Windows.Forms.LinkArea(0, 7)
        Me.LinkLabel5.Location = New System.Drawing.Point(8, 384)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabel5, False)
        Me.LinkLabel5.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabel5.TabIndex = 53
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Löschen"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 104)
        Me.Label11.Name = "Label11"
        Me.HelpProvider1.SetShowHelp(Me.Label11, False)
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Drehwinkel"
        '
        'NumericUpDownWinkelSchrift
        '
        Me.NumericUpDownWinkelSchrift.Location = New System.Drawing.Point(96, 104)
        Me.NumericUpDownWinkelSchrift.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumericUpDownWinkelSchrift.Name = "NumericUpDownWinkelSchrift"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownWinkelSchrift, False)
        Me.NumericUpDownWinkelSchrift.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownWinkelSchrift.TabIndex = 23
        '
        'PanelTabPage11
        '
        Me.PanelTabPage11.AutoScroll = True
        Me.PanelTabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage11.Location = New System.Drawing.Point(1, 322)
        Me.PanelTabPage11.Name = "PanelTabPage11"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage11, False)
        Me.PanelTabPage11.Size = New System.Drawing.Size(176, 16)
        Me.PanelTabPage11.TabIndex = 23
        Me.PanelTabPage11.Visible = False
        '
        'PanelTabPage10
        '
        Me.PanelTabPage10.AutoScroll = True
        Me.PanelTabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage10.Location = New System.Drawing.Point(1, 306)
        Me.PanelTabPage10.Name = "PanelTabPage10"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage10, False)
        Me.PanelTabPage10.Size = New System.Drawing.Size(176, 10)
        Me.PanelTabPage10.TabIndex = 22
        Me.PanelTabPage10.Visible = False
        '
        'PictureBoxTabPage11
        '
        Me.PictureBoxTabPage11.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage11.Location = New System.Drawing.Point(0, 132)
        Me.PictureBoxTabPage11.Name = "PictureBoxTabPage11"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage11, False)
        Me.PictureBoxTabPage11.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage11.TabIndex = 21
        Me.PictureBoxTabPage11.TabStop = False
        Me.PictureBoxTabPage11.Visible = False
        '
        'PictureBoxTabPage10
        '
        Me.PictureBoxTabPage10.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage10.Location = New System.Drawing.Point(0, 120)
        Me.PictureBoxTabPage10.Name = "PictureBoxTabPage10"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage10, False)
        Me.PictureBoxTabPage10.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage10.TabIndex = 20
        Me.PictureBoxTabPage10.TabStop = False
        Me.PictureBoxTabPage10.Visible = False
        '
        'PanelTabPage9
        '
        Me.PanelTabPage9.AutoScroll = True
        Me.PanelTabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage9.Location = New System.Drawing.Point(0, 290)
        Me.PanelTabPage9.Name = "PanelTabPage9"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage9, False)
        Me.PanelTabPage9.Size = New System.Drawing.Size(176, 10)
        Me.PanelTabPage9.TabIndex = 19
        Me.PanelTabPage9.Visible = False
        '
        'PanelTabPage6
        '
        Me.PanelTabPage6.AutoScroll = True
        Me.PanelTabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage6.Location = New System.Drawing.Point(1, 251)
        Me.PanelTabPage6.Name = "PanelTabPage6"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage6, False)
        Me.PanelTabPage6.Size = New System.Drawing.Size(176, 14)
        Me.PanelTabPage6.TabIndex = 11
        Me.PanelTabPage6.Visible = False
        '
        'PanelTabPage2
        '
        Me.PanelTabPage2.AutoScroll = True
        Me.PanelTabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage2.Location = New System.Drawing.Point(0, 178)
        Me.PanelTabPage2.Name = "PanelTabPage2"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage2, False)
        Me.PanelTabPage2.Size = New System.Drawing.Size(176, 16)
        Me.PanelTabPage2.TabIndex = 7
        Me.PanelTabPage2.Visible = False
        '
        'PanelTabPage4
        '
        Me.PanelTabPage4.AutoScroll = True
        Me.PanelTabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage4.Location = New System.Drawing.Point(1, 214)
        Me.PanelTabPage4.Name = "PanelTabPage4"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage4, False)
        Me.PanelTabPage4.Size = New System.Drawing.Size(176, 13)
        Me.PanelTabPage4.TabIndex = 9
        Me.PanelTabPage4.Visible = False
        '
        'PanelTabPage5
        '
        Me.PanelTabPage5.AutoScroll = True
        Me.PanelTabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage5.Location = New System.Drawing.Point(1, 233)
        Me.PanelTabPage5.Name = "PanelTabPage5"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage5, False)
        Me.PanelTabPage5.Size = New System.Drawing.Size(176, 12)
        Me.PanelTabPage5.TabIndex = 10
        Me.PanelTabPage5.Visible = False
        '
        'PanelTabPage8
        '
        Me.PanelTabPage8.AutoScroll = True
        Me.PanelTabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage8.Location = New System.Drawing.Point(0, 271)
        Me.PanelTabPage8.Name = "PanelTabPage8"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage8, False)
        Me.PanelTabPage8.Size = New System.Drawing.Size(176, 13)
        Me.PanelTabPage8.TabIndex = 18
        Me.PanelTabPage8.Visible = False
        '
        'PictureBoxTabPage9
        '
        Me.PictureBoxTabPage9.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage9.Location = New System.Drawing.Point(0, 108)
        Me.PictureBoxTabPage9.Name = "PictureBoxTabPage9"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage9, False)
        Me.PictureBoxTabPage9.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage9.TabIndex = 17
        Me.PictureBoxTabPage9.TabStop = False
        Me.PictureBoxTabPage9.Visible = False
        '
        'PictureBoxTabPage8
        '
        Me.PictureBoxTabPage8.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage8.Location = New System.Drawing.Point(0, 96)
        Me.PictureBoxTabPage8.Name = "PictureBoxTabPage8"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage8, False)
        Me.PictureBoxTabPage8.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage8.TabIndex = 16
        Me.PictureBoxTabPage8.TabStop = False
        Me.PictureBoxTabPage8.Visible = False
        '
        'PanelTabPageProgramminfo
        '
        Me.PanelTabPageProgramminfo.AutoScroll = True
        Me.PanelTabPageProgramminfo.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPageProgramminfo.Controls.Add(Me.ToolStrip3)
        Me.PanelTabPageProgramminfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTabPageProgramminfo.Location = New System.Drawing.Point(0, 581)
        Me.PanelTabPageProgramminfo.Name = "PanelTabPageProgramminfo"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageProgramminfo, False)
        Me.PanelTabPageProgramminfo.Size = New System.Drawing.Size(183, 142)
        Me.PanelTabPageProgramminfo.TabIndex = 13
        Me.PanelTabPageProgramminfo.Visible = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonBestellen, Me.ToolStripButtonVideo, Me.ToolStripButtonUpdate, Me.ToolStripButton1, Me.ToolStripButtonAktuallisieren})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 39)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(183, 103)
        Me.ToolStrip3.TabIndex = 36
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButtonBestellen
        '
        Me.ToolStripButtonBestellen.Image = CType(resources.GetObject("ToolStripButtonBestellen.Image"), System.Drawing.Image)
        Me.ToolStripButtonBestellen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonBestellen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBestellen.Name = "ToolStripButtonBestellen"
        Me.ToolStripButtonBestellen.Size = New System.Drawing.Size(176, 20)
        Me.ToolStripButtonBestellen.Text = " Vollversion bestellen"
        '
        'ToolStripButtonVideo
        '
        Me.ToolStripButtonVideo.Image = CType(resources.GetObject("ToolStripButtonVideo.Image"), System.Drawing.Image)
        Me.ToolStripButtonVideo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonVideo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonVideo.Name = "ToolStripButtonVideo"
        Me.ToolStripButtonVideo.Size = New System.Drawing.Size(176, 20)
        Me.ToolStripButtonVideo.Text = " Lernvideo ansehen"
        Me.ToolStripButtonVideo.ToolTipText = "Das  Lernvideo wird geladen und gestartet"
        '
        'ToolStripButtonUpdate
        '
        Me.ToolStripButtonUpdate.Image = CType(resources.GetObject("ToolStripButtonUpdate.Image"), System.Drawing.Image)
        Me.ToolStripButtonUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUpdate.Name = "ToolStripButtonUpdate"
        Me.ToolStripButtonUpdate.Size = New System.Drawing.Size(176, 20)
        Me.ToolStripButtonUpdate.Text = " Updates suchen"
        Me.ToolStripButtonUpdate.ToolTipText = "Sucht nach aktuellen Versionen"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(176, 20)
        Me.ToolStripButton1.Text = " Musterfirma-Homepage"
        Me.ToolStripButton1.ToolTipText = " Zeigt die Webseite vom Hersteller"
        '
        'ToolStripButtonAktuallisieren
        '
        Me.ToolStripButtonAktuallisieren.Image = CType(resources.GetObject("ToolStripButtonAktuallisieren.Image"), System.Drawing.Image)
        Me.ToolStripButtonAktuallisieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonAktuallisieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAktuallisieren.Name = "ToolStripButtonAktuallisieren"
        Me.ToolStripButtonAktuallisieren.Size = New System.Drawing.Size(176, 20)
        Me.ToolStripButtonAktuallisieren.Text = " Update laden"
        Me.ToolStripButtonAktuallisieren.Visible = False
        '
        'PanelTabPage7
        '
        Me.PanelTabPage7.AutoScroll = True
        Me.PanelTabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage7.Controls.Add(Me.GroupBox9)
        Me.PanelTabPage7.Controls.Add(Me.GroupBox10)
        Me.PanelTabPage7.Controls.Add(Me.CheckBoxEffekte)
        Me.PanelTabPage7.Controls.Add(Me.GroupBox8)
        Me.PanelTabPage7.Location = New System.Drawing.Point(3, 398)
        Me.PanelTabPage7.Name = "PanelTabPage7"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage7, False)
        Me.PanelTabPage7.Size = New System.Drawing.Size(176, 49)
        Me.PanelTabPage7.TabIndex = 15
        Me.PanelTabPage7.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.TrackBarVerformung)
        Me.GroupBox9.Controls.Add(Me.PictureBoxVerformung)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 320)
        Me.GroupBox9.Name = "GroupBox9"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox9, False)
        Me.GroupBox9.Size = New System.Drawing.Size(152, 160)
        Me.GroupBox9.TabIndex = 63
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Verformung"
        Me.GroupBox9.Visible = False
        '
        'TrackBarVerformung
        '
        Me.TrackBarVerformung.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TrackBarVerformung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TrackBarVerformung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBarVerformung.Location = New System.Drawing.Point(16, 96)
        Me.TrackBarVerformung.Maximum = 255
        Me.TrackBarVerformung.Minimum = 1
        Me.TrackBarVerformung.Name = "TrackBarVerformung"
        Me.TrackBarVerformung.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.HelpProvider1.SetShowHelp(Me.TrackBarVerformung, False)
        Me.TrackBarVerformung.Size = New System.Drawing.Size(120, 45)
        Me.TrackBarVerformung.TabIndex = 2
        Me.TrackBarVerformung.TickFrequency = 63
        Me.TrackBarVerformung.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBarVerformung.Value = 1
        '
        'PictureBoxVerformung
        '
        Me.PictureBoxVerformung.BackColor = System.Drawing.Color.White
        Me.PictureBoxVerformung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxVerformung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PictureBoxVerformung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxVerformung.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxVerformung.Name = "PictureBoxVerformung"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxVerformung, False)
        Me.PictureBoxVerformung.Size = New System.Drawing.Size(104, 64)
        Me.PictureBoxVerformung.TabIndex = 48
        Me.PictureBoxVerformung.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.PictureBoxClipPosition)
        Me.GroupBox10.Controls.Add(Me.TrackBarClipping)
        Me.GroupBox10.Controls.Add(Me.PanelClipping)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox10.Name = "GroupBox10"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox10, False)
        Me.GroupBox10.Size = New System.Drawing.Size(152, 128)
        Me.GroupBox10.TabIndex = 64
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Clipping"
        '
        'PictureBoxClipPosition
        '
        Me.PictureBoxClipPosition.BackColor = System.Drawing.Color.LemonChiffon
        Me.PictureBoxClipPosition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxClipPosition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxClipPosition.Location = New System.Drawing.Point(16, 24)
        Me.PictureBoxClipPosition.Name = "PictureBoxClipPosition"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxClipPosition, False)
        Me.PictureBoxClipPosition.Size = New System.Drawing.Size(42, 42)
        Me.PictureBoxClipPosition.TabIndex = 9
        Me.PictureBoxClipPosition.TabStop = False
        '
        'TrackBarClipping
        '
        Me.TrackBarClipping.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarClipping.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBarClipping.Location = New System.Drawing.Point(16, 80)
        Me.TrackBarClipping.Maximum = 100
        Me.TrackBarClipping.Name = "TrackBarClipping"
        Me.TrackBarClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.TrackBarClipping, False)
        Me.TrackBarClipping.Size = New System.Drawing.Size(112, 45)
        Me.TrackBarClipping.TabIndex = 8
        Me.TrackBarClipping.TickFrequency = 10
        Me.TrackBarClipping.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'PanelClipping
        '
        Me.PanelClipping.AutoScroll = True
        Me.PanelClipping.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelClipping.Controls.Add(Me.PictureBoxClipping)
        Me.PanelClipping.Location = New System.Drawing.Point(64, 24)
        Me.PanelClipping.Name = "PanelClipping"
        Me.HelpProvider1.SetShowHelp(Me.PanelClipping, False)
        Me.PanelClipping.Size = New System.Drawing.Size(72, 56)
        Me.PanelClipping.TabIndex = 7
        '
        'PictureBoxClipping
        '
        Me.PictureBoxClipping.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxClipping.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxClipping.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxClipping.Name = "PictureBoxClipping"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxClipping, False)
        Me.PictureBoxClipping.Size = New System.Drawing.Size(43, 43)
        Me.PictureBoxClipping.TabIndex = 0
        Me.PictureBoxClipping.TabStop = False
        '
        'CheckBoxEffekte
        '
        Me.CheckBoxEffekte.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxEffekte.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxEffekte.Location = New System.Drawing.Point(8, 8)
        Me.CheckBoxEffekte.Name = "CheckBoxEffekte"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxEffekte, False)
        Me.CheckBoxEffekte.Size = New System.Drawing.Size(152, 16)
        Me.CheckBoxEffekte.TabIndex = 62
        Me.CheckBoxEffekte.Text = "Effekte ein"
        Me.CheckBoxEffekte.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TrackBarTransparenz)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox8.Name = "GroupBox8"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox8, False)
        Me.GroupBox8.Size = New System.Drawing.Size(152, 88)
        Me.GroupBox8.TabIndex = 47
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Transparenz"
        '
        'TrackBarTransparenz
        '
        Me.TrackBarTransparenz.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBarTransparenz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBarTransparenz.Location = New System.Drawing.Point(16, 32)
        Me.TrackBarTransparenz.Maximum = 255
        Me.TrackBarTransparenz.Name = "TrackBarTransparenz"
        Me.TrackBarTransparenz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.HelpProvider1.SetShowHelp(Me.TrackBarTransparenz, False)
        Me.TrackBarTransparenz.Size = New System.Drawing.Size(120, 45)
        Me.TrackBarTransparenz.TabIndex = 2
        Me.TrackBarTransparenz.TickFrequency = 63
        Me.TrackBarTransparenz.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBarTransparenz.Value = 1
        '
        'PictureBoxTabPage7
        '
        Me.PictureBoxTabPage7.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage7.Location = New System.Drawing.Point(0, 84)
        Me.PictureBoxTabPage7.Name = "PictureBoxTabPage7"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage7, False)
        Me.PictureBoxTabPage7.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage7.TabIndex = 14
        Me.PictureBoxTabPage7.TabStop = False
        Me.PictureBoxTabPage7.Visible = False
        '
        'PanelTabPage3
        '
        Me.PanelTabPage3.AutoScroll = True
        Me.PanelTabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPage3.Location = New System.Drawing.Point(1, 194)
        Me.PanelTabPage3.Name = "PanelTabPage3"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPage3, False)
        Me.PanelTabPage3.Size = New System.Drawing.Size(176, 14)
        Me.PanelTabPage3.TabIndex = 8
        Me.PanelTabPage3.Visible = False
        '
        'PictureBoxTabPage6
        '
        Me.PictureBoxTabPage6.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage6.Location = New System.Drawing.Point(0, 72)
        Me.PictureBoxTabPage6.Name = "PictureBoxTabPage6"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage6, False)
        Me.PictureBoxTabPage6.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage6.TabIndex = 12
        Me.PictureBoxTabPage6.TabStop = False
        Me.PictureBoxTabPage6.Visible = False
        '
        'PictureBoxTabPage5
        '
        Me.PictureBoxTabPage5.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage5.Location = New System.Drawing.Point(0, 60)
        Me.PictureBoxTabPage5.Name = "PictureBoxTabPage5"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage5, False)
        Me.PictureBoxTabPage5.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage5.TabIndex = 5
        Me.PictureBoxTabPage5.TabStop = False
        Me.PictureBoxTabPage5.Visible = False
        '
        'PictureBoxTabPage4
        '
        Me.PictureBoxTabPage4.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage4.Location = New System.Drawing.Point(0, 48)
        Me.PictureBoxTabPage4.Name = "PictureBoxTabPage4"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage4, False)
        Me.PictureBoxTabPage4.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage4.TabIndex = 4
        Me.PictureBoxTabPage4.TabStop = False
        Me.PictureBoxTabPage4.Visible = False
        '
        'PictureBoxTabPage3
        '
        Me.PictureBoxTabPage3.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage3.Location = New System.Drawing.Point(0, 36)
        Me.PictureBoxTabPage3.Name = "PictureBoxTabPage3"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage3, False)
        Me.PictureBoxTabPage3.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage3.TabIndex = 3
        Me.PictureBoxTabPage3.TabStop = False
        Me.PictureBoxTabPage3.Visible = False
        '
        'PictureBoxTabPage2
        '
        Me.PictureBoxTabPage2.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.PictureBoxTabPage2.Name = "PictureBoxTabPage2"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage2, False)
        Me.PictureBoxTabPage2.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage2.TabIndex = 2
        Me.PictureBoxTabPage2.TabStop = False
        Me.PictureBoxTabPage2.Visible = False
        '
        'PictureBoxTabPage1
        '
        Me.PictureBoxTabPage1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBoxTabPage1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPage1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPage1.Location = New System.Drawing.Point(0, 12)
        Me.PictureBoxTabPage1.Name = "PictureBoxTabPage1"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPage1, False)
        Me.PictureBoxTabPage1.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPage1.TabIndex = 1
        Me.PictureBoxTabPage1.TabStop = False
        Me.PictureBoxTabPage1.Visible = False
        '
        'PictureBoxTabPageTitel
        '
        Me.PictureBoxTabPageTitel.BackColor = System.Drawing.Color.Aqua
        Me.PictureBoxTabPageTitel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxTabPageTitel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxTabPageTitel.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxTabPageTitel.Name = "PictureBoxTabPageTitel"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxTabPageTitel, False)
        Me.PictureBoxTabPageTitel.Size = New System.Drawing.Size(183, 12)
        Me.PictureBoxTabPageTitel.TabIndex = 0
        Me.PictureBoxTabPageTitel.TabStop = False
        Me.PictureBoxTabPageTitel.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonOpen, Me.ToolStripButtonSave, Me.ToolStripButtonPrint, Me.ToolStripButtonPreview, Me.ToolStripButtonData, Me.ToolStripSeparator12, Me.ToolStripButtonCopy, Me.ToolStripButtonPaste, Me.ToolStripSeparator13, Me.ToolStripButtonUndo, Me.ToolStripButtonRedo, Me.ToolStripButtonDelete, Me.ToolStripSeparator14, Me.ToolStripButtonGrid, Me.ToolStripButtonCenterH, Me.ToolStripButtonCenterV, Me.ToolStripButtonFront, Me.ToolStripButtonBack})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip1, True)
        Me.ToolStrip1.Size = New System.Drawing.Size(862, 38)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = CType(resources.GetObject("ToolStripButtonNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(33, 35)
        Me.ToolStripButtonNew.Text = "Neu"
        Me.ToolStripButtonNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonNew.ToolTipText = "Erstellt ein neues Dokument"
        '
        'ToolStripButtonOpen
        '
        Me.ToolStripButtonOpen.Image = CType(resources.GetObject("ToolStripButtonOpen.Image"), System.Drawing.Image)
        Me.ToolStripButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOpen.Name = "ToolStripButtonOpen"
        Me.ToolStripButtonOpen.Size = New System.Drawing.Size(48, 35)
        Me.ToolStripButtonOpen.Text = "Öffnen"
        Me.ToolStripButtonOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonOpen.ToolTipText = "Lädt ein gespeichertes Dokument"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.Enabled = False
        Me.ToolStripButtonSave.Image = CType(resources.GetObject("ToolStripButtonSave.Image"), System.Drawing.Image)
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(63, 35)
        Me.ToolStripButtonSave.Text = "Speichern"
        Me.ToolStripButtonSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonSave.ToolTipText = "Speichert das Dokument"
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.Enabled = False
        Me.ToolStripButtonPrint.Image = CType(resources.GetObject("ToolStripButtonPrint.Image"), System.Drawing.Image)
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(55, 35)
        Me.ToolStripButtonPrint.Text = "Drucken"
        Me.ToolStripButtonPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonPreview
        '
        Me.ToolStripButtonPreview.Enabled = False
        Me.ToolStripButtonPreview.Image = CType(resources.GetObject("ToolStripButtonPreview.Image"), System.Drawing.Image)
        Me.ToolStripButtonPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPreview.Name = "ToolStripButtonPreview"
        Me.ToolStripButtonPreview.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripButtonPreview.Text = "Vorschau"
        Me.ToolStripButtonPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonPreview.ToolTipText = "Zeigt die Druckvorschau"
        '
        'ToolStripButtonData
        '
        Me.ToolStripButtonData.Enabled = False
        Me.ToolStripButtonData.Image = CType(resources.GetObject("ToolStripButtonData.Image"), System.Drawing.Image)
        Me.ToolStripButtonData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonData.Name = "ToolStripButtonData"
        Me.ToolStripButtonData.Size = New System.Drawing.Size(42, 35)
        Me.ToolStripButtonData.Text = "Daten"
        Me.ToolStripButtonData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonData.ToolTipText = "Öffnet die Datenbank"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButtonCopy
        '
        Me.ToolStripButtonCopy.Enabled = False
        Me.ToolStripButtonCopy.Image = CType(resources.GetObject("ToolStripButtonCopy.Image"), System.Drawing.Image)
        Me.ToolStripButtonCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCopy.Name = "ToolStripButtonCopy"
        Me.ToolStripButtonCopy.Size = New System.Drawing.Size(58, 35)
        Me.ToolStripButtonCopy.Text = "Kopieren"
        Me.ToolStripButtonCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonCopy.ToolTipText = "Kopiert einen Rahmen"
        '
        'ToolStripButtonPaste
        '
        Me.ToolStripButtonPaste.Enabled = False
        Me.ToolStripButtonPaste.Image = CType(resources.GetObject("ToolStripButtonPaste.Image"), System.Drawing.Image)
        Me.ToolStripButtonPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPaste.Name = "ToolStripButtonPaste"
        Me.ToolStripButtonPaste.Size = New System.Drawing.Size(58, 35)
        Me.ToolStripButtonPaste.Text = "Einfügen"
        Me.ToolStripButtonPaste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonPaste.ToolTipText = "Fügt einen kopierten Rahmen ein"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButtonUndo
        '
        Me.ToolStripButtonUndo.Enabled = False
        Me.ToolStripButtonUndo.Image = CType(resources.GetObject("ToolStripButtonUndo.Image"), System.Drawing.Image)
        Me.ToolStripButtonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUndo.Name = "ToolStripButtonUndo"
        Me.ToolStripButtonUndo.Size = New System.Drawing.Size(40, 35)
        Me.ToolStripButtonUndo.Text = "Undo"
        Me.ToolStripButtonUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonUndo.ToolTipText = "Macht eine Aktion rückgängig"
        '
        'ToolStripButtonRedo
        '
        Me.ToolStripButtonRedo.Enabled = False
        Me.ToolStripButtonRedo.Image = CType(resources.GetObject("ToolStripButtonRedo.Image"), System.Drawing.Image)
        Me.ToolStripButtonRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRedo.Name = "ToolStripButtonRedo"
        Me.ToolStripButtonRedo.Size = New System.Drawing.Size(38, 35)
        Me.ToolStripButtonRedo.Text = "Redo"
        Me.ToolStripButtonRedo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.Enabled = False
        Me.ToolStripButtonDelete.Image = CType(resources.GetObject("ToolStripButtonDelete.Image"), System.Drawing.Image)
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(55, 35)
        Me.ToolStripButtonDelete.Text = "Löschen"
        Me.ToolStripButtonDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonDelete.ToolTipText = "Löscht einen Rahmen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButtonGrid
        '
        Me.ToolStripButtonGrid.CheckOnClick = True
        Me.ToolStripButtonGrid.Enabled = False
        Me.ToolStripButtonGrid.Image = CType(resources.GetObject("ToolStripButtonGrid.Image"), System.Drawing.Image)
        Me.ToolStripButtonGrid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonGrid.Name = "ToolStripButtonGrid"
        Me.ToolStripButtonGrid.Size = New System.Drawing.Size(64, 35)
        Me.ToolStripButtonGrid.Text = "Hilfslinien"
        Me.ToolStripButtonGrid.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonGrid.ToolTipText = "Schaltet die Hilfslinien ein bzw. aus"
        '
        'ToolStripButtonCenterH
        '
        Me.ToolStripButtonCenterH.Enabled = False
        Me.ToolStripButtonCenterH.Image = CType(resources.GetObject("ToolStripButtonCenterH.Image"), System.Drawing.Image)
        Me.ToolStripButtonCenterH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCenterH.Name = "ToolStripButtonCenterH"
        Me.ToolStripButtonCenterH.Size = New System.Drawing.Size(70, 35)
        Me.ToolStripButtonCenterH.Text = "Zentriere H"
        Me.ToolStripButtonCenterH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonCenterH.ToolTipText = "Zentriert einen Rahmen in der Horizontalen"
        '
        'ToolStripButtonCenterV
        '
        Me.ToolStripButtonCenterV.Enabled = False
        Me.ToolStripButtonCenterV.Image = CType(resources.GetObject("ToolStripButtonCenterV.Image"), System.Drawing.Image)
        Me.ToolStripButtonCenterV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCenterV.Name = "ToolStripButtonCenterV"
        Me.ToolStripButtonCenterV.Size = New System.Drawing.Size(68, 35)
        Me.ToolStripButtonCenterV.Text = "Zentriere V"
        Me.ToolStripButtonCenterV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonCenterV.ToolTipText = "Zentriert einen Rahmen in der Vertikalen"
        '
        'ToolStripButtonFront
        '
        Me.ToolStripButtonFront.Enabled = False
        Me.ToolStripButtonFront.Image = CType(resources.GetObject("ToolStripButtonFront.Image"), System.Drawing.Image)
        Me.ToolStripButtonFront.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFront.Name = "ToolStripButtonFront"
        Me.ToolStripButtonFront.Size = New System.Drawing.Size(42, 35)
        Me.ToolStripButtonFront.Text = "Vorne"
        Me.ToolStripButtonFront.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonFront.ToolTipText = "Bringt einen Rahmen in den Vordergrund"
        '
        'ToolStripButtonBack
        '
        Me.ToolStripButtonBack.Enabled = False
        Me.ToolStripButtonBack.Image = CType(resources.GetObject("ToolStripButtonBack.Image"), System.Drawing.Image)
        Me.ToolStripButtonBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBack.Name = "ToolStripButtonBack"
        Me.ToolStripButtonBack.Size = New System.Drawing.Size(47, 35)
        Me.ToolStripButtonBack.Text = "Hinten"
        Me.ToolStripButtonBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonBack.ToolTipText = "Bringt einen Rahmen in den Hintergrund"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFile, Me.ToolStripMenuItemEdit, Me.ToolStripMenuItemInsert, Me.ToolStripMenuItemZoom, Me.ToolStripMenuItemTools, Me.ToolStripMenuItemHelp, Me.ToolStripMenuItemAdmin})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.HelpProvider1.SetShowHelp(Me.MenuStrip1, True)
        Me.MenuStrip1.Size = New System.Drawing.Size(1482, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItemFile
        '
        Me.ToolStripMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNew, Me.ToolStripMenuItemOpen, Me.ToolStripMenuItemSave, Me.ToolStripMenuItemSaveAs, Me.ToolStripMenuItemImportTerms, Me.ToolStripMenuItemExportTerms, Me.ToolStripSeparator1, Me.ToolStripMenuItemPrint, Me.ToolStripMenuItemPreview, Me.ToolStripMenuItemImageExport, Me.ToolStripMenuItemSendMail, Me.ToolStripSeparator2, Me.ToolStripMenuItemDatei1, Me.ToolStripMenuItemDatei2, Me.ToolStripMenuItemDatei3, Me.ToolStripMenuItemDatei4, Me.ToolStripMenuItemDatei5, Me.ToolStripSeparator3, Me.GrößeneinstellungToolStripMenuItem, Me.ToolStripMenuItemSettings, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuItemFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemFile.Name = "ToolStripMenuItemFile"
        Me.ToolStripMenuItemFile.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripMenuItemFile.Text = "&Datei"
        '
        'ToolStripMenuItemNew
        '
        Me.ToolStripMenuItemNew.Image = CType(resources.GetObject("ToolStripMenuItemNew.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemNew.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemNew.Name = "ToolStripMenuItemNew"
        Me.ToolStripMenuItemNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemNew.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemNew.Text = "Neu"
        '
        'ToolStripMenuItemOpen
        '
        Me.ToolStripMenuItemOpen.Image = CType(resources.GetObject("ToolStripMenuItemOpen.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemOpen.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemOpen.Name = "ToolStripMenuItemOpen"
        Me.ToolStripMenuItemOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemOpen.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemOpen.Text = "Öffnen"
        '
        'ToolStripMenuItemSave
        '
        Me.ToolStripMenuItemSave.Enabled = False
        Me.ToolStripMenuItemSave.Image = CType(resources.GetObject("ToolStripMenuItemSave.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSave.Name = "ToolStripMenuItemSave"
        Me.ToolStripMenuItemSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemSave.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemSave.Text = "Speichern"
        '
        'ToolStripMenuItemSaveAs
        '
        Me.ToolStripMenuItemSaveAs.Enabled = False
        Me.ToolStripMenuItemSaveAs.Name = "ToolStripMenuItemSaveAs"
        Me.ToolStripMenuItemSaveAs.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemSaveAs.Text = "Speichern als ..."
        '
        'ToolStripMenuItemImportTerms
        '
        Me.ToolStripMenuItemImportTerms.Enabled = False
        Me.ToolStripMenuItemImportTerms.Image = CType(resources.GetObject("ToolStripMenuItemImportTerms.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemImportTerms.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemImportTerms.Name = "ToolStripMenuItemImportTerms"
        Me.ToolStripMenuItemImportTerms.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemImportTerms.Text = "Termine laden"
        Me.ToolStripMenuItemImportTerms.Visible = False
        '
        'ToolStripMenuItemExportTerms
        '
        Me.ToolStripMenuItemExportTerms.Enabled = False
        Me.ToolStripMenuItemExportTerms.Image = CType(resources.GetObject("ToolStripMenuItemExportTerms.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemExportTerms.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemExportTerms.Name = "ToolStripMenuItemExportTerms"
        Me.ToolStripMenuItemExportTerms.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemExportTerms.Text = "Termine speichern"
        Me.ToolStripMenuItemExportTerms.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Enabled = False
        Me.ToolStripMenuItemPrint.Image = CType(resources.GetObject("ToolStripMenuItemPrint.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPrint.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemPrint.Text = "Drucken"
        '
        'ToolStripMenuItemPreview
        '
        Me.ToolStripMenuItemPreview.Enabled = False
        Me.ToolStripMenuItemPreview.Image = CType(resources.GetObject("ToolStripMenuItemPreview.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemPreview.Name = "ToolStripMenuItemPreview"
        Me.ToolStripMenuItemPreview.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPreview.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemPreview.Text = "Vorschau"
        '
        'ToolStripMenuItemImageExport
        '
        Me.ToolStripMenuItemImageExport.Enabled = False
        Me.ToolStripMenuItemImageExport.Image = CType(resources.GetObject("ToolStripMenuItemImageExport.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemImageExport.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemImageExport.Name = "ToolStripMenuItemImageExport"
        Me.ToolStripMenuItemImageExport.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemImageExport.Text = "Als Bild speichern"
        '
        'ToolStripMenuItemSendMail
        '
        Me.ToolStripMenuItemSendMail.Enabled = False
        Me.ToolStripMenuItemSendMail.Image = CType(resources.GetObject("ToolStripMenuItemSendMail.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSendMail.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSendMail.Name = "ToolStripMenuItemSendMail"
        Me.ToolStripMenuItemSendMail.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemSendMail.Text = "Als E-Mail senden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripMenuItemDatei1
        '
        Me.ToolStripMenuItemDatei1.Name = "ToolStripMenuItemDatei1"
        Me.ToolStripMenuItemDatei1.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemDatei1.Visible = False
        '
        'ToolStripMenuItemDatei2
        '
        Me.ToolStripMenuItemDatei2.Name = "ToolStripMenuItemDatei2"
        Me.ToolStripMenuItemDatei2.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemDatei2.Visible = False
        '
        'ToolStripMenuItemDatei3
        '
        Me.ToolStripMenuItemDatei3.Name = "ToolStripMenuItemDatei3"
        Me.ToolStripMenuItemDatei3.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemDatei3.Visible = False
        '
        'ToolStripMenuItemDatei4
        '
        Me.ToolStripMenuItemDatei4.Name = "ToolStripMenuItemDatei4"
        Me.ToolStripMenuItemDatei4.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemDatei4.Visible = False
        '
        'ToolStripMenuItemDatei5
        '
        Me.ToolStripMenuItemDatei5.Name = "ToolStripMenuItemDatei5"
        Me.ToolStripMenuItemDatei5.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemDatei5.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'GrößeneinstellungToolStripMenuItem
        '
        Me.GrößeneinstellungToolStripMenuItem.Enabled = False
        Me.GrößeneinstellungToolStripMenuItem.Image = CType(resources.GetObject("GrößeneinstellungToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GrößeneinstellungToolStripMenuItem.Name = "GrößeneinstellungToolStripMenuItem"
        Me.GrößeneinstellungToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GrößeneinstellungToolStripMenuItem.Text = "Größeneinstellung"
        Me.GrößeneinstellungToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItemSettings
        '
        Me.ToolStripMenuItemSettings.Image = CType(resources.GetObject("ToolStripMenuItemSettings.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSettings.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSettings.Name = "ToolStripMenuItemSettings"
        Me.ToolStripMenuItemSettings.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemSettings.Text = "Optionen"
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Image = CType(resources.GetObject("ToolStripMenuItemExit.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemExit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemExit.Text = "Ende"
        '
        'ToolStripMenuItemEdit
        '
        Me.ToolStripMenuItemEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCut, Me.ToolStripMenuItemCopy, Me.ToolStripMenuItemPaste, Me.ToolStripSeparator4, Me.ToolStripMenuItemUndo, Me.ToolStripMenuItemRedo, Me.ToolStripSeparator5, Me.ToolStripMenuItemDouble, Me.ToolStripMenuItemDelete, Me.ToolStripSeparator6, Me.ToolStripMenuItemPosition, Me.ToolStripMenuItemGroup, Me.ToolStripMenuItemEdit1, Me.ToolStripMenuItemRotate})
        Me.ToolStripMenuItemEdit.Enabled = False
        Me.ToolStripMenuItemEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemEdit.Name = "ToolStripMenuItemEdit"
        Me.ToolStripMenuItemEdit.Size = New System.Drawing.Size(75, 20)
        Me.ToolStripMenuItemEdit.Text = "Bearbeiten"
        '
        'ToolStripMenuItemCut
        '
        Me.ToolStripMenuItemCut.Image = CType(resources.GetObject("ToolStripMenuItemCut.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCut.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemCut.Name = "ToolStripMenuItemCut"
        Me.ToolStripMenuItemCut.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemCut.Text = "Ausschneiden"
    End Sub

End Class
