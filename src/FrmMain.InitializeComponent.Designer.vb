Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanelSeite = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuItem32 = New System.Windows.Forms.MenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PanelSeite = New System.Windows.Forms.Panel()
        Me.PictureBoxAnzeige = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLinealy = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLinealx = New System.Windows.Forms.PictureBox()
        Me.PanelTabPageLinks = New System.Windows.Forms.Panel()
        Me.PanelTabPageLinks1 = New System.Windows.Forms.Panel()
        Me.CheckBoxUseBackside = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSettings = New System.Windows.Forms.GroupBox()
        Me.ButtonGrößenänderung = New System.Windows.Forms.Button()
        Me.NumericUpDownKarteAnzahlY = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteAnzahlX = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteAbstandY = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteAbstandX = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteRandOben = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteRandLinks = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteHöhe = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NumericUpDownKarteBreite = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBoxGridSize = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownGridHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDownGridWidht = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBoxSeitenränder = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownRandUnten = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericUpDownRandRechts = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericUpDownRandOben = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDownRandLinks = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelTabPageLinks2 = New System.Windows.Forms.Panel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonHintergrund2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDesign2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBild2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRahmen2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonText2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonForm2 = New System.Windows.Forms.ToolStripButton()
        Me.PanelTabPageLinks3 = New System.Windows.Forms.Panel()
        Me.PanelDatenfelder = New System.Windows.Forms.Panel()
        Me.LinkLabelEditDatagrid = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelDataAlign = New System.Windows.Forms.LinkLabel()
        Me.PanelDataSteuerung = New System.Windows.Forms.Panel()
        Me.ButtonDataPos1 = New System.Windows.Forms.Button()
        Me.ButtonDataEnde = New System.Windows.Forms.Button()
        Me.TextBoxDataPos = New System.Windows.Forms.TextBox()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.ButtonDataZurück = New System.Windows.Forms.Button()
        Me.ButtonDataVor = New System.Windows.Forms.Button()
        Me.TextBoxData32 = New System.Windows.Forms.TextBox()
        Me.LabelData32 = New System.Windows.Forms.Label()
        Me.TextBoxData31 = New System.Windows.Forms.TextBox()
        Me.LabelData31 = New System.Windows.Forms.Label()
        Me.TextBoxData30 = New System.Windows.Forms.TextBox()
        Me.LinkLabelBilddatei = New System.Windows.Forms.LinkLabel()
        Me.TextBoxData29 = New System.Windows.Forms.TextBox()
        Me.LabelData29 = New System.Windows.Forms.Label()
        Me.TextBoxData28 = New System.Windows.Forms.TextBox()
        Me.LabelData28 = New System.Windows.Forms.Label()
        Me.TextBoxData27 = New System.Windows.Forms.TextBox()
        Me.LabelData27 = New System.Windows.Forms.Label()
        Me.TextBoxData26 = New System.Windows.Forms.TextBox()
        Me.LabelData26 = New System.Windows.Forms.Label()
        Me.TextBoxData25 = New System.Windows.Forms.TextBox()
        Me.LabelData25 = New System.Windows.Forms.Label()
        Me.TextBoxData24 = New System.Windows.Forms.TextBox()
        Me.LabelData24 = New System.Windows.Forms.Label()
        Me.TextBoxData23 = New System.Windows.Forms.TextBox()
        Me.LabelData23 = New System.Windows.Forms.Label()
        Me.TextBoxData22 = New System.Windows.Forms.TextBox()
        Me.LabelData22 = New System.Windows.Forms.Label()
        Me.TextBoxData21 = New System.Windows.Forms.TextBox()
        Me.LabelData21 = New System.Windows.Forms.Label()
        Me.TextBoxData20 = New System.Windows.Forms.TextBox()
        Me.LabelData20 = New System.Windows.Forms.Label()
        Me.TextBoxData19 = New System.Windows.Forms.TextBox()
        Me.LabelData19 = New System.Windows.Forms.Label()
        Me.TextBoxData18 = New System.Windows.Forms.TextBox()
        Me.LabelData18 = New System.Windows.Forms.Label()
        Me.TextBoxData17 = New System.Windows.Forms.TextBox()
        Me.LabelData17 = New System.Windows.Forms.Label()
        Me.TextBoxData16 = New System.Windows.Forms.TextBox()
        Me.LabelData16 = New System.Windows.Forms.Label()
        Me.TextBoxData15 = New System.Windows.Forms.TextBox()
        Me.LabelData15 = New System.Windows.Forms.Label()
        Me.TextBoxData14 = New System.Windows.Forms.TextBox()
        Me.LabelData14 = New System.Windows.Forms.Label()
        Me.TextBoxData13 = New System.Windows.Forms.TextBox()
        Me.LabelData13 = New System.Windows.Forms.Label()
        Me.TextBoxData12 = New System.Windows.Forms.TextBox()
        Me.LabelData12 = New System.Windows.Forms.Label()
        Me.TextBoxData11 = New System.Windows.Forms.TextBox()
        Me.LabelData11 = New System.Windows.Forms.Label()
        Me.TextBoxData10 = New System.Windows.Forms.TextBox()
        Me.LabelData10 = New System.Windows.Forms.Label()
        Me.TextBoxData9 = New System.Windows.Forms.TextBox()
        Me.LabelData9 = New System.Windows.Forms.Label()
        Me.TextBoxData8 = New System.Windows.Forms.TextBox()
        Me.LabelData8 = New System.Windows.Forms.Label()
        Me.TextBoxData7 = New System.Windows.Forms.TextBox()
        Me.LabelData7 = New System.Windows.Forms.Label()
        Me.TextBoxData6 = New System.Windows.Forms.TextBox()
        Me.LabelData6 = New System.Windows.Forms.Label()
        Me.TextBoxData5 = New System.Windows.Forms.TextBox()
        Me.LabelData5 = New System.Windows.Forms.Label()
        Me.TextBoxData4 = New System.Windows.Forms.TextBox()
        Me.LabelData4 = New System.Windows.Forms.Label()
        Me.TextBoxData3 = New System.Windows.Forms.TextBox()
        Me.LabelData3 = New System.Windows.Forms.Label()
        Me.TextBoxData2 = New System.Windows.Forms.TextBox()
        Me.LabelData2 = New System.Windows.Forms.Label()
        Me.TextBoxData1 = New System.Windows.Forms.TextBox()
        Me.LabelData1 = New System.Windows.Forms.Label()
        Me.TextBoxData0 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ToolStripTabLinks = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonHintergrund = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDesign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBild = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRahmen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonAusrichten = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDatenwahl = New System.Windows.Forms.ToolStripButton()
        Me.PanelTabPageLinks4 = New System.Windows.Forms.Panel()
        Me.ButtonBilder = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonFeiertage = New System.Windows.Forms.Button()
        Me.ButtonTermine = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxHintergrundändern = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBoxKalenderMond = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHolidays = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSchriftÄndern = New System.Windows.Forms.ComboBox()
        Me.TextBoxTitle = New System.Windows.Forms.TextBox()
        Me.CheckBoxKalenderTermine = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownJahr = New System.Windows.Forms.NumericUpDown()
        Me.PanelTabPageLinks5 = New System.Windows.Forms.Panel()
        Me.LinkLabelReNeu = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxNettopreise = New System.Windows.Forms.CheckBox()
        Me.TextBoxReWährung = New System.Windows.Forms.TextBox()
        Me.LabelWährung = New System.Windows.Forms.Label()
        Me.NumericUpDownReMwst = New System.Windows.Forms.NumericUpDown()
        Me.LabelMwst = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxReBemerkung = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis8 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel8 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis7 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel7 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis6 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel6 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePries5 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel5 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis4 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel4 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis3 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel3 = New System.Windows.Forms.TextBox()
        Me.TextBoxRePreis2 = New System.Windows.Forms.TextBox()
        Me.TextBoxReArtikel2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxRePreis1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxReArtikel1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxReExtra = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxReOrt = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxReStraße = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxReName = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxReFirma = New System.Windows.Forms.TextBox()
        Me.LabelReNummer = New System.Windows.Forms.Label()
        Me.TextBoxReNr = New System.Windows.Forms.TextBox()
        Me.LabelReDatum = New System.Windows.Forms.Label()
        Me.DateTimePickerReDatum = New System.Windows.Forms.DateTimePicker()
        Me.ButtonBrief = New System.Windows.Forms.Button()
        Me.ButtonRechnung = New System.Windows.Forms.Button()
        Me.PictureBoxTabPageLinks6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPageLinks5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabpageLinks4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPageLinks3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPageLinks2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPageLinks1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabpageLinksTitel = New System.Windows.Forms.PictureBox()
        Me.ButtonNeu = New System.Windows.Forms.Button()
        Me.ButtonLaden = New System.Windows.Forms.Button()
        Me.PanelTabPageLinks6 = New System.Windows.Forms.Panel()
        Me.PanelAnsicht = New System.Windows.Forms.Panel()
        Me.PanelSetiensteuerung = New System.Windows.Forms.Panel()
        Me.PanelZoom = New System.Windows.Forms.Panel()
        Me.ButtonGanzeSeite = New System.Windows.Forms.Button()
        Me.TextBoxZoom = New System.Windows.Forms.TextBox()
        Me.ButtonZoomVor = New System.Windows.Forms.Button()
        Me.ButtonZoomNach = New System.Windows.Forms.Button()
        Me.LabelSeitenbezeichnung = New System.Windows.Forms.Label()
        Me.TextBoxSeitenzahl = New System.Windows.Forms.TextBox()
        Me.ButtonSeiteVor = New System.Windows.Forms.Button()
        Me.ButtonSeiteNach = New System.Windows.Forms.Button()
        Me.LinkLabelHöhezentrieren = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelUnten = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelOben = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelRechts = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelLinks = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEinshinten = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelEinsvorne = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelHintergrund = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelVordergrund = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxLöschbar = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVerschiebbar = New System.Windows.Forms.CheckBox()
        Me.CheckBoxProportional = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownRahmenHöhe = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRahmenBreite = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRahmenOben = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRahmenLinks = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabelBreitezentrieren = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelTabPageRechts = New System.Windows.Forms.Panel()
        Me.PanelTabPage1 = New System.Windows.Forms.Panel()
        Me.LinkLabelVolleGröße = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDownWinkelSchrift = New System.Windows.Forms.NumericUpDown()
        Me.PanelTabPage11 = New System.Windows.Forms.Panel()
        Me.PanelTabPage10 = New System.Windows.Forms.Panel()
        Me.PictureBoxTabPage11 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage10 = New System.Windows.Forms.PictureBox()
        Me.PanelTabPage9 = New System.Windows.Forms.Panel()
        Me.PanelTabPage6 = New System.Windows.Forms.Panel()
        Me.PanelTabPage2 = New System.Windows.Forms.Panel()
        Me.PanelTabPage4 = New System.Windows.Forms.Panel()
        Me.PanelTabPage5 = New System.Windows.Forms.Panel()
        Me.PanelTabPage8 = New System.Windows.Forms.Panel()
        Me.PictureBoxTabPage9 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage8 = New System.Windows.Forms.PictureBox()
        Me.PanelTabPageProgramminfo = New System.Windows.Forms.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonBestellen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonVideo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonUpdate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonAktuallisieren = New System.Windows.Forms.ToolStripButton()
        Me.PanelTabPage7 = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TrackBarVerformung = New System.Windows.Forms.TrackBar()
        Me.PictureBoxVerformung = New System.Windows.Forms.PictureBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxClipPosition = New System.Windows.Forms.PictureBox()
        Me.TrackBarClipping = New System.Windows.Forms.TrackBar()
        Me.PanelClipping = New System.Windows.Forms.Panel()
        Me.PictureBoxClipping = New System.Windows.Forms.PictureBox()
        Me.CheckBoxEffekte = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TrackBarTransparenz = New System.Windows.Forms.TrackBar()
        Me.PictureBoxTabPage7 = New System.Windows.Forms.PictureBox()
        Me.PanelTabPage3 = New System.Windows.Forms.Panel()
        Me.PictureBoxTabPage6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPage1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTabPageTitel = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonData = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonUndo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonGrid = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCenterH = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCenterV = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFront = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBack = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemImportTerms = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExportTerms = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemImageExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSendMail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemDatei1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDatei2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDatei3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDatei4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDatei5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GrößeneinstellungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemDouble = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemMoveToFront = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemMoveToBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOneStepFront = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOneStepBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCenterH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCenterV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemFullSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupHeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGroupWidht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEdit1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditShape = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditOutline = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemEditShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRotate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRotateLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRotateRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsertText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsertShape = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsertImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsertKalender = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInsertNewPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZ400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZFullWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZFullSide = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemUpdateView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSnapToGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSnapTo1Mm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemChangeAllCalendar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSFHomepage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGraphicExtension = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendMailToolStripMailAutor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeineMeinungSendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveAsBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveAsFrame = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveAsFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveAsDesign = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripComboboxFontFamily = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBoxFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBoxFontGrößeProzent = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButtonFontBig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontSmaller = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontBold = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontItalic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontStretch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonFontLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontCenterH = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontRight = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontTop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontCenterV = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonFontRotateLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontRotateRight = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonFontColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontShadow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonFontLine = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonTextEinfügen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBildEinfügen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEinfügenForm = New System.Windows.Forms.ToolStripButton()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItemConAusschneiden = New System.Windows.Forms.MenuItem()
        Me.MenuItemConKopieren = New System.Windows.Forms.MenuItem()
        Me.MenuItemConverdoppeln = New System.Windows.Forms.MenuItem()
        Me.MenuItemConlöschen = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroup = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupLeft = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupRight = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupTop = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupButton = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupHeight = New System.Windows.Forms.MenuItem()
        Me.MenuItemConGroupWidht = New System.Windows.Forms.MenuItem()
        Me.MenuItemConPosition = New System.Windows.Forms.MenuItem()
        Me.MenuItemConFront = New System.Windows.Forms.MenuItem()
        Me.MenuItemConBack = New System.Windows.Forms.MenuItem()
        Me.MenuItemConOneFront = New System.Windows.Forms.MenuItem()
        Me.MenuItemConOneBack = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItemConLeft = New System.Windows.Forms.MenuItem()
        Me.MenuItemConRight = New System.Windows.Forms.MenuItem()
        Me.MenuItemConTop = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem30 = New System.Windows.Forms.MenuItem()
        Me.MenuItemConHor = New System.Windows.Forms.MenuItem()
        Me.MenuItemConVert = New System.Windows.Forms.MenuItem()
        Me.MenuItemConFullSize = New System.Windows.Forms.MenuItem()
        Me.MenuItemTextBearbeiten = New System.Windows.Forms.MenuItem()
        Me.TimerTexteingabesteuerung = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuTextCodes = New System.Windows.Forms.ContextMenu()
        Me.MenuItemInsDatum = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsZeit = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsTag = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsMonat = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsJahr = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsWochentag = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsSeriennummer = New System.Windows.Forms.MenuItem()
        Me.MenuItemInsDatabase = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns0 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns2 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns3 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns4 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns5 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns6 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns7 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns8 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns9 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns10 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns11 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns12 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns13 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns14 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns15 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns16 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns17 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns18 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns19 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns20 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns21 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns22 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns23 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns24 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns25 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns26 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns27 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns28 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns29 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns30 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns31 = New System.Windows.Forms.MenuItem()
        Me.MenuItemIns32 = New System.Windows.Forms.MenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanelSeite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSeite.SuspendLayout()
        CType(Me.PictureBoxAnzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLinealy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLinealx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTabPageLinks.SuspendLayout()
        Me.PanelTabPageLinks1.SuspendLayout()
        Me.GroupBoxSettings.SuspendLayout()
        CType(Me.NumericUpDownKarteAnzahlY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteAnzahlX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteAbstandY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteAbstandX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteRandOben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteRandLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKarteBreite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxGridSize.SuspendLayout()
        CType(Me.NumericUpDownGridHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownGridWidht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSeitenränder.SuspendLayout()
        CType(Me.NumericUpDownRandUnten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRandRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRandOben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRandLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTabPageLinks2.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.PanelTabPageLinks3.SuspendLayout()
        Me.PanelDatenfelder.SuspendLayout()
        Me.PanelDataSteuerung.SuspendLayout()
        Me.ToolStripTabLinks.SuspendLayout()
        Me.PanelTabPageLinks4.SuspendLayout()
        CType(Me.NumericUpDownJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTabPageLinks5.SuspendLayout()
        CType(Me.NumericUpDownReMwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageLinks6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageLinks5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabpageLinks4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageLinks3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageLinks2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageLinks1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabpageLinksTitel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAnsicht.SuspendLayout()
        Me.PanelSetiensteuerung.SuspendLayout()
        Me.PanelZoom.SuspendLayout()
        CType(Me.NumericUpDownRahmenHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRahmenBreite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRahmenOben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRahmenLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTabPageRechts.SuspendLayout()
        Me.PanelTabPage1.SuspendLayout()
        CType(Me.NumericUpDownWinkelSchrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTabPageProgramminfo.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.PanelTabPage7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.TrackBarVerformung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVerformung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.PictureBoxClipPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarClipping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelClipping.SuspendLayout()
        CType(Me.PictureBoxClipping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTabPageTitel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StatusBar1.Location = New System.Drawing.Point(0, 820)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanelSeite, Me.StatusBarPanel2})
        Me.HelpProvider1.SetShowHelp(Me.StatusBar1, false)
        Me.StatusBar1.ShowPanels = true
        Me.StatusBar1.Size = New System.Drawing.Size(1482, 17)
        Me.StatusBar1.TabIndex = 0
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.MinWidth = 300
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 1015
        '
        'StatusBarPanelSeite
        '
        Me.StatusBarPanelSeite.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanelSeite.MinWidth = 150
        Me.StatusBarPanelSeite.Name = "StatusBarPanelSeite"
        Me.StatusBarPanelSeite.Width = 150
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.MinWidth = 300
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 300
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = -1
        Me.MenuItem32.Text = ""
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'PanelSeite
        '
        Me.PanelSeite.AllowDrop = true
        Me.PanelSeite.AutoScroll = true
        Me.PanelSeite.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PanelSeite.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSeite.Controls.Add(Me.PictureBoxAnzeige)
        Me.PanelSeite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSeite.Location = New System.Drawing.Point(32, 32)
        Me.PanelSeite.Name = "PanelSeite"
        Me.HelpProvider1.SetShowHelp(Me.PanelSeite, false)
        Me.PanelSeite.Size = New System.Drawing.Size(1076, 667)
        Me.PanelSeite.TabIndex = 3
        Me.PanelSeite.TabStop = true
        '
        'PictureBoxAnzeige
        '
        Me.PictureBoxAnzeige.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBoxAnzeige.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxAnzeige.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxAnzeige.Name = "PictureBoxAnzeige"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxAnzeige, false)
        Me.PictureBoxAnzeige.Size = New System.Drawing.Size(232, 600)
        Me.PictureBoxAnzeige.TabIndex = 3
        Me.PictureBoxAnzeige.TabStop = false
        Me.PictureBoxAnzeige.Visible = false
        '
        'PictureBoxLinealy
        '
        Me.PictureBoxLinealy.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PictureBoxLinealy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxLinealy.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxLinealy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLinealy.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxLinealy.Name = "PictureBoxLinealy"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxLinealy, false)
        Me.PictureBoxLinealy.Size = New System.Drawing.Size(32, 727)
        Me.PictureBoxLinealy.TabIndex = 2
        Me.PictureBoxLinealy.TabStop = false
        Me.PictureBoxLinealy.Visible = false
        '
        'PictureBoxLinealx
        '
        Me.PictureBoxLinealx.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PictureBoxLinealx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxLinealx.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBoxLinealx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLinealx.Location = New System.Drawing.Point(32, 0)
        Me.PictureBoxLinealx.Name = "PictureBoxLinealx"
        Me.HelpProvider1.SetShowHelp(Me.PictureBoxLinealx, false)
        Me.PictureBoxLinealx.Size = New System.Drawing.Size(1076, 32)
        Me.PictureBoxLinealx.TabIndex = 1
        Me.PictureBoxLinealx.TabStop = false
        Me.PictureBoxLinealx.Visible = false
        '
        'PanelTabPageLinks
        '
        Me.PanelTabPageLinks.AutoScroll = true
        Me.PanelTabPageLinks.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPageLinks.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks1)
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks2)
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks3)
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks4)
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks5)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabPageLinks6)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabPageLinks5)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabpageLinks4)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabPageLinks3)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabPageLinks2)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabPageLinks1)
        Me.PanelTabPageLinks.Controls.Add(Me.PictureBoxTabpageLinksTitel)
        Me.PanelTabPageLinks.Controls.Add(Me.ButtonNeu)
        Me.PanelTabPageLinks.Controls.Add(Me.ButtonLaden)
        Me.PanelTabPageLinks.Controls.Add(Me.PanelTabPageLinks6)
        Me.PanelTabPageLinks.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelTabPageLinks.Location = New System.Drawing.Point(0, 93)
        Me.PanelTabPageLinks.Name = "PanelTabPageLinks"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks, false)
        Me.PanelTabPageLinks.Size = New System.Drawing.Size(187, 727)
        Me.PanelTabPageLinks.TabIndex = 4
        '
        'PanelTabPageLinks1
        '
        Me.PanelTabPageLinks1.AutoScroll = true
        Me.PanelTabPageLinks1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTabPageLinks1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks1.Controls.Add(Me.CheckBoxUseBackside)
        Me.PanelTabPageLinks1.Controls.Add(Me.GroupBoxSettings)
        Me.PanelTabPageLinks1.Controls.Add(Me.GroupBoxGridSize)
        Me.PanelTabPageLinks1.Controls.Add(Me.GroupBoxSeitenränder)
        Me.PanelTabPageLinks1.Location = New System.Drawing.Point(0, 282)
        Me.PanelTabPageLinks1.Name = "PanelTabPageLinks1"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks1, false)
        Me.PanelTabPageLinks1.Size = New System.Drawing.Size(168, 109)
        Me.PanelTabPageLinks1.TabIndex = 20
        Me.PanelTabPageLinks1.Visible = false
        '
        'CheckBoxUseBackside
        '
        Me.CheckBoxUseBackside.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxUseBackside.Location = New System.Drawing.Point(8, 288)
        Me.CheckBoxUseBackside.Name = "CheckBoxUseBackside"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxUseBackside, false)
        Me.CheckBoxUseBackside.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxUseBackside.TabIndex = 39
        Me.CheckBoxUseBackside.Text = "Rückseite verwenden"
        Me.CheckBoxUseBackside.Visible = false
        '
        'GroupBoxSettings
        '
        Me.GroupBoxSettings.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSettings.Controls.Add(Me.ButtonGrößenänderung)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteAnzahlY)
        Me.GroupBoxSettings.Controls.Add(Me.Label25)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteAnzahlX)
        Me.GroupBoxSettings.Controls.Add(Me.Label26)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteAbstandY)
        Me.GroupBoxSettings.Controls.Add(Me.Label23)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteAbstandX)
        Me.GroupBoxSettings.Controls.Add(Me.Label24)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteRandOben)
        Me.GroupBoxSettings.Controls.Add(Me.Label15)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteRandLinks)
        Me.GroupBoxSettings.Controls.Add(Me.Label18)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteHöhe)
        Me.GroupBoxSettings.Controls.Add(Me.Label21)
        Me.GroupBoxSettings.Controls.Add(Me.NumericUpDownKarteBreite)
        Me.GroupBoxSettings.Controls.Add(Me.Label22)
        Me.GroupBoxSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBoxSettings.Location = New System.Drawing.Point(8, 296)
        Me.GroupBoxSettings.Name = "GroupBoxSettings"
        Me.HelpProvider1.SetShowHelp(Me.GroupBoxSettings, false)
        Me.GroupBoxSettings.Size = New System.Drawing.Size(152, 315)
        Me.GroupBoxSettings.TabIndex = 38
        Me.GroupBoxSettings.TabStop = false
        Me.GroupBoxSettings.Text = "Einstellungen mm"
        Me.GroupBoxSettings.Visible = false
        '
        'ButtonGrößenänderung
        '
        Me.ButtonGrößenänderung.Image = CType(resources.GetObject("ButtonGrößenänderung.Image"),System.Drawing.Image)
        Me.ButtonGrößenänderung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGrößenänderung.Location = New System.Drawing.Point(8, 285)
        Me.ButtonGrößenänderung.Name = "ButtonGrößenänderung"
        Me.ButtonGrößenänderung.Size = New System.Drawing.Size(128, 23)
        Me.ButtonGrößenänderung.TabIndex = 16
        Me.ButtonGrößenänderung.Text = "Anpassen"
        Me.ButtonGrößenänderung.UseVisualStyleBackColor = true
        '
        'NumericUpDownKarteAnzahlY
        '
        Me.NumericUpDownKarteAnzahlY.Location = New System.Drawing.Point(72, 256)
        Me.NumericUpDownKarteAnzahlY.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownKarteAnzahlY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKarteAnzahlY.Name = "NumericUpDownKarteAnzahlY"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteAnzahlY, false)
        Me.NumericUpDownKarteAnzahlY.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteAnzahlY.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteAnzahlY, "Bestimmt die vertikale Anzahl der Karten / Etiketten pro Seite")
        Me.NumericUpDownKarteAnzahlY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(16, 256)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, false)
        Me.Label25.Size = New System.Drawing.Size(56, 16)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "AnzahlY"
        '
        'NumericUpDownKarteAnzahlX
        '
        Me.NumericUpDownKarteAnzahlX.Location = New System.Drawing.Point(72, 224)
        Me.NumericUpDownKarteAnzahlX.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownKarteAnzahlX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKarteAnzahlX.Name = "NumericUpDownKarteAnzahlX"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteAnzahlX, false)
        Me.NumericUpDownKarteAnzahlX.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteAnzahlX.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteAnzahlX, "Bestimmt die horizontale Anzahl der Karten / Etiketten pro Seite")
        Me.NumericUpDownKarteAnzahlX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(16, 224)
        Me.Label26.Name = "Label26"
        Me.HelpProvider1.SetShowHelp(Me.Label26, false)
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "AnzahlX"
        '
        'NumericUpDownKarteAbstandY
        '
        Me.NumericUpDownKarteAbstandY.DecimalPlaces = 2
        Me.NumericUpDownKarteAbstandY.Location = New System.Drawing.Point(72, 192)
        Me.NumericUpDownKarteAbstandY.Name = "NumericUpDownKarteAbstandY"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteAbstandY, false)
        Me.NumericUpDownKarteAbstandY.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteAbstandY.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteAbstandY, "Bestimmt den vertikalen Abstand zwischen den einzelnen Karten / Etiketten")
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(16, 192)
        Me.Label23.Name = "Label23"
        Me.HelpProvider1.SetShowHelp(Me.Label23, false)
        Me.Label23.Size = New System.Drawing.Size(56, 16)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Unten"
        '
        'NumericUpDownKarteAbstandX
        '
        Me.NumericUpDownKarteAbstandX.DecimalPlaces = 2
        Me.NumericUpDownKarteAbstandX.Location = New System.Drawing.Point(72, 160)
        Me.NumericUpDownKarteAbstandX.Name = "NumericUpDownKarteAbstandX"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownKarteAbstandX, false)
        Me.NumericUpDownKarteAbstandX.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownKarteAbstandX.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.NumericUpDownKarteAbstandX, "Bestimmt den horizontalen Abstand zwischen den einzelnen Karten / Etiketten")
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(16, 160)
        Me.Label24.Name = "Label24"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
