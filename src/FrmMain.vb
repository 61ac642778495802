Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public Integer field that starts at 0 until something assigns it. Any code holding a
    ''' reference to the form can read or change it, so its value can shift outside this class's own
    ''' methods.
    ''' </summary>
    Public select_start As Integer
    ''' <summary>
    ''' Rectangle is a structure. Changing X, Width or another member on a copy of this field leaves
    ''' the field itself unchanged, so the changed copy has to be assigned back to the field.
    ''' </summary>
    Dim rect_rubber As Rectangle
    ''' <summary>
    ''' Unlike rect_rubber, this keeps fractional coordinates. A Rectangle converts to it
    ''' implicitly, but the other direction needs Rectangle.Round, Truncate or Ceiling. For example,
    ''' an X of 10.6 becomes 11 with Round and 10 with Truncate.
    ''' </summary>
    Dim rect_einfügen As RectangleF
    ''' <summary>
    ''' A class-level Dim is Private, so only code inside FrmMain can reach this Integer. It is 0
    ''' until assigned.
    ''' </summary>
    Dim rubberRahmen As Integer
    ''' <summary>
    ''' Private Boolean that is False when the form is constructed and stays False until code inside
    ''' FrmMain sets it.
    ''' </summary>
    Dim strg As Boolean
    ''' <summary>
    ''' Public Integer that starts at 0. It is an Integer rather than an Enum, so it accepts any
    ''' value, and nothing here limits its range.
    ''' </summary>
    Public mausstatus As Integer

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a new instance moves every handler
    ''' bound with a Handles clause over to that instance, and assigning Nothing detaches them.
    ''' Renaming a field breaks any Handles clause that names it.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A ToolStripButton raises its own Click event. A handler has to name the button in its
    ''' Handles clause, because a click on the button does not raise the containing strip's Click.
    ''' </summary>
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' When Form.MainMenuStrip refers to this strip, it takes part in MDI menu merging and Alt-key
    ''' activation. Otherwise it is shown but is not the form's main menu.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Declaration order does not nest these items. Which item sits under which parent depends only
    ''' on the DropDownItems collections they are added to.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveAs As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only divides items visually, but it still counts in DropDownItems. Code
    ''' that picks items by index has to include every separator in the count.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemImageExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSendMail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These five items are separate fields of the same type with no array over them. Code that
    ''' treats them by position must name or list all five itself, and keep that list in step if one
    ''' is added or removed.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemDatei1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDatei2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDatei3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDatei4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDatei5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Setting Enabled to False on a ToolStripMenuItem greys it and suppresses both its Click event
    ''' and its ShortcutKeys.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDouble As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemMoveToFront As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemMoveToBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOneStepFront As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOneStepBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemLeft As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visual Basic accepts letters such as ü and ß in identifiers. Every Handles clause and every
    ''' reference must spell such a name with exactly the same characters.
    ''' </summary>
    Friend WithEvents ToolStripButtonBildEinfügen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonEinfügenForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonFeiertage As System.Windows.Forms.Button
    Friend WithEvents ButtonTermine As System.Windows.Forms.Button
    Friend WithEvents ButtonBilder As System.Windows.Forms.Button
    ''' <summary>
    ''' Buttons on separate ToolStrips are independent. Checking a ToolStripButton here does not
    ''' clear Checked on any button of ToolStrip5 or on others here, so one-of-many behaviour must
    ''' be written in code.
    ''' </summary>
    Friend WithEvents ToolStripTabLinks As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonHintergrund As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDesign As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBild As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRahmen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonAusrichten As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDatenwahl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' This button and its counterpart on ToolStripTabLinks are different fields. A handler whose
    ''' Handles clause lists only one of them does not react to clicks on the other.
    ''' </summary>
    Friend WithEvents ToolStripButtonHintergrund2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDesign2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBild2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRahmen2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonText2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonForm2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MeineMeinungSendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonAktuallisieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrößeneinstellungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonGrößenänderung As System.Windows.Forms.Button
    ''' <summary>
    ''' A Bitmap holds its image memory until it is disposed. Assigning a new Bitmap to this field
    ''' does not dispose the one it held before.
    ''' </summary>
    Dim imageHintergrund As Bitmap
    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A StatusBar draws its panels only when ShowPanels is True. Otherwise it shows only its own
    ''' Text.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' Because this dialog is a field, any FileName, Filter or InitialDirectory set on it carries
    ''' over between calls that reuse this instance.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' MenuItem belongs to the older MainMenu and ContextMenu classes. It cannot be placed in a
    ''' MenuStrip, and it raises MenuItem events, not ToolStripItem events.
    ''' </summary>
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like OpenFileDialog1, the settings on this instance stay from one use to the next.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' A StatusBarPanel keeps its own Text. Assigning StatusBar1.Text leaves it unchanged, and the
    ''' panel's AutoSize setting decides whether it takes the bar's spare width.
    ''' </summary>
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' HelpProvider attaches values to other controls through SetHelpString, SetHelpKeyword and
    ''' SetShowHelp. A control with none of these set on this provider gets no help from it when F1
    ''' is pressed.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' A Panel scrolls its children only when AutoScroll is True. AutoScrollPosition is then zero
    ''' or negative, so a child's Location is shifted by that amount from where it sits in the
    ''' scrolled area.
    ''' </summary>
    Friend WithEvents PanelSeite As System.Windows.Forms.Panel
    ''' <summary>
    ''' Anything drawn on a PictureBox in a Paint handler is lost at the next repaint unless it is
    ''' drawn again there. Drawing into its Image lasts until that Image is replaced.
    ''' </summary>
    Friend WithEvents PictureBoxLinealx As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it showed before.
    ''' </summary>
    Friend WithEvents PictureBoxAnzeige As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLinealy As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' ShowDialog returns DialogResult.Cancel when the dialog is closed without a choice, so Color
    ''' should only be taken after DialogResult.OK.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents PanelAnsicht As System.Windows.Forms.Panel
    ''' <summary>
    ''' A LinkLabel raises LinkClicked only for clicks inside its link area. LinkVisited is not set
    ''' automatically, so the link colour changes only if code sets it.
    ''' </summary>
    Friend WithEvents LinkLabelHöhezentrieren As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelUnten As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelOben As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelRechts As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelLinks As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Text is always a String. Reading it as a number needs parsing: an empty or non-numeric value
    ''' makes Integer.Parse throw, while Integer.TryParse returns False and leaves the result at 0.
    ''' </summary>
    Friend WithEvents TextBoxDataPos As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDataEnde As System.Windows.Forms.Button
    Friend WithEvents ButtonDataPos1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each numbered TextBoxData is its own field. Code that walks them by number must build its
    ''' own list or look them up through Controls.Find, which matches the control's Name property,
    ''' not the field name.
    ''' </summary>
    Friend WithEvents TextBoxData0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A child control's Location is relative to its parent. Moving or resizing this Panel moves
    ''' its children with it, and with AutoScroll off any part outside the Panel is clipped.
    ''' </summary>
    Friend WithEvents PanelDatenfelder As System.Windows.Forms.Panel
    ''' <summary>
    ''' A control has exactly one Parent. Adding it to another Controls collection removes it from
    ''' the one it was in.
    ''' </summary>
    Friend WithEvents PanelDataSteuerung As System.Windows.Forms.Panel
    Friend WithEvents LabelData3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData7 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData8 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData9 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData10 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every change to Text, including assignments made by code. Filling these
    ''' boxes from data therefore runs the same handlers as typing does.
    ''' </summary>
    Friend WithEvents TextBoxData10 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData11 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData12 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData13 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData14 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData15 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData16 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData17 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData18 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData19 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData20 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData20 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData21 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData22 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData23 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData24 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData25 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData26 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData27 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData28 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData29 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData29 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting ReadOnly stops typing but not code. Assigning Text still changes the box and still
    ''' raises TextChanged.
    ''' </summary>
    Friend WithEvents TextBoxData30 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData31 As System.Windows.Forms.TextBox
    Friend WithEvents LabelData32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxData32 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A LinkLabel that only aligns other controls must do so in its LinkClicked handler. The label
    ''' itself keeps no link to the controls it moves.
    ''' </summary>
    Friend WithEvents LinkLabelDataAlign As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' SizeMode decides how Image is fitted. With Normal, the image is drawn at the top-left at its
    ''' own size and clipped, while Zoom scales it and keeps its aspect ratio.
    ''' </summary>
    Friend WithEvents PictureBoxTabPage8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTabPage9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Setting Visible to False on a Panel hides all its children. While the Panel is hidden, each
    ''' child's Visible reads False even if that child's own Visible was set to True.
    ''' </summary>
    Friend WithEvents PanelTabPage8 As System.Windows.Forms.Panel
#End Region

End Class
