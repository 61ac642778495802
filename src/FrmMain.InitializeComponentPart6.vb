Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ToolStripMenuItemCopy.Image = CType(resources.GetObject("ToolStripMenuItemCopy.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCopy.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemCopy.Name = "ToolStripMenuItemCopy"
        Me.ToolStripMenuItemCopy.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemCopy.Text = "Kopieren"
        '
        'ToolStripMenuItemPaste
        '
        Me.ToolStripMenuItemPaste.Image = CType(resources.GetObject("ToolStripMenuItemPaste.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPaste.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemPaste.Name = "ToolStripMenuItemPaste"
        Me.ToolStripMenuItemPaste.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemPaste.Text = "Einfügen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(174, 6)
        '
        'ToolStripMenuItemUndo
        '
        Me.ToolStripMenuItemUndo.Image = CType(resources.GetObject("ToolStripMenuItemUndo.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemUndo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemUndo.Name = "ToolStripMenuItemUndo"
        Me.ToolStripMenuItemUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemUndo.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemUndo.Text = "Undo"
        '
        'ToolStripMenuItemRedo
        '
        Me.ToolStripMenuItemRedo.Image = CType(resources.GetObject("ToolStripMenuItemRedo.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRedo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemRedo.Name = "ToolStripMenuItemRedo"
        Me.ToolStripMenuItemRedo.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemRedo.Text = "Redo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(174, 6)
        '
        'ToolStripMenuItemDouble
        '
        Me.ToolStripMenuItemDouble.Image = CType(resources.GetObject("ToolStripMenuItemDouble.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDouble.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemDouble.Name = "ToolStripMenuItemDouble"
        Me.ToolStripMenuItemDouble.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemDouble.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemDouble.Text = "Verdoppeln"
        '
        'ToolStripMenuItemDelete
        '
        Me.ToolStripMenuItemDelete.Image = CType(resources.GetObject("ToolStripMenuItemDelete.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDelete.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemDelete.Name = "ToolStripMenuItemDelete"
        Me.ToolStripMenuItemDelete.ShowShortcutKeys = False
        Me.ToolStripMenuItemDelete.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemDelete.Text = "Löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(174, 6)
        '
        'ToolStripMenuItemPosition
        '
        Me.ToolStripMenuItemPosition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemMoveToFront, Me.ToolStripMenuItemMoveToBack, Me.ToolStripMenuItemOneStepFront, Me.ToolStripMenuItemOneStepBack, Me.ToolStripSeparator7, Me.ToolStripMenuItemLeft, Me.ToolStripMenuItemRight, Me.ToolStripMenuItemTop, Me.ToolStripMenuItemButton, Me.ToolStripSeparator8, Me.ToolStripMenuItemCenterH, Me.ToolStripMenuItemCenterV, Me.ToolStripMenuItemFullSize})
        Me.ToolStripMenuItemPosition.Name = "ToolStripMenuItemPosition"
        Me.ToolStripMenuItemPosition.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemPosition.Text = "Position"
        '
        'ToolStripMenuItemMoveToFront
        '
        Me.ToolStripMenuItemMoveToFront.Image = CType(resources.GetObject("ToolStripMenuItemMoveToFront.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemMoveToFront.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemMoveToFront.Name = "ToolStripMenuItemMoveToFront"
        Me.ToolStripMenuItemMoveToFront.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemMoveToFront.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemMoveToFront.Text = "Nach vorne"
        '
        'ToolStripMenuItemMoveToBack
        '
        Me.ToolStripMenuItemMoveToBack.Image = CType(resources.GetObject("ToolStripMenuItemMoveToBack.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemMoveToBack.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemMoveToBack.Name = "ToolStripMenuItemMoveToBack"
        Me.ToolStripMenuItemMoveToBack.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemMoveToBack.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemMoveToBack.Text = "Nach hinten"
        '
        'ToolStripMenuItemOneStepFront
        '
        Me.ToolStripMenuItemOneStepFront.Image = CType(resources.GetObject("ToolStripMenuItemOneStepFront.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemOneStepFront.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemOneStepFront.Name = "ToolStripMenuItemOneStepFront"
        Me.ToolStripMenuItemOneStepFront.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemOneStepFront.Text = "Eine Ebene vor"
        '
        'ToolStripMenuItemOneStepBack
        '
        Me.ToolStripMenuItemOneStepBack.Image = CType(resources.GetObject("ToolStripMenuItemOneStepBack.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemOneStepBack.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemOneStepBack.Name = "ToolStripMenuItemOneStepBack"
        Me.ToolStripMenuItemOneStepBack.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemOneStepBack.Text = "Eine Ebene nach hinten"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(226, 6)
        '
        'ToolStripMenuItemLeft
        '
        Me.ToolStripMenuItemLeft.Image = CType(resources.GetObject("ToolStripMenuItemLeft.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemLeft.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemLeft.Name = "ToolStripMenuItemLeft"
        Me.ToolStripMenuItemLeft.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemLeft.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemLeft.Text = "Links"
        '
        'ToolStripMenuItemRight
        '
        Me.ToolStripMenuItemRight.Image = CType(resources.GetObject("ToolStripMenuItemRight.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRight.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemRight.Name = "ToolStripMenuItemRight"
        Me.ToolStripMenuItemRight.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemRight.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemRight.Text = "Rechts"
        '
        'ToolStripMenuItemTop
        '
        Me.ToolStripMenuItemTop.Image = CType(resources.GetObject("ToolStripMenuItemTop.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemTop.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemTop.Name = "ToolStripMenuItemTop"
        Me.ToolStripMenuItemTop.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemTop.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemTop.Text = "Oben"
        '
        'ToolStripMenuItemButton
        '
        Me.ToolStripMenuItemButton.Image = CType(resources.GetObject("ToolStripMenuItemButton.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemButton.Name = "ToolStripMenuItemButton"
        Me.ToolStripMenuItemButton.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemButton.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemButton.Text = "Unten"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(226, 6)
        '
        'ToolStripMenuItemCenterH
        '
        Me.ToolStripMenuItemCenterH.Image = CType(resources.GetObject("ToolStripMenuItemCenterH.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCenterH.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemCenterH.Name = "ToolStripMenuItemCenterH"
        Me.ToolStripMenuItemCenterH.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCenterH.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemCenterH.Text = "Zentriere Horizontal"
        '
        'ToolStripMenuItemCenterV
        '
        Me.ToolStripMenuItemCenterV.Image = CType(resources.GetObject("ToolStripMenuItemCenterV.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCenterV.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemCenterV.Name = "ToolStripMenuItemCenterV"
        Me.ToolStripMenuItemCenterV.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCenterV.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemCenterV.Text = "Zentriere Vertikal"
        '
        'ToolStripMenuItemFullSize
        '
        Me.ToolStripMenuItemFullSize.Image = CType(resources.GetObject("ToolStripMenuItemFullSize.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemFullSize.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemFullSize.Name = "ToolStripMenuItemFullSize"
        Me.ToolStripMenuItemFullSize.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItemFullSize.Text = "Volle Größe"
        '
        'ToolStripMenuItemGroup
        '
        Me.ToolStripMenuItemGroup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemGroupLeft, Me.ToolStripMenuItemGroupRight, Me.ToolStripMenuItemGroupTop, Me.ToolStripMenuItemGroupButton, Me.ToolStripMenuItemGroupHeight, Me.ToolStripMenuItemGroupWidht})
        Me.ToolStripMenuItemGroup.Name = "ToolStripMenuItemGroup"
        Me.ToolStripMenuItemGroup.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemGroup.Text = "Gruppe"
        '
        'ToolStripMenuItemGroupLeft
        '
        Me.ToolStripMenuItemGroupLeft.Image = CType(resources.GetObject("ToolStripMenuItemGroupLeft.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupLeft.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupLeft.Name = "ToolStripMenuItemGroupLeft"
        Me.ToolStripMenuItemGroupLeft.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupLeft.Text = "Links"
        '
        'ToolStripMenuItemGroupRight
        '
        Me.ToolStripMenuItemGroupRight.Image = CType(resources.GetObject("ToolStripMenuItemGroupRight.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupRight.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupRight.Name = "ToolStripMenuItemGroupRight"
        Me.ToolStripMenuItemGroupRight.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupRight.Text = "Rechts"
        '
        'ToolStripMenuItemGroupTop
        '
        Me.ToolStripMenuItemGroupTop.Image = CType(resources.GetObject("ToolStripMenuItemGroupTop.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupTop.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupTop.Name = "ToolStripMenuItemGroupTop"
        Me.ToolStripMenuItemGroupTop.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupTop.Text = "Oben"
        '
        'ToolStripMenuItemGroupButton
        '
        Me.ToolStripMenuItemGroupButton.Image = CType(resources.GetObject("ToolStripMenuItemGroupButton.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupButton.Name = "ToolStripMenuItemGroupButton"
        Me.ToolStripMenuItemGroupButton.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupButton.Text = "Unten"
        '
        'ToolStripMenuItemGroupHeight
        '
        Me.ToolStripMenuItemGroupHeight.Image = CType(resources.GetObject("ToolStripMenuItemGroupHeight.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupHeight.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupHeight.Name = "ToolStripMenuItemGroupHeight"
        Me.ToolStripMenuItemGroupHeight.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupHeight.Text = "Gleiche Höhe"
        '
        'ToolStripMenuItemGroupWidht
        '
        Me.ToolStripMenuItemGroupWidht.Image = CType(resources.GetObject("ToolStripMenuItemGroupWidht.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGroupWidht.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGroupWidht.Name = "ToolStripMenuItemGroupWidht"
        Me.ToolStripMenuItemGroupWidht.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItemGroupWidht.Text = "Gleiche Breite"
        '
        'ToolStripMenuItemEdit1
        '
        Me.ToolStripMenuItemEdit1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEditPosition, Me.ToolStripMenuItemEditText, Me.ToolStripMenuItemEditShape, Me.ToolStripMenuItemEditColor, Me.ToolStripMenuItemEditOutline, Me.ToolStripMenuItemEditShadow})
        Me.ToolStripMenuItemEdit1.Name = "ToolStripMenuItemEdit1"
        Me.ToolStripMenuItemEdit1.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemEdit1.Text = "Bearbeiten"
        '
        'ToolStripMenuItemEditPosition
        '
        Me.ToolStripMenuItemEditPosition.Image = CType(resources.GetObject("ToolStripMenuItemEditPosition.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditPosition.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditPosition.Name = "ToolStripMenuItemEditPosition"
        Me.ToolStripMenuItemEditPosition.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditPosition.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditPosition.Text = "Position"
        '
        'ToolStripMenuItemEditText
        '
        Me.ToolStripMenuItemEditText.Image = CType(resources.GetObject("ToolStripMenuItemEditText.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditText.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditText.Name = "ToolStripMenuItemEditText"
        Me.ToolStripMenuItemEditText.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditText.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditText.Text = "Text"
        '
        'ToolStripMenuItemEditShape
        '
        Me.ToolStripMenuItemEditShape.Image = CType(resources.GetObject("ToolStripMenuItemEditShape.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditShape.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditShape.Name = "ToolStripMenuItemEditShape"
        Me.ToolStripMenuItemEditShape.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditShape.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditShape.Text = "Form"
        '
        'ToolStripMenuItemEditColor
        '
        Me.ToolStripMenuItemEditColor.Image = CType(resources.GetObject("ToolStripMenuItemEditColor.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditColor.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditColor.Name = "ToolStripMenuItemEditColor"
        Me.ToolStripMenuItemEditColor.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditColor.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditColor.Text = "Farbe"
        '
        'ToolStripMenuItemEditOutline
        '
        Me.ToolStripMenuItemEditOutline.Image = CType(resources.GetObject("ToolStripMenuItemEditOutline.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditOutline.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditOutline.Name = "ToolStripMenuItemEditOutline"
        Me.ToolStripMenuItemEditOutline.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditOutline.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditOutline.Text = "Randlinie"
        '
        'ToolStripMenuItemEditShadow
        '
        Me.ToolStripMenuItemEditShadow.Image = CType(resources.GetObject("ToolStripMenuItemEditShadow.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEditShadow.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemEditShadow.Name = "ToolStripMenuItemEditShadow"
        Me.ToolStripMenuItemEditShadow.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemEditShadow.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemEditShadow.Text = "Schatten"
        '
        'ToolStripMenuItemRotate
        '
        Me.ToolStripMenuItemRotate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRotateLeft, Me.ToolStripMenuItemRotateRight})
        Me.ToolStripMenuItemRotate.Name = "ToolStripMenuItemRotate"
        Me.ToolStripMenuItemRotate.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemRotate.Text = "Drehen"
        '
        'ToolStripMenuItemRotateLeft
        '
        Me.ToolStripMenuItemRotateLeft.Image = CType(resources.GetObject("ToolStripMenuItemRotateLeft.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRotateLeft.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemRotateLeft.Name = "ToolStripMenuItemRotateLeft"
        Me.ToolStripMenuItemRotateLeft.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemRotateLeft.Text = "Nach links drehen"
        '
        'ToolStripMenuItemRotateRight
        '
        Me.ToolStripMenuItemRotateRight.Image = CType(resources.GetObject("ToolStripMenuItemRotateRight.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRotateRight.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemRotateRight.Name = "ToolStripMenuItemRotateRight"
        Me.ToolStripMenuItemRotateRight.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItemRotateRight.Text = "Nach rechts drehen"
        '
        'ToolStripMenuItemInsert
        '
        Me.ToolStripMenuItemInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemInsertText, Me.ToolStripMenuItemInsertShape, Me.ToolStripMenuItemInsertImage, Me.ToolStripMenuItemInsertKalender, Me.ToolStripMenuItemInsertNewPage})
        Me.ToolStripMenuItemInsert.Enabled = False
        Me.ToolStripMenuItemInsert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemInsert.Name = "ToolStripMenuItemInsert"
        Me.ToolStripMenuItemInsert.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripMenuItemInsert.Text = "Einfügen"
        '
        'ToolStripMenuItemInsertText
        '
        Me.ToolStripMenuItemInsertText.Image = CType(resources.GetObject("ToolStripMenuItemInsertText.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInsertText.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInsertText.Name = "ToolStripMenuItemInsertText"
        Me.ToolStripMenuItemInsertText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemInsertText.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItemInsertText.Text = "Text einfügen"
        '
        'ToolStripMenuItemInsertShape
        '
        Me.ToolStripMenuItemInsertShape.Image = CType(resources.GetObject("ToolStripMenuItemInsertShape.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInsertShape.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInsertShape.Name = "ToolStripMenuItemInsertShape"
        Me.ToolStripMenuItemInsertShape.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemInsertShape.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItemInsertShape.Text = "Form oder Linie einfügen"
        '
        'ToolStripMenuItemInsertImage
        '
        Me.ToolStripMenuItemInsertImage.Image = CType(resources.GetObject("ToolStripMenuItemInsertImage.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInsertImage.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInsertImage.Name = "ToolStripMenuItemInsertImage"
        Me.ToolStripMenuItemInsertImage.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemInsertImage.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItemInsertImage.Text = "Bild einfügen"
        '
        'ToolStripMenuItemInsertKalender
        '
        Me.ToolStripMenuItemInsertKalender.Image = CType(resources.GetObject("ToolStripMenuItemInsertKalender.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInsertKalender.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInsertKalender.Name = "ToolStripMenuItemInsertKalender"
        Me.ToolStripMenuItemInsertKalender.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItemInsertKalender.Text = "Kalender einfügen"
        Me.ToolStripMenuItemInsertKalender.Visible = False
        '
        'ToolStripMenuItemInsertNewPage
        '
        Me.ToolStripMenuItemInsertNewPage.Image = CType(resources.GetObject("ToolStripMenuItemInsertNewPage.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInsertNewPage.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInsertNewPage.Name = "ToolStripMenuItemInsertNewPage"
        Me.ToolStripMenuItemInsertNewPage.Size = New System.Drawing.Size(249, 22)
        Me.ToolStripMenuItemInsertNewPage.Text = "Neue Seite anhängen"
        Me.ToolStripMenuItemInsertNewPage.Visible = False
        '
        'ToolStripMenuItemZoom
        '
        Me.ToolStripMenuItemZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemZ50, Me.ToolStripMenuItemZ100, Me.ToolStripMenuItemZ150, Me.ToolStripMenuItemZ200, Me.ToolStripMenuItemZ300, Me.ToolStripMenuItemZ400, Me.ToolStripMenuItemZFullWidth, Me.ToolStripMenuItemZFullSide, Me.ToolStripSeparator17, Me.ToolStripMenuItemUpdateView})
        Me.ToolStripMenuItemZoom.Enabled = False
        Me.ToolStripMenuItemZoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemZoom.Name = "ToolStripMenuItemZoom"
        Me.ToolStripMenuItemZoom.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItemZoom.Text = "Ansicht"
        '
        'ToolStripMenuItemZ50
        '
        Me.ToolStripMenuItemZ50.Name = "ToolStripMenuItemZ50"
        Me.ToolStripMenuItemZ50.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ50.Text = "50 %"
        '
        'ToolStripMenuItemZ100
        '
        Me.ToolStripMenuItemZ100.Name = "ToolStripMenuItemZ100"
        Me.ToolStripMenuItemZ100.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ100.Text = "100 %"
        '
        'ToolStripMenuItemZ150
        '
        Me.ToolStripMenuItemZ150.Name = "ToolStripMenuItemZ150"
        Me.ToolStripMenuItemZ150.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ150.Text = "150 %"
        '
        'ToolStripMenuItemZ200
        '
        Me.ToolStripMenuItemZ200.Name = "ToolStripMenuItemZ200"
        Me.ToolStripMenuItemZ200.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ200.Text = "200 %"
        '
        'ToolStripMenuItemZ300
        '
        Me.ToolStripMenuItemZ300.Name = "ToolStripMenuItemZ300"
        Me.ToolStripMenuItemZ300.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ300.Text = "300 %"
        '
        'ToolStripMenuItemZ400
        '
        Me.ToolStripMenuItemZ400.Name = "ToolStripMenuItemZ400"
        Me.ToolStripMenuItemZ400.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZ400.Text = "400 %"
        '
        'ToolStripMenuItemZFullWidth
        '
        Me.ToolStripMenuItemZFullWidth.Name = "ToolStripMenuItemZFullWidth"
        Me.ToolStripMenuItemZFullWidth.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.ToolStripMenuItemZFullWidth.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZFullWidth.Text = "Ganze Breite"
        '
        'ToolStripMenuItemZFullSide
        '
        Me.ToolStripMenuItemZFullSide.Name = "ToolStripMenuItemZFullSide"
        Me.ToolStripMenuItemZFullSide.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.ToolStripMenuItemZFullSide.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemZFullSide.Text = "Ganze Seite"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItemUpdateView
        '
        Me.ToolStripMenuItemUpdateView.Name = "ToolStripMenuItemUpdateView"
        Me.ToolStripMenuItemUpdateView.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ToolStripMenuItemUpdateView.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemUpdateView.Text = "Ansicht aktualisieren"
        '
        'ToolStripMenuItemTools
        '
        Me.ToolStripMenuItemTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemShowGrid, Me.ToolStripMenuItemSnapToGrid, Me.ToolStripMenuItemSnapTo1Mm, Me.ToolStripMenuItemChangeAllCalendar, Me.ToolStripSeparator9, Me.ToolStripMenuItemDatabase})
        Me.ToolStripMenuItemTools.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemTools.Name = "ToolStripMenuItemTools"
        Me.ToolStripMenuItemTools.Size = New System.Drawing.Size(49, 20)
        Me.ToolStripMenuItemTools.Text = "Extras"
        '
        'ToolStripMenuItemShowGrid
        '
        Me.ToolStripMenuItemShowGrid.Image = CType(resources.GetObject("ToolStripMenuItemShowGrid.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemShowGrid.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemShowGrid.Name = "ToolStripMenuItemShowGrid"
        Me.ToolStripMenuItemShowGrid.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemShowGrid.Text = "Hilfsgitter anzeigen"
        '
        'ToolStripMenuItemSnapToGrid
        '
        Me.ToolStripMenuItemSnapToGrid.Image = CType(resources.GetObject("ToolStripMenuItemSnapToGrid.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSnapToGrid.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSnapToGrid.Name = "ToolStripMenuItemSnapToGrid"
        Me.ToolStripMenuItemSnapToGrid.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemSnapToGrid.Text = "An Hilfsgitter ausrichten"
        '
        'ToolStripMenuItemSnapTo1Mm
        '
        Me.ToolStripMenuItemSnapTo1Mm.Image = CType(resources.GetObject("ToolStripMenuItemSnapTo1Mm.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSnapTo1Mm.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSnapTo1Mm.Name = "ToolStripMenuItemSnapTo1Mm"
        Me.ToolStripMenuItemSnapTo1Mm.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemSnapTo1Mm.Text = "An 1 mm Raster ausrichten"
        '
        'ToolStripMenuItemChangeAllCalendar
        '
        Me.ToolStripMenuItemChangeAllCalendar.Image = CType(resources.GetObject("ToolStripMenuItemChangeAllCalendar.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemChangeAllCalendar.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemChangeAllCalendar.Name = "ToolStripMenuItemChangeAllCalendar"
        Me.ToolStripMenuItemChangeAllCalendar.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemChangeAllCalendar.Text = "Auf alle Kalender anwenden"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItemDatabase
        '
        Me.ToolStripMenuItemDatabase.Image = CType(resources.GetObject("ToolStripMenuItemDatabase.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDatabase.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemDatabase.Name = "ToolStripMenuItemDatabase"
        Me.ToolStripMenuItemDatabase.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemDatabase.Text = "Datenbank"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemShowHelp, Me.ToolStripMenuItemShowVideo, Me.ToolStripSeparator10, Me.ToolStripMenuItemSFHomepage, Me.ToolStripMenuItemUpdate, Me.ToolStripMenuItemGraphicExtension, Me.SendMailToolStripMailAutor, Me.ToolStripMenuItemOrder, Me.ToolStripMenuItemKey, Me.MeineMeinungSendenToolStripMenuItem, Me.ToolStripSeparator11, Me.ToolStripMenuItemInfo})
        Me.ToolStripMenuItemHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemHelp.Text = "&Hilfe"
        '
        'ToolStripMenuItemShowHelp
        '
        Me.ToolStripMenuItemShowHelp.Image = CType(resources.GetObject("ToolStripMenuItemShowHelp.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemShowHelp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemShowHelp.Name = "ToolStripMenuItemShowHelp"
        Me.ToolStripMenuItemShowHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItemShowHelp.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemShowHelp.Text = "Zeige Hilfe"
        '
        'ToolStripMenuItemShowVideo
        '
        Me.ToolStripMenuItemShowVideo.Image = CType(resources.GetObject("ToolStripMenuItemShowVideo.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemShowVideo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemShowVideo.Name = "ToolStripMenuItemShowVideo"
        Me.ToolStripMenuItemShowVideo.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemShowVideo.Text = "Zeige Lernvideo"
        Me.ToolStripMenuItemShowVideo.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemSFHomepage
        '
        Me.ToolStripMenuItemSFHomepage.Image = CType(resources.GetObject("ToolStripMenuItemSFHomepage.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSFHomepage.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemSFHomepage.Name = "ToolStripMenuItemSFHomepage"
        Me.ToolStripMenuItemSFHomepage.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemSFHomepage.Text = "SF-Homepage"
        '
        'ToolStripMenuItemUpdate
        '
        Me.ToolStripMenuItemUpdate.Image = CType(resources.GetObject("ToolStripMenuItemUpdate.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemUpdate.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemUpdate.Name = "ToolStripMenuItemUpdate"
        Me.ToolStripMenuItemUpdate.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemUpdate.Text = "Nach Updates suchen"
        '
        'ToolStripMenuItemGraphicExtension
        '
        Me.ToolStripMenuItemGraphicExtension.Image = CType(resources.GetObject("ToolStripMenuItemGraphicExtension.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemGraphicExtension.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemGraphicExtension.Name = "ToolStripMenuItemGraphicExtension"
        Me.ToolStripMenuItemGraphicExtension.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemGraphicExtension.Text = "Mehr Hintergrundmuster laden"
        '
        'SendMailToolStripMailAutor
        '
        Me.SendMailToolStripMailAutor.Image = CType(resources.GetObject("SendMailToolStripMailAutor.Image"), System.Drawing.Image)
        Me.SendMailToolStripMailAutor.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SendMailToolStripMailAutor.Name = "SendMailToolStripMailAutor"
        Me.SendMailToolStripMailAutor.Size = New System.Drawing.Size(239, 22)
        Me.SendMailToolStripMailAutor.Text = "Support"
        '
        'ToolStripMenuItemOrder
        '
        Me.ToolStripMenuItemOrder.Image = CType(resources.GetObject("ToolStripMenuItemOrder.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemOrder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemOrder.Name = "ToolStripMenuItemOrder"
        Me.ToolStripMenuItemOrder.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemOrder.Text = "Bestellen"
        '
        'ToolStripMenuItemKey
        '
        Me.ToolStripMenuItemKey.Image = CType(resources.GetObject("ToolStripMenuItemKey.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemKey.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemKey.Name = "ToolStripMenuItemKey"
        Me.ToolStripMenuItemKey.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemKey.Text = "Zur Vollversion freischalten"
        '
        'MeineMeinungSendenToolStripMenuItem
        '
        Me.MeineMeinungSendenToolStripMenuItem.Image = CType(resources.GetObject("MeineMeinungSendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MeineMeinungSendenToolStripMenuItem.Name = "MeineMeinungSendenToolStripMenuItem"
        Me.MeineMeinungSendenToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.MeineMeinungSendenToolStripMenuItem.Text = "Meine Meinung senden"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemInfo
        '
        Me.ToolStripMenuItemInfo.Image = CType(resources.GetObject("ToolStripMenuItemInfo.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInfo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ToolStripMenuItemInfo.Name = "ToolStripMenuItemInfo"
        Me.ToolStripMenuItemInfo.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemInfo.Text = "Info"
        '
        'ToolStripMenuItemAdmin
        '
        Me.ToolStripMenuItemAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSaveAsBackground, Me.ToolStripMenuItemSaveAsFrame, Me.ToolStripMenuItemSaveAsFont, Me.ToolStripMenuItemSaveAsDesign, Me.ToolStripMenuItemTest})
        Me.ToolStripMenuItemAdmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemAdmin.Name = "ToolStripMenuItemAdmin"
        Me.ToolStripMenuItemAdmin.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItemAdmin.Text = "Admin"
        Me.ToolStripMenuItemAdmin.Visible = False
        '
        'ToolStripMenuItemSaveAsBackground
        '
        Me.ToolStripMenuItemSaveAsBackground.Name = "ToolStripMenuItemSaveAsBackground"
        Me.ToolStripMenuItemSaveAsBackground.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItemSaveAsBackground.Text = "Save as Background"
        '
        'ToolStripMenuItemSaveAsFrame
        '
        Me.ToolStripMenuItemSaveAsFrame.Name = "ToolStripMenuItemSaveAsFrame"
        Me.ToolStripMenuItemSaveAsFrame.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItemSaveAsFrame.Text = "Save as Frame"
        '
        'ToolStripMenuItemSaveAsFont
        '
        Me.ToolStripMenuItemSaveAsFont.Name = "ToolStripMenuItemSaveAsFont"
        Me.ToolStripMenuItemSaveAsFont.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItemSaveAsFont.Text = "Save as Font"
        '
        'ToolStripMenuItemSaveAsDesign
        '
        Me.ToolStripMenuItemSaveAsDesign.Name = "ToolStripMenuItemSaveAsDesign"
        Me.ToolStripMenuItemSaveAsDesign.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItemSaveAsDesign.Text = "Save as Design"
        '
        'ToolStripMenuItemTest
        '
        Me.ToolStripMenuItemTest.Name = "ToolStripMenuItemTest"
        Me.ToolStripMenuItemTest.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItemTest.Text = "Test"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboboxFontFamily, Me.ToolStripComboBoxFontSize, Me.ToolStripComboBoxFontGrößeProzent, Me.ToolStripButtonFontBig, Me.ToolStripButtonFontSmaller, Me.ToolStripButtonFontBold, Me.ToolStripButtonFontItalic, Me.ToolStripButtonFontStretch, Me.ToolStripSeparator18, Me.ToolStripButtonFontLeft, Me.ToolStripButtonFontCenterH, Me.ToolStripButtonFontRight, Me.ToolStripButtonFontTop, Me.ToolStripButtonFontCenterV, Me.ToolStripButtonFontButton, Me.ToolStripSeparator20, Me.ToolStripButtonFontRotateLeft, Me.ToolStripButtonFontRotateRight, Me.ToolStripSeparator19, Me.ToolStripButtonFontColor, Me.ToolStripButtonFontShadow, Me.ToolStripButtonFontLine})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip2.Location = New System.Drawing.Point(861, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(8, 4, 8, 0)
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip2, True)
        Me.ToolStrip2.Size = New System.Drawing.Size(621, 31)
        Me.ToolStrip2.TabIndex = 11
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripComboboxFontFamily
        '
        Me.ToolStripComboboxFontFamily.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripComboboxFontFamily.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboboxFontFamily.Enabled = False
        Me.ToolStripComboboxFontFamily.ForeColor = System.Drawing.Color.Black
        Me.ToolStripComboboxFontFamily.Name = "ToolStripComboboxFontFamily"
        Me.ToolStripComboboxFontFamily.Size = New System.Drawing.Size(140, 23)
        Me.ToolStripComboboxFontFamily.ToolTipText = "Ändert die Schriftart"
        '
        'ToolStripComboBoxFontSize
        '
        Me.ToolStripComboBoxFontSize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripComboBoxFontSize.DropDownWidth = 40
        Me.ToolStripComboBoxFontSize.Enabled = False
        Me.ToolStripComboBoxFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolStripComboBoxFontSize.ForeColor = System.Drawing.Color.Black
        Me.ToolStripComboBoxFontSize.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "42", "78", "99"})
        Me.ToolStripComboBoxFontSize.Name = "ToolStripComboBoxFontSize"
        Me.ToolStripComboBoxFontSize.Size = New System.Drawing.Size(75, 23)
        Me.ToolStripComboBoxFontSize.ToolTipText = "Ändert die Schriftgröße"
        '
        'ToolStripComboBoxFontGrößeProzent
        '
        Me.ToolStripComboBoxFontGrößeProzent.BackColor = System.Drawing.Color.Black
        Me.ToolStripComboBoxFontGrößeProzent.DropDownWidth = 40
        Me.ToolStripComboBoxFontGrößeProzent.Enabled = False
        Me.ToolStripComboBoxFontGrößeProzent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolStripComboBoxFontGrößeProzent.ForeColor = System.Drawing.Color.White
        Me.ToolStripComboBoxFontGrößeProzent.Items.AddRange(New Object() {"20 %", "40%", "50%", "60%", "70%", "80%", "90%", "100%", "110%", "120%", "130%", "140%", "150%", "160%", "180%"})
        Me.ToolStripComboBoxFontGrößeProzent.Name = "ToolStripComboBoxFontGrößeProzent"
        Me.ToolStripComboBoxFontGrößeProzent.Size = New System.Drawing.Size(75, 23)
        Me.ToolStripComboBoxFontGrößeProzent.ToolTipText = "Ändert die Schriftgröße"
        Me.ToolStripComboBoxFontGrößeProzent.Visible = False
        '
        'ToolStripButtonFontBig
        '
        Me.ToolStripButtonFontBig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontBig.Enabled = False
        Me.ToolStripButtonFontBig.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontBig.Image = CType(resources.GetObject("ToolStripButtonFontBig.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontBig.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontBig.Name = "ToolStripButtonFontBig"
        Me.ToolStripButtonFontBig.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontBig.Text = "Big"
        Me.ToolStripButtonFontBig.ToolTipText = "Vergrößert die Schriftgröße"
        '
        'ToolStripButtonFontSmaller
        '
        Me.ToolStripButtonFontSmaller.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontSmaller.Enabled = False
        Me.ToolStripButtonFontSmaller.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontSmaller.Image = CType(resources.GetObject("ToolStripButtonFontSmaller.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontSmaller.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontSmaller.Name = "ToolStripButtonFontSmaller"
        Me.ToolStripButtonFontSmaller.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontSmaller.Text = "Small"
        Me.ToolStripButtonFontSmaller.ToolTipText = "Verkleinert die Schriftgröße"
        '
        'ToolStripButtonFontBold
        '
        Me.ToolStripButtonFontBold.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonFontBold.CheckOnClick = True
        Me.ToolStripButtonFontBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontBold.Enabled = False
        Me.ToolStripButtonFontBold.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonFontBold.Image = CType(resources.GetObject("ToolStripButtonFontBold.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontBold.Name = "ToolStripButtonFontBold"
        Me.ToolStripButtonFontBold.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontBold.Text = "Bold"
        Me.ToolStripButtonFontBold.ToolTipText = "Fettschrift"
        '
        'ToolStripButtonFontItalic
        '
        Me.ToolStripButtonFontItalic.CheckOnClick = True
        Me.ToolStripButtonFontItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontItalic.Enabled = False
        Me.ToolStripButtonFontItalic.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontItalic.Image = CType(resources.GetObject("ToolStripButtonFontItalic.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontItalic.Name = "ToolStripButtonFontItalic"
        Me.ToolStripButtonFontItalic.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontItalic.Text = "Italic"
        Me.ToolStripButtonFontItalic.ToolTipText = "Kursivschrift"
        '
        'ToolStripButtonFontStretch
        '
        Me.ToolStripButtonFontStretch.CheckOnClick = True
        Me.ToolStripButtonFontStretch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontStretch.Enabled = False
        Me.ToolStripButtonFontStretch.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontStretch.Image = CType(resources.GetObject("ToolStripButtonFontStretch.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontStretch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontStretch.Name = "ToolStripButtonFontStretch"
        Me.ToolStripButtonFontStretch.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontStretch.Text = "Stretch"
        Me.ToolStripButtonFontStretch.ToolTipText = "Passt die Schrift an den Rahmen an"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.ForeColor = System.Drawing.Color.White
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButtonFontLeft
        '
        Me.ToolStripButtonFontLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontLeft.Enabled = False
        Me.ToolStripButtonFontLeft.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontLeft.Image = CType(resources.GetObject("ToolStripButtonFontLeft.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontLeft.Name = "ToolStripButtonFontLeft"
        Me.ToolStripButtonFontLeft.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontLeft.Text = "Left"
        Me.ToolStripButtonFontLeft.ToolTipText = "Linksbündig"
        '
        'ToolStripButtonFontCenterH
        '
        Me.ToolStripButtonFontCenterH.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontCenterH.Enabled = False
        Me.ToolStripButtonFontCenterH.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontCenterH.Image = CType(resources.GetObject("ToolStripButtonFontCenterH.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontCenterH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontCenterH.Name = "ToolStripButtonFontCenterH"
        Me.ToolStripButtonFontCenterH.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontCenterH.Text = "Center"
        Me.ToolStripButtonFontCenterH.ToolTipText = "Zentriert"
        '
        'ToolStripButtonFontRight
        '
        Me.ToolStripButtonFontRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontRight.Enabled = False
        Me.ToolStripButtonFontRight.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontRight.Image = CType(resources.GetObject("ToolStripButtonFontRight.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontRight.Name = "ToolStripButtonFontRight"
        Me.ToolStripButtonFontRight.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontRight.Text = "Right"
        Me.ToolStripButtonFontRight.ToolTipText = "Rechtsbündig"
        '
        'ToolStripButtonFontTop
        '
        Me.ToolStripButtonFontTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontTop.Enabled = False
        Me.ToolStripButtonFontTop.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontTop.Image = CType(resources.GetObject("ToolStripButtonFontTop.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontTop.Name = "ToolStripButtonFontTop"
        Me.ToolStripButtonFontTop.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontTop.Text = "Top"
        Me.ToolStripButtonFontTop.ToolTipText = "Nach oben ausgerichtet"
        '
        'ToolStripButtonFontCenterV
        '
        Me.ToolStripButtonFontCenterV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontCenterV.Enabled = False
        Me.ToolStripButtonFontCenterV.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontCenterV.Image = CType(resources.GetObject("ToolStripButtonFontCenterV.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontCenterV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontCenterV.Name = "ToolStripButtonFontCenterV"
        Me.ToolStripButtonFontCenterV.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontCenterV.Text = "Center"
        Me.ToolStripButtonFontCenterV.ToolTipText = "Zentriert in der Höhe"
        '
        'ToolStripButtonFontButton
        '
        Me.ToolStripButtonFontButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontButton.Enabled = False
        Me.ToolStripButtonFontButton.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontButton.Image = CType(resources.GetObject("ToolStripButtonFontButton.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontButton.Name = "ToolStripButtonFontButton"
        Me.ToolStripButtonFontButton.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontButton.Text = "Button"
        Me.ToolStripButtonFontButton.ToolTipText = "Nach unten ausgerichtet"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.ForeColor = System.Drawing.Color.White
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButtonFontRotateLeft
        '
        Me.ToolStripButtonFontRotateLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontRotateLeft.Enabled = False
        Me.ToolStripButtonFontRotateLeft.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontRotateLeft.Image = CType(resources.GetObject("ToolStripButtonFontRotateLeft.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontRotateLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontRotateLeft.Name = "ToolStripButtonFontRotateLeft"
        Me.ToolStripButtonFontRotateLeft.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontRotateLeft.Text = "Rotate Left"
        Me.ToolStripButtonFontRotateLeft.ToolTipText = "Um 90 Grad nach links drehen"
        '
        'ToolStripButtonFontRotateRight
        '
        Me.ToolStripButtonFontRotateRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontRotateRight.Enabled = False
        Me.ToolStripButtonFontRotateRight.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontRotateRight.Image = CType(resources.GetObject("ToolStripButtonFontRotateRight.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontRotateRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontRotateRight.Name = "ToolStripButtonFontRotateRight"
        Me.ToolStripButtonFontRotateRight.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontRotateRight.Text = "Rotate Right"
        Me.ToolStripButtonFontRotateRight.ToolTipText = "Um 90 Grad nach rechts drehen"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.ForeColor = System.Drawing.Color.White
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripButtonFontColor
        '
        Me.ToolStripButtonFontColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontColor.Enabled = False
        Me.ToolStripButtonFontColor.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontColor.Image = CType(resources.GetObject("ToolStripButtonFontColor.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontColor.Name = "ToolStripButtonFontColor"
        Me.ToolStripButtonFontColor.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontColor.Text = "Farbe"
        '
        'ToolStripButtonFontShadow
        '
        Me.ToolStripButtonFontShadow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontShadow.Enabled = False
        Me.ToolStripButtonFontShadow.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontShadow.Image = CType(resources.GetObject("ToolStripButtonFontShadow.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontShadow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontShadow.Name = "ToolStripButtonFontShadow"
        Me.ToolStripButtonFontShadow.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontShadow.Text = "Schatten"
        '
        'ToolStripButtonFontLine
        '
        Me.ToolStripButtonFontLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontLine.Enabled = False
        Me.ToolStripButtonFontLine.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonFontLine.Image = CType(resources.GetObject("ToolStripButtonFontLine.Image"), System.Drawing.Image)
        Me.ToolStripButtonFontLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontLine.Name = "ToolStripButtonFontLine"
        Me.ToolStripButtonFontLine.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButtonFontLine.Text = "Linie"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.AllowMerge = False
        Me.ToolStrip4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip4.CanOverflow = False
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Left
    End Sub

End Class
