Imports System.Data.OleDb
Imports System.Math
Imports System.ComponentModel

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        '
        'ToolStrip4
        '
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTextEinfügen, Me.ToolStripButtonBildEinfügen, Me.ToolStripButtonEinfügenForm})
        Me.ToolStrip4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Padding = New System.Windows.Forms.Padding(8, 4, 8, 0)
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip4, True)
        Me.ToolStrip4.Size = New System.Drawing.Size(373, 31)
        Me.ToolStrip4.TabIndex = 12
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripButtonTextEinfügen
        '
        Me.ToolStripButtonTextEinfügen.Enabled = False
        Me.ToolStripButtonTextEinfügen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonTextEinfügen.Image = CType(resources.GetObject("ToolStripButtonTextEinfügen.Image"), System.Drawing.Image)
        Me.ToolStripButtonTextEinfügen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTextEinfügen.Name = "ToolStripButtonTextEinfügen"
        Me.ToolStripButtonTextEinfügen.Size = New System.Drawing.Size(99, 20)
        Me.ToolStripButtonTextEinfügen.Text = "Text einfügen"
        Me.ToolStripButtonTextEinfügen.ToolTipText = "Fügt einen neuen Textrahmen ein"
        '
        'ToolStripButtonBildEinfügen
        '
        Me.ToolStripButtonBildEinfügen.Enabled = False
        Me.ToolStripButtonBildEinfügen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonBildEinfügen.Image = CType(resources.GetObject("ToolStripButtonBildEinfügen.Image"), System.Drawing.Image)
        Me.ToolStripButtonBildEinfügen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBildEinfügen.Name = "ToolStripButtonBildEinfügen"
        Me.ToolStripButtonBildEinfügen.Size = New System.Drawing.Size(97, 20)
        Me.ToolStripButtonBildEinfügen.Text = "Bild einfügen"
        Me.ToolStripButtonBildEinfügen.ToolTipText = "Fügt ein neues Bild ein"
        '
        'ToolStripButtonEinfügenForm
        '
        Me.ToolStripButtonEinfügenForm.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButtonEinfügenForm.Enabled = False
        Me.ToolStripButtonEinfügenForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButtonEinfügenForm.Image = CType(resources.GetObject("ToolStripButtonEinfügenForm.Image"), System.Drawing.Image)
        Me.ToolStripButtonEinfügenForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEinfügenForm.Name = "ToolStripButtonEinfügenForm"
        Me.ToolStripButtonEinfügenForm.Size = New System.Drawing.Size(161, 20)
        Me.ToolStripButtonEinfügenForm.Text = "Formen / Linien einfügen"
        Me.ToolStripButtonEinfügenForm.ToolTipText = "Fügt eine neue Form, Linie oder Rahmen ein"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemConAusschneiden, Me.MenuItemConKopieren, Me.MenuItemConverdoppeln, Me.MenuItemConlöschen, Me.MenuItem10, Me.MenuItemConGroup, Me.MenuItemConPosition, Me.MenuItemTextBearbeiten})
        '
        'MenuItemConAusschneiden
        '
        Me.MenuItemConAusschneiden.Index = 0
        Me.MenuItemConAusschneiden.Text = "Ausschneiden"
        '
        'MenuItemConKopieren
        '
        Me.MenuItemConKopieren.Enabled = False
        Me.MenuItemConKopieren.Index = 1
        Me.MenuItemConKopieren.Text = "Kopieren"
        '
        'MenuItemConverdoppeln
        '
        Me.MenuItemConverdoppeln.Index = 2
        Me.MenuItemConverdoppeln.Text = "Verdoppeln"
        '
        'MenuItemConlöschen
        '
        Me.MenuItemConlöschen.Index = 3
        Me.MenuItemConlöschen.Text = "Löschen"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        '
        'MenuItemConGroup
        '
        Me.MenuItemConGroup.Enabled = False
        Me.MenuItemConGroup.Index = 5
        Me.MenuItemConGroup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemConGroupLeft, Me.MenuItemConGroupRight, Me.MenuItemConGroupTop, Me.MenuItemConGroupButton, Me.MenuItemConGroupHeight, Me.MenuItemConGroupWidht})
        Me.MenuItemConGroup.Text = "Gruppen"
        '
        'MenuItemConGroupLeft
        '
        Me.MenuItemConGroupLeft.Index = 0
        Me.MenuItemConGroupLeft.Text = "Alle Rahmen nach links"
        '
        'MenuItemConGroupRight
        '
        Me.MenuItemConGroupRight.Index = 1
        Me.MenuItemConGroupRight.Text = "Alle Rahmen nach rechts"
        '
        'MenuItemConGroupTop
        '
        Me.MenuItemConGroupTop.Index = 2
        Me.MenuItemConGroupTop.Text = "Alle Rahmen nach oben"
        '
        'MenuItemConGroupButton
        '
        Me.MenuItemConGroupButton.Index = 3
        Me.MenuItemConGroupButton.Text = "Alle Rahmen nach unten"
        '
        'MenuItemConGroupHeight
        '
        Me.MenuItemConGroupHeight.Index = 4
        Me.MenuItemConGroupHeight.Text = "Alle Rahmen mit gleicher Höhe"
        '
        'MenuItemConGroupWidht
        '
        Me.MenuItemConGroupWidht.Index = 5
        Me.MenuItemConGroupWidht.Text = "Alle Rahmen mit gleicher Breite"
        '
        'MenuItemConPosition
        '
        Me.MenuItemConPosition.Enabled = False
        Me.MenuItemConPosition.Index = 6
        Me.MenuItemConPosition.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemConFront, Me.MenuItemConBack, Me.MenuItemConOneFront, Me.MenuItemConOneBack, Me.MenuItem25, Me.MenuItemConLeft, Me.MenuItemConRight, Me.MenuItemConTop, Me.MenuItem19, Me.MenuItem30, Me.MenuItemConHor, Me.MenuItemConVert, Me.MenuItemConFullSize})
        Me.MenuItemConPosition.Text = "Position"
        '
        'MenuItemConFront
        '
        Me.MenuItemConFront.Index = 0
        Me.MenuItemConFront.Text = "Nach vorne"
        '
        'MenuItemConBack
        '
        Me.MenuItemConBack.Index = 1
        Me.MenuItemConBack.Text = "Nach hinten"
        '
        'MenuItemConOneFront
        '
        Me.MenuItemConOneFront.Index = 2
        Me.MenuItemConOneFront.Text = "Eine Position nach vorne"
        '
        'MenuItemConOneBack
        '
        Me.MenuItemConOneBack.Index = 3
        Me.MenuItemConOneBack.Text = "Eine Position nach hinten"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 4
        Me.MenuItem25.Text = "-"
        '
        'MenuItemConLeft
        '
        Me.MenuItemConLeft.Index = 5
        Me.MenuItemConLeft.Text = "Nach links"
        '
        'MenuItemConRight
        '
        Me.MenuItemConRight.Index = 6
        Me.MenuItemConRight.Text = "Nach rechts"
        '
        'MenuItemConTop
        '
        Me.MenuItemConTop.Index = 7
        Me.MenuItemConTop.Text = "Nach oben"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 8
        Me.MenuItem19.Text = "Nach unten"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 9
        Me.MenuItem30.Text = "-"
        '
        'MenuItemConHor
        '
        Me.MenuItemConHor.Index = 10
        Me.MenuItemConHor.Text = "Zentriere horizontal"
        '
        'MenuItemConVert
        '
        Me.MenuItemConVert.Index = 11
        Me.MenuItemConVert.Text = "Zentriere vertikal"
        '
        'MenuItemConFullSize
        '
        Me.MenuItemConFullSize.Index = 12
        Me.MenuItemConFullSize.Text = "Auf volle Größe bringen"
        '
        'MenuItemTextBearbeiten
        '
        Me.MenuItemTextBearbeiten.Index = 7
        Me.MenuItemTextBearbeiten.Text = "Texteingabe"
        Me.MenuItemTextBearbeiten.Visible = False
        '
        'TimerTexteingabesteuerung
        '
        Me.TimerTexteingabesteuerung.Enabled = True
        Me.TimerTexteingabesteuerung.Interval = 1000
        '
        'ContextMenuTextCodes
        '
        Me.ContextMenuTextCodes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemInsDatum, Me.MenuItemInsZeit, Me.MenuItemInsTag, Me.MenuItemInsMonat, Me.MenuItemInsJahr, Me.MenuItemInsWochentag, Me.MenuItemInsSeriennummer, Me.MenuItemInsDatabase})
        '
        'MenuItemInsDatum
        '
        Me.MenuItemInsDatum.Index = 0
        Me.MenuItemInsDatum.Text = "Datum"
        '
        'MenuItemInsZeit
        '
        Me.MenuItemInsZeit.Index = 1
        Me.MenuItemInsZeit.Text = "Zeit"
        '
        'MenuItemInsTag
        '
        Me.MenuItemInsTag.Index = 2
        Me.MenuItemInsTag.Text = "Tag"
        '
        'MenuItemInsMonat
        '
        Me.MenuItemInsMonat.Index = 3
        Me.MenuItemInsMonat.Text = "Monat"
        '
        'MenuItemInsJahr
        '
        Me.MenuItemInsJahr.Index = 4
        Me.MenuItemInsJahr.Text = "Jahr"
        '
        'MenuItemInsWochentag
        '
        Me.MenuItemInsWochentag.Index = 5
        Me.MenuItemInsWochentag.Text = "Wochentag"
        '
        'MenuItemInsSeriennummer
        '
        Me.MenuItemInsSeriennummer.Index = 6
        Me.MenuItemInsSeriennummer.Text = "Seriennummer"
        '
        'MenuItemInsDatabase
        '
        Me.MenuItemInsDatabase.Index = 7
        Me.MenuItemInsDatabase.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemIns0, Me.MenuItemIns1, Me.MenuItemIns2, Me.MenuItemIns3, Me.MenuItemIns4, Me.MenuItemIns5, Me.MenuItemIns6, Me.MenuItemIns7, Me.MenuItemIns8, Me.MenuItemIns9, Me.MenuItemIns10, Me.MenuItemIns11, Me.MenuItemIns12, Me.MenuItemIns13, Me.MenuItemIns14, Me.MenuItemIns15, Me.MenuItemIns16, Me.MenuItemIns17, Me.MenuItemIns18, Me.MenuItemIns19, Me.MenuItemIns20, Me.MenuItemIns21, Me.MenuItemIns22, Me.MenuItemIns23, Me.MenuItemIns24, Me.MenuItemIns25, Me.MenuItemIns26, Me.MenuItemIns27, Me.MenuItemIns28, Me.MenuItemIns29, Me.MenuItemIns30, Me.MenuItemIns31, Me.MenuItemIns32})
        Me.MenuItemInsDatabase.Text = "Datenbank"
        '
        'MenuItemIns0
        '
        Me.MenuItemIns0.Index = 0
        Me.MenuItemIns0.Text = "0"
        '
        'MenuItemIns1
        '
        Me.MenuItemIns1.Index = 1
        Me.MenuItemIns1.Text = "1"
        '
        'MenuItemIns2
        '
        Me.MenuItemIns2.Index = 2
        Me.MenuItemIns2.Text = "2"
        '
        'MenuItemIns3
        '
        Me.MenuItemIns3.Index = 3
        Me.MenuItemIns3.Text = "3"
        '
        'MenuItemIns4
        '
        Me.MenuItemIns4.Index = 4
        Me.MenuItemIns4.Text = "4"
        '
        'MenuItemIns5
        '
        Me.MenuItemIns5.Index = 5
        Me.MenuItemIns5.Text = "5"
        '
        'MenuItemIns6
        '
        Me.MenuItemIns6.Index = 6
        Me.MenuItemIns6.Text = "6"
        '
        'MenuItemIns7
        '
        Me.MenuItemIns7.Index = 7
        Me.MenuItemIns7.Text = "7"
        '
        'MenuItemIns8
        '
        Me.MenuItemIns8.Index = 8
        Me.MenuItemIns8.Text = "8"
        '
        'MenuItemIns9
        '
        Me.MenuItemIns9.Index = 9
        Me.MenuItemIns9.Text = "9"
        '
        'MenuItemIns10
        '
        Me.MenuItemIns10.Index = 10
        Me.MenuItemIns10.Text = "10"
        '
        'MenuItemIns11
        '
        Me.MenuItemIns11.Index = 11
        Me.MenuItemIns11.Text = "11"
        '
        'MenuItemIns12
        '
        Me.MenuItemIns12.Index = 12
        Me.MenuItemIns12.Text = "12"
        '
        'MenuItemIns13
        '
        Me.MenuItemIns13.Index = 13
        Me.MenuItemIns13.Text = "13"
        '
        'MenuItemIns14
        '
        Me.MenuItemIns14.Index = 14
        Me.MenuItemIns14.Text = "14"
        '
        'MenuItemIns15
        '
        Me.MenuItemIns15.Index = 15
        Me.MenuItemIns15.Text = "15"
        '
        'MenuItemIns16
        '
        Me.MenuItemIns16.Index = 16
        Me.MenuItemIns16.Text = "16"
        '
        'MenuItemIns17
        '
        Me.MenuItemIns17.Index = 17
        Me.MenuItemIns17.Text = "17"
        '
        'MenuItemIns18
        '
        Me.MenuItemIns18.Index = 18
        Me.MenuItemIns18.Text = "18"
        '
        'MenuItemIns19
        '
        Me.MenuItemIns19.Index = 19
        Me.MenuItemIns19.Text = "19"
        '
        'MenuItemIns20
        '
        Me.MenuItemIns20.Index = 20
        Me.MenuItemIns20.Text = "20"
        '
        'MenuItemIns21
        '
        Me.MenuItemIns21.Index = 21
        Me.MenuItemIns21.Text = "21"
        '
        'MenuItemIns22
        '
        Me.MenuItemIns22.Index = 22
        Me.MenuItemIns22.Text = "22"
        '
        'MenuItemIns23
        '
        Me.MenuItemIns23.Index = 23
        Me.MenuItemIns23.Text = "23"
        '
        'MenuItemIns24
        '
        Me.MenuItemIns24.Index = 24
        Me.MenuItemIns24.Text = "24"
        '
        'MenuItemIns25
        '
        Me.MenuItemIns25.Index = 25
        Me.MenuItemIns25.Text = "25"
        '
        'MenuItemIns26
        '
        Me.MenuItemIns26.Index = 26
        Me.MenuItemIns26.Text = "26"
        '
        'MenuItemIns27
        '
        Me.MenuItemIns27.Index = 27
        Me.MenuItemIns27.Text = "27"
        '
        'MenuItemIns28
        '
        Me.MenuItemIns28.Index = 28
        Me.MenuItemIns28.Text = "28"
        '
        'MenuItemIns29
        '
        Me.MenuItemIns29.Index = 29
        Me.MenuItemIns29.Text = "29"
        '
        'MenuItemIns30
        '
        Me.MenuItemIns30.Index = 30
        Me.MenuItemIns30.Text = "30"
        '
        'MenuItemIns31
        '
        Me.MenuItemIns31.Index = 31
        Me.MenuItemIns31.Text = "31"
        '
        'MenuItemIns32
        '
        Me.MenuItemIns32.Index = 32
        Me.MenuItemIns32.Text = "32"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.BackColor = System.Drawing.Color.Black
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip2)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1482, 31)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1482, 69)
        Me.ToolStripContainer1.TabIndex = 13
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Cursor = System.Windows.Forms.Cursors.Default
        '
        'FrmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(1482, 837)
        Me.Controls.Add(Me.PanelAnsicht)
        Me.Controls.Add(Me.PanelTabPageRechts)
        Me.Controls.Add(Me.PanelTabPageLinks)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(799, 599)
        Me.Name = "FrmMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanelSeite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSeite.ResumeLayout(False)
        CType(Me.PictureBoxAnzeige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLinealy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLinealx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTabPageLinks.ResumeLayout(False)
        Me.PanelTabPageLinks1.ResumeLayout(False)
        Me.GroupBoxSettings.ResumeLayout(False)
        CType(Me.NumericUpDownKarteAnzahlY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteAnzahlX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteAbstandY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteAbstandX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteRandOben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteRandLinks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKarteBreite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxGridSize.ResumeLayout(False)
        CType(Me.NumericUpDownGridHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGridWidht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSeitenränder.ResumeLayout(False)
        CType(Me.NumericUpDownRandUnten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRandRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRandOben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRandLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTabPageLinks2.ResumeLayout(False)
        Me.PanelTabPageLinks2.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.PanelTabPageLinks3.ResumeLayout(False)
        Me.PanelDatenfelder.ResumeLayout(False)
        Me.PanelDatenfelder.PerformLayout()
        Me.PanelDataSteuerung.ResumeLayout(False)
        Me.PanelDataSteuerung.PerformLayout()
        Me.ToolStripTabLinks.ResumeLayout(False)
        Me.ToolStripTabLinks.PerformLayout()
        Me.PanelTabPageLinks4.ResumeLayout(False)
        Me.PanelTabPageLinks4.PerformLayout()
        CType(Me.NumericUpDownJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTabPageLinks5.ResumeLayout(False)
        Me.PanelTabPageLinks5.PerformLayout()
        CType(Me.NumericUpDownReMwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageLinks6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageLinks5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabpageLinks4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageLinks3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageLinks2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageLinks1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabpageLinksTitel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAnsicht.ResumeLayout(False)
        Me.PanelSetiensteuerung.ResumeLayout(False)
        Me.PanelSetiensteuerung.PerformLayout()
        Me.PanelZoom.ResumeLayout(False)
        Me.PanelZoom.PerformLayout()
        CType(Me.NumericUpDownRahmenHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRahmenBreite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRahmenOben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRahmenLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTabPageRechts.ResumeLayout(False)
        Me.PanelTabPage1.ResumeLayout(False)
        CType(Me.NumericUpDownWinkelSchrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTabPageProgramminfo.ResumeLayout(False)
        Me.PanelTabPageProgramminfo.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.PanelTabPage7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.TrackBarVerformung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVerformung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.PictureBoxClipPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarClipping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelClipping.ResumeLayout(False)
        CType(Me.PictureBoxClipping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTabPageTitel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
