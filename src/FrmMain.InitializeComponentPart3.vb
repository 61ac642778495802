Partial Public Class FrmMain

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        'TextBoxData20
        Me.TextBoxData20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData20.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData20.Location = New System.Drawing.Point(0, 926)
        Me.TextBoxData20.MaxLength = 255
        Me.TextBoxData20.Name = "TextBoxData20"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData20, False)
        Me.TextBoxData20.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData20.TabIndex = 20
        'LabelData20
        Me.LabelData20.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData20.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData20.Location = New System.Drawing.Point(0, 909)
        Me.LabelData20.Name = "LabelData20"
        Me.LabelData20.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData20, False)
        Me.LabelData20.Size = New System.Drawing.Size(152, 17)
        Me.LabelData20.TabIndex = 71
        Me.LabelData20.Text = "Firm"
        Me.LabelData20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData19
        Me.TextBoxData19.BackColor = System.Drawing.Color.White
        Me.TextBoxData19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData19.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData19.Location = New System.Drawing.Point(0, 889)
        Me.TextBoxData19.MaxLength = 255
        Me.TextBoxData19.Name = "TextBoxData19"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData19, False)
        Me.TextBoxData19.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData19.TabIndex = 19
        'LabelData19
        Me.LabelData19.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData19.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData19.Location = New System.Drawing.Point(0, 870)
        Me.LabelData19.Name = "LabelData19"
        Me.LabelData19.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData19, False)
        Me.LabelData19.Size = New System.Drawing.Size(152, 19)
        Me.LabelData19.TabIndex = 69
        Me.LabelData19.Text = "Firm"
        Me.LabelData19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData18
        Me.TextBoxData18.BackColor = System.Drawing.Color.White
        Me.TextBoxData18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData18.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData18.Location = New System.Drawing.Point(0, 850)
        Me.TextBoxData18.MaxLength = 255
        Me.TextBoxData18.Name = "TextBoxData18"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData18, False)
        Me.TextBoxData18.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData18.TabIndex = 18
        'LabelData18
        Me.LabelData18.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData18.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData18.Location = New System.Drawing.Point(0, 831)
        Me.LabelData18.Name = "LabelData18"
        Me.LabelData18.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData18, False)
        Me.LabelData18.Size = New System.Drawing.Size(152, 19)
        Me.LabelData18.TabIndex = 67
        Me.LabelData18.Text = "Firm"
        Me.LabelData18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData17
        Me.TextBoxData17.BackColor = System.Drawing.Color.White
        Me.TextBoxData17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData17.Location = New System.Drawing.Point(0, 811)
        Me.TextBoxData17.MaxLength = 255
        Me.TextBoxData17.Name = "TextBoxData17"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData17, False)
        Me.TextBoxData17.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData17.TabIndex = 17
        'LabelData17
        Me.LabelData17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData17.Location = New System.Drawing.Point(0, 793)
        Me.LabelData17.Name = "LabelData17"
        Me.LabelData17.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData17, False)
        Me.LabelData17.Size = New System.Drawing.Size(152, 18)
        Me.LabelData17.TabIndex = 65
        Me.LabelData17.Text = "Firm"
        Me.LabelData17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData16
        Me.TextBoxData16.BackColor = System.Drawing.Color.White
        Me.TextBoxData16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData16.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData16.Location = New System.Drawing.Point(0, 773)
        Me.TextBoxData16.MaxLength = 255
        Me.TextBoxData16.Name = "TextBoxData16"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData16, False)
        Me.TextBoxData16.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData16.TabIndex = 16
        'LabelData16
        Me.LabelData16.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData16.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData16.Location = New System.Drawing.Point(0, 754)
        Me.LabelData16.Name = "LabelData16"
        Me.LabelData16.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData16, False)
        Me.LabelData16.Size = New System.Drawing.Size(152, 19)
        Me.LabelData16.TabIndex = 63
        Me.LabelData16.Text = "Firm"
        Me.LabelData16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData15
        Me.TextBoxData15.BackColor = System.Drawing.Color.White
        Me.TextBoxData15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData15.Location = New System.Drawing.Point(0, 734)
        Me.TextBoxData15.MaxLength = 255
        Me.TextBoxData15.Name = "TextBoxData15"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData15, False)
        Me.TextBoxData15.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData15.TabIndex = 15
        'LabelData15
        Me.LabelData15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData15.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData15.Location = New System.Drawing.Point(0, 715)
        Me.LabelData15.Name = "LabelData15"
        Me.LabelData15.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData15, False)
        Me.LabelData15.Size = New System.Drawing.Size(152, 19)
        Me.LabelData15.TabIndex = 61
        Me.LabelData15.Text = "Firm"
        Me.LabelData15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData14
        Me.TextBoxData14.BackColor = System.Drawing.Color.White
        Me.TextBoxData14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData14.Location = New System.Drawing.Point(0, 695)
        Me.TextBoxData14.MaxLength = 255
        Me.TextBoxData14.Name = "TextBoxData14"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData14, False)
        Me.TextBoxData14.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData14.TabIndex = 14
        'LabelData14
        Me.LabelData14.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData14.Location = New System.Drawing.Point(0, 678)
        Me.LabelData14.Name = "LabelData14"
        Me.LabelData14.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData14, False)
        Me.LabelData14.Size = New System.Drawing.Size(152, 17)
        Me.LabelData14.TabIndex = 59
        Me.LabelData14.Text = "Firm"
        Me.LabelData14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData13
        Me.TextBoxData13.BackColor = System.Drawing.Color.White
        Me.TextBoxData13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData13.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData13.Location = New System.Drawing.Point(0, 658)
        Me.TextBoxData13.MaxLength = 255
        Me.TextBoxData13.Name = "TextBoxData13"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData13, False)
        Me.TextBoxData13.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData13.TabIndex = 13
        'LabelData13
        Me.LabelData13.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData13.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData13.Location = New System.Drawing.Point(0, 639)
        Me.LabelData13.Name = "LabelData13"
        Me.LabelData13.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData13, False)
        Me.LabelData13.Size = New System.Drawing.Size(152, 19)
        Me.LabelData13.TabIndex = 57
        Me.LabelData13.Text = "Firm"
        Me.LabelData13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData12
        Me.TextBoxData12.BackColor = System.Drawing.Color.White
        Me.TextBoxData12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData12.Location = New System.Drawing.Point(0, 619)
        Me.TextBoxData12.MaxLength = 255
        Me.TextBoxData12.Name = "TextBoxData12"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData12, False)
        Me.TextBoxData12.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData12.TabIndex = 12
        'LabelData12
        Me.LabelData12.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData12.Location = New System.Drawing.Point(0, 601)
        Me.LabelData12.Name = "LabelData12"
        Me.LabelData12.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData12, False)
        Me.LabelData12.Size = New System.Drawing.Size(152, 18)
        Me.LabelData12.TabIndex = 55
        Me.LabelData12.Text = "Firm"
        Me.LabelData12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData11
        Me.TextBoxData11.BackColor = System.Drawing.Color.White
        Me.TextBoxData11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData11.Location = New System.Drawing.Point(0, 581)
        Me.TextBoxData11.MaxLength = 255
        Me.TextBoxData11.Name = "TextBoxData11"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData11, False)
        Me.TextBoxData11.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData11.TabIndex = 11
        'LabelData11
        Me.LabelData11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData11.Location = New System.Drawing.Point(0, 563)
        Me.LabelData11.Name = "LabelData11"
        Me.LabelData11.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData11, False)
        Me.LabelData11.Size = New System.Drawing.Size(152, 18)
        Me.LabelData11.TabIndex = 53
        Me.LabelData11.Text = "Firm"
        Me.LabelData11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData10
        Me.TextBoxData10.BackColor = System.Drawing.Color.White
        Me.TextBoxData10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData10.Location = New System.Drawing.Point(0, 543)
        Me.TextBoxData10.MaxLength = 255
        Me.TextBoxData10.Name = "TextBoxData10"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData10, False)
        Me.TextBoxData10.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData10.TabIndex = 10
        'LabelData10
        Me.LabelData10.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData10.Location = New System.Drawing.Point(0, 525)
        Me.LabelData10.Name = "LabelData10"
        Me.LabelData10.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData10, False)
        Me.LabelData10.Size = New System.Drawing.Size(152, 18)
        Me.LabelData10.TabIndex = 51
        Me.LabelData10.Text = "Firm"
        Me.LabelData10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData9
        Me.TextBoxData9.BackColor = System.Drawing.Color.White
        Me.TextBoxData9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData9.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData9.Location = New System.Drawing.Point(0, 505)
        Me.TextBoxData9.MaxLength = 255
        Me.TextBoxData9.Name = "TextBoxData9"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData9, False)
        Me.TextBoxData9.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData9.TabIndex = 9
        'LabelData9
        Me.LabelData9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData9.Location = New System.Drawing.Point(0, 486)
        Me.LabelData9.Name = "LabelData9"
        Me.LabelData9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData9, False)
        Me.LabelData9.Size = New System.Drawing.Size(152, 19)
        Me.LabelData9.TabIndex = 49
        Me.LabelData9.Text = "Firm"
        Me.LabelData9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData8
        Me.TextBoxData8.BackColor = System.Drawing.Color.White
        Me.TextBoxData8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData8.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData8.Location = New System.Drawing.Point(0, 466)
        Me.TextBoxData8.MaxLength = 255
        Me.TextBoxData8.Name = "TextBoxData8"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData8, False)
        Me.TextBoxData8.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData8.TabIndex = 8
        'LabelData8
        Me.LabelData8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData8.Location = New System.Drawing.Point(0, 450)
        Me.LabelData8.Name = "LabelData8"
        Me.LabelData8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData8, False)
        Me.LabelData8.Size = New System.Drawing.Size(152, 16)
        Me.LabelData8.TabIndex = 47
        Me.LabelData8.Text = "Firm"
        Me.LabelData8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData7
        Me.TextBoxData7.BackColor = System.Drawing.Color.White
        Me.TextBoxData7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData7.Location = New System.Drawing.Point(0, 430)
        Me.TextBoxData7.MaxLength = 255
        Me.TextBoxData7.Name = "TextBoxData7"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData7, False)
        Me.TextBoxData7.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData7.TabIndex = 7
        'LabelData7
        Me.LabelData7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData7.Location = New System.Drawing.Point(0, 414)
        Me.LabelData7.Name = "LabelData7"
        Me.LabelData7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData7, False)
        Me.LabelData7.Size = New System.Drawing.Size(152, 16)
        Me.LabelData7.TabIndex = 0
        Me.LabelData7.Text = "Firm"
        Me.LabelData7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData6
        Me.TextBoxData6.BackColor = System.Drawing.Color.White
        Me.TextBoxData6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData6.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData6.Location = New System.Drawing.Point(0, 394)
        Me.TextBoxData6.MaxLength = 255
        Me.TextBoxData6.Name = "TextBoxData6"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData6, False)
        Me.TextBoxData6.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData6.TabIndex = 6
        'LabelData6
        Me.LabelData6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData6.Location = New System.Drawing.Point(0, 376)
        Me.LabelData6.Name = "LabelData6"
        Me.LabelData6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData6, False)
        Me.LabelData6.Size = New System.Drawing.Size(152, 18)
        Me.LabelData6.TabIndex = 0
        Me.LabelData6.Text = "Firm"
        Me.LabelData6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData5
        Me.TextBoxData5.BackColor = System.Drawing.Color.White
        Me.TextBoxData5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData5.Location = New System.Drawing.Point(0, 356)
        Me.TextBoxData5.MaxLength = 255
        Me.TextBoxData5.Name = "TextBoxData5"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData5, False)
        Me.TextBoxData5.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData5.TabIndex = 5
        'LabelData5
        Me.LabelData5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData5.Location = New System.Drawing.Point(0, 337)
        Me.LabelData5.Name = "LabelData5"
        Me.LabelData5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData5, False)
        Me.LabelData5.Size = New System.Drawing.Size(152, 19)
        Me.LabelData5.TabIndex = 0
        Me.LabelData5.Text = "Firm"
        Me.LabelData5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData4
        Me.TextBoxData4.BackColor = System.Drawing.Color.White
        Me.TextBoxData4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData4.Location = New System.Drawing.Point(0, 317)
        Me.TextBoxData4.MaxLength = 255
        Me.TextBoxData4.Name = "TextBoxData4"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData4, False)
        Me.TextBoxData4.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData4.TabIndex = 4
        'LabelData4
        Me.LabelData4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData4.Location = New System.Drawing.Point(0, 299)
        Me.LabelData4.Name = "LabelData4"
        Me.LabelData4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData4, False)
        Me.LabelData4.Size = New System.Drawing.Size(152, 18)
        Me.LabelData4.TabIndex = 0
        Me.LabelData4.Text = "Vorname"
        Me.LabelData4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData3
        Me.TextBoxData3.BackColor = System.Drawing.Color.White
        Me.TextBoxData3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData3.Location = New System.Drawing.Point(0, 279)
        Me.TextBoxData3.MaxLength = 255
        Me.TextBoxData3.Name = "TextBoxData3"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData3, False)
        Me.TextBoxData3.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData3.TabIndex = 3
        'LabelData3
        Me.LabelData3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData3.Location = New System.Drawing.Point(0, 261)
        Me.LabelData3.Name = "LabelData3"
        Me.LabelData3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData3, False)
        Me.LabelData3.Size = New System.Drawing.Size(152, 18)
        Me.LabelData3.TabIndex = 0
        Me.LabelData3.Text = "Anrede"
        Me.LabelData3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData2
        Me.TextBoxData2.BackColor = System.Drawing.Color.White
        Me.TextBoxData2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData2.Location = New System.Drawing.Point(0, 241)
        Me.TextBoxData2.MaxLength = 255
        Me.TextBoxData2.Name = "TextBoxData2"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData2, False)
        Me.TextBoxData2.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData2.TabIndex = 2
        'LabelData2
        Me.LabelData2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData2.Location = New System.Drawing.Point(0, 222)
        Me.LabelData2.Name = "LabelData2"
        Me.LabelData2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData2, False)
        Me.LabelData2.Size = New System.Drawing.Size(152, 19)
        Me.LabelData2.TabIndex = 0
        Me.LabelData2.Text = "Firma"
        Me.LabelData2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData1
        Me.TextBoxData1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxData1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData1.Location = New System.Drawing.Point(0, 202)
        Me.TextBoxData1.MaxLength = 255
        Me.TextBoxData1.Name = "TextBoxData1"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData1, False)
        Me.TextBoxData1.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData1.TabIndex = 1
        'LabelData1
        Me.LabelData1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelData1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelData1.Location = New System.Drawing.Point(0, 186)
        Me.LabelData1.Name = "LabelData1"
        Me.LabelData1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.LabelData1, False)
        Me.LabelData1.Size = New System.Drawing.Size(152, 16)
        Me.LabelData1.TabIndex = 0
        Me.LabelData1.Text = "Kategorie"
        Me.LabelData1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'TextBoxData0
        Me.TextBoxData0.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBoxData0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxData0.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxData0.Location = New System.Drawing.Point(0, 166)
        Me.TextBoxData0.MaxLength = 255
        Me.TextBoxData0.Name = "TextBoxData0"
        Me.TextBoxData0.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.TextBoxData0, False)
        Me.TextBoxData0.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxData0.TabIndex = 45
        Me.TextBoxData0.TabStop = False
        'Label37
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(0, 148)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.HelpProvider1.SetShowHelp(Me.Label37, False)
        Me.Label37.Size = New System.Drawing.Size(152, 18)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "ID"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'ToolStripTabLinks
        Me.ToolStripTabLinks.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTabLinks.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripTabLinks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonHintergrund, Me.ToolStripButtonDesign, Me.ToolStripButtonBild, Me.ToolStripButtonRahmen, Me.ToolStripButtonAusrichten, Me.ToolStripButtonDatenwahl})
        Me.ToolStripTabLinks.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStripTabLinks.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripTabLinks.Name = "ToolStripTabLinks"
        Me.ToolStripTabLinks.Padding = New System.Windows.Forms.Padding(5, 0, 1, 8)
        Me.ToolStripTabLinks.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripTabLinks.Size = New System.Drawing.Size(152, 148)
        Me.ToolStripTabLinks.TabIndex = 37
        Me.ToolStripTabLinks.Text = "ToolStrip5"
        'ToolStripButtonHintergrund
        Me.ToolStripButtonHintergrund.Image = CType(resources.GetObject("ToolStripButtonHintergrund.Image"), System.Drawing.Image)
        Me.ToolStripButtonHintergrund.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonHintergrund.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHintergrund.Name = "ToolStripButtonHintergrund"
        Me.ToolStripButtonHintergrund.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonHintergrund.Text = "  Hintergrund"
        'ToolStripButtonDesign
        Me.ToolStripButtonDesign.Image = CType(resources.GetObject("ToolStripButtonDesign.Image"), System.Drawing.Image)
        Me.ToolStripButtonDesign.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDesign.Name = "ToolStripButtonDesign"
        Me.ToolStripButtonDesign.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonDesign.Text = "  Design"
        Me.ToolStripButtonDesign.ToolTipText = "Fügt ein Design aus der Auswahl ein"
        'ToolStripButtonBild
        Me.ToolStripButtonBild.Image = CType(resources.GetObject("ToolStripButtonBild.Image"), System.Drawing.Image)
        Me.ToolStripButtonBild.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonBild.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBild.Name = "ToolStripButtonBild"
        Me.ToolStripButtonBild.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonBild.Text = "  Bild"
        Me.ToolStripButtonBild.ToolTipText = "Fügt ein Bild aus der Auswahl ein"
        'ToolStripButtonRahmen
        Me.ToolStripButtonRahmen.Image = CType(resources.GetObject("ToolStripButtonRahmen.Image"), System.Drawing.Image)
        Me.ToolStripButtonRahmen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonRahmen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRahmen.Name = "ToolStripButtonRahmen"
        Me.ToolStripButtonRahmen.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonRahmen.Text = "  Rahmen"
        Me.ToolStripButtonRahmen.ToolTipText = "Fügt einen Rahmen aus der Auswahl ein"
        'ToolStripButtonAusrichten
        Me.ToolStripButtonAusrichten.Image = CType(resources.GetObject("ToolStripButtonAusrichten.Image"), System.Drawing.Image)
        Me.ToolStripButtonAusrichten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonAusrichten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAusrichten.Name = "ToolStripButtonAusrichten"
        Me.ToolStripButtonAusrichten.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonAusrichten.Text = "  Text ausrichten"
        Me.ToolStripButtonAusrichten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ToolStripButtonDatenwahl
        Me.ToolStripButtonDatenwahl.Image = CType(resources.GetObject("ToolStripButtonDatenwahl.Image"), System.Drawing.Image)
        Me.ToolStripButtonDatenwahl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonDatenwahl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDatenwahl.Name = "ToolStripButtonDatenwahl"
        Me.ToolStripButtonDatenwahl.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripButtonDatenwahl.Text = "  Daten auswählen"
        Me.ToolStripButtonDatenwahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PanelTabPageLinks4
        Me.PanelTabPageLinks4.AutoScroll = True
        Me.PanelTabPageLinks4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks4.Controls.Add(Me.ButtonBilder)
        Me.PanelTabPageLinks4.Controls.Add(Me.ButtonFeiertage)
        Me.PanelTabPageLinks4.Controls.Add(Me.ButtonTermine)
        Me.PanelTabPageLinks4.Controls.Add(Me.Label6)
        Me.PanelTabPageLinks4.Controls.Add(Me.ComboBoxHintergrundändern)
        Me.PanelTabPageLinks4.Controls.Add(Me.Label5)
        Me.PanelTabPageLinks4.Controls.Add(Me.CheckBoxKalenderMond)
        Me.PanelTabPageLinks4.Controls.Add(Me.CheckBoxHolidays)
        Me.PanelTabPageLinks4.Controls.Add(Me.ComboBoxSchriftÄndern)
        Me.PanelTabPageLinks4.Controls.Add(Me.TextBoxTitle)
        Me.PanelTabPageLinks4.Controls.Add(Me.CheckBoxKalenderTermine)
        Me.PanelTabPageLinks4.Controls.Add(Me.NumericUpDownJahr)
        Me.PanelTabPageLinks4.Location = New System.Drawing.Point(0, 478)
        Me.PanelTabPageLinks4.Name = "PanelTabPageLinks4"
        Me.PanelTabPageLinks4.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks4, False)
        Me.PanelTabPageLinks4.Size = New System.Drawing.Size(168, 171)
        Me.PanelTabPageLinks4.TabIndex = 23
        Me.PanelTabPageLinks4.Visible = False
        'ButtonBilder
        Me.ButtonBilder.ImageKey = "InsertPhotos.bmp"
        Me.ButtonBilder.ImageList = Me.ImageList1
        Me.ButtonBilder.Location = New System.Drawing.Point(14, 187)
        Me.ButtonBilder.Name = "ButtonBilder"
        Me.ButtonBilder.Size = New System.Drawing.Size(133, 31)
        Me.ButtonBilder.TabIndex = 60
        Me.ButtonBilder.Text = " Bilder"
        Me.ButtonBilder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonBilder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonBilder.UseVisualStyleBackColor = True
        'ImageList1
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "generic_picture.png")
        Me.ImageList1.Images.SetKeyName(1, "InsertPhotos.bmp")
        Me.ImageList1.Images.SetKeyName(2, "Calendar_schedule.bmp")
        Me.ImageList1.Images.SetKeyName(3, "MonthlyView.bmp")
        Me.ImageList1.Images.SetKeyName(4, "Legend.bmp")
        Me.ImageList1.Images.SetKeyName(5, "AlignTableCellMiddleCenter.bmp")
        Me.ImageList1.Images.SetKeyName(6, "CheckMixed.bmp")
        Me.ImageList1.Images.SetKeyName(7, "InsertPicture.bmp")
        Me.ImageList1.Images.SetKeyName(8, "LineColor.bmp")
        Me.ImageList1.Images.SetKeyName(9, "Color_fill.bmp")
        'ButtonFeiertage
        Me.ButtonFeiertage.ImageKey = "MonthlyView.bmp"
        Me.ButtonFeiertage.ImageList = Me.ImageList1
        Me.ButtonFeiertage.Location = New System.Drawing.Point(14, 152)
        Me.ButtonFeiertage.Name = "ButtonFeiertage"
        Me.ButtonFeiertage.Size = New System.Drawing.Size(133, 30)
        Me.ButtonFeiertage.TabIndex = 59
        Me.ButtonFeiertage.Text = " Feiertage"
        Me.ButtonFeiertage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonFeiertage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonFeiertage.UseVisualStyleBackColor = True
        'ButtonTermine
        Me.ButtonTermine.ImageIndex = 2
        Me.ButtonTermine.ImageList = Me.ImageList1
        Me.ButtonTermine.Location = New System.Drawing.Point(14, 115)
        Me.ButtonTermine.Name = "ButtonTermine"
        Me.ButtonTermine.Size = New System.Drawing.Size(133, 31)
        Me.ButtonTermine.TabIndex = 58
        Me.ButtonTermine.Text = " Termine"
        Me.ButtonTermine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTermine.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonTermine.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(70, 60)
        Me.Label6.Name = "Label6"
        Me.HelpProvider1.SetShowHelp(Me.Label6, False)
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Titel"
        'ComboBoxHintergrundändern
        Me.ComboBoxHintergrundändern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHintergrundändern.FormattingEnabled = True
        Me.ComboBoxHintergrundändern.Items.AddRange(New Object() {"Hintergrund ändern", "Kalendertitel", "Monatsname", "Terminfeld Mo bis Fr", "Terminfeld Sa", "Terminfeld So", "Datumsfeld Mo bis Fr", "Datumsfeld Sa", "Datumsfeld So"})
        Me.ComboBoxHintergrundändern.Location = New System.Drawing.Point(14, 261)
        Me.ComboBoxHintergrundändern.Name = "ComboBoxHintergrundändern"
        Me.ComboBoxHintergrundändern.Size = New System.Drawing.Size(133, 21)
        Me.ComboBoxHintergrundändern.TabIndex = 20
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(72, 10)
        Me.Label5.Name = "Label5"
        Me.HelpProvider1.SetShowHelp(Me.Label5, False)
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Jahr"
        'CheckBoxKalenderMond
        Me.CheckBoxKalenderMond.AutoSize = True
        Me.CheckBoxKalenderMond.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKalenderMond.Location = New System.Drawing.Point(14, 334)
        Me.CheckBoxKalenderMond.Name = "CheckBoxKalenderMond"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxKalenderMond, False)
        Me.CheckBoxKalenderMond.Size = New System.Drawing.Size(134, 17)
        Me.CheckBoxKalenderMond.TabIndex = 55
        Me.CheckBoxKalenderMond.Text = "Mondphasen anzeigen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxKalenderMond, "Schaltet die Anzeige der Mondphasen an")
        'CheckBoxHolidays
        Me.CheckBoxHolidays.AutoSize = True
        Me.CheckBoxHolidays.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxHolidays.Location = New System.Drawing.Point(14, 298)
        Me.CheckBoxHolidays.Name = "CheckBoxHolidays"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxHolidays, False)
        Me.CheckBoxHolidays.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxHolidays.TabIndex = 4
        Me.CheckBoxHolidays.Text = "Feiertage anzeigen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxHolidays, "Schaltet die Feiertage ein oder aus")
        'ComboBoxSchriftÄndern
        Me.ComboBoxSchriftÄndern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchriftÄndern.FormattingEnabled = True
        Me.ComboBoxSchriftÄndern.Items.AddRange(New Object() {"Schriften ändern", "Kalendertitel", "Monatsname", "Termine", "Feiertage", "Datumszahl Mo bis Fr", "Datumszahl Sa", "Datumszahl So", "Wochentag Mo bis Fr", "Wochentag Sa", "Wochentag So", "Wochennummer"})
        Me.ComboBoxSchriftÄndern.Location = New System.Drawing.Point(14, 234)
        Me.ComboBoxSchriftÄndern.Name = "ComboBoxSchriftÄndern"
        Me.ComboBoxSchriftÄndern.Size = New System.Drawing.Size(133, 21)
        Me.ComboBoxSchriftÄndern.TabIndex = 19
        'TextBoxTitle
        Me.TextBoxTitle.Location = New System.Drawing.Point(14, 80)
        Me.TextBoxTitle.Name = "TextBoxTitle"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxTitle, False)
        Me.TextBoxTitle.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxTitle.TabIndex = 3
        Me.TextBoxTitle.Text = "Mein Kalender"
        'CheckBoxKalenderTermine
        Me.CheckBoxKalenderTermine.AutoSize = True
        Me.CheckBoxKalenderTermine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKalenderTermine.Location = New System.Drawing.Point(14, 316)
        Me.CheckBoxKalenderTermine.Name = "CheckBoxKalenderTermine"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxKalenderTermine, False)
        Me.CheckBoxKalenderTermine.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxKalenderTermine.TabIndex = 53
        Me.CheckBoxKalenderTermine.Text = "Termine anzeigen"
        Me.ToolTip1.SetToolTip(Me.CheckBoxKalenderTermine, "Schaltet die Termine ein oder aus")
        'NumericUpDownJahr
        Me.NumericUpDownJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownJahr.Location = New System.Drawing.Point(47, 29)
        Me.NumericUpDownJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumericUpDownJahr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownJahr.Name = "NumericUpDownJahr"
        Me.NumericUpDownJahr.Size = New System.Drawing.Size(72, 22)
        Me.NumericUpDownJahr.TabIndex = 51
        Me.NumericUpDownJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDownJahr, "Berechnet alle Tage und Feiertage für dieses Jahr")
        Me.NumericUpDownJahr.Value = New Decimal(New Integer() {2009, 0, 0, 0})
        'PanelTabPageLinks5
        Me.PanelTabPageLinks5.AutoScroll = True
        Me.PanelTabPageLinks5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTabPageLinks5.Controls.Add(Me.LinkLabelReNeu)
        Me.PanelTabPageLinks5.Controls.Add(Me.CheckBoxNettopreise)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReWährung)
        Me.PanelTabPageLinks5.Controls.Add(Me.LabelWährung)
        Me.PanelTabPageLinks5.Controls.Add(Me.NumericUpDownReMwst)
        Me.PanelTabPageLinks5.Controls.Add(Me.LabelMwst)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label33)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReBemerkung)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis8)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel8)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis7)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel7)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis6)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel6)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePries5)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel5)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis4)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel4)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis3)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel3)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis2)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel2)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label32)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxRePreis1)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label31)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReArtikel1)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label30)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReExtra)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label29)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReOrt)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label28)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReStraße)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label27)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReName)
        Me.PanelTabPageLinks5.Controls.Add(Me.Label12)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReFirma)
        Me.PanelTabPageLinks5.Controls.Add(Me.LabelReNummer)
        Me.PanelTabPageLinks5.Controls.Add(Me.TextBoxReNr)
        Me.PanelTabPageLinks5.Controls.Add(Me.LabelReDatum)
        Me.PanelTabPageLinks5.Controls.Add(Me.DateTimePickerReDatum)
        Me.PanelTabPageLinks5.Controls.Add(Me.ButtonBrief)
        Me.PanelTabPageLinks5.Controls.Add(Me.ButtonRechnung)
        Me.PanelTabPageLinks5.Location = New System.Drawing.Point(0, 640)
        Me.PanelTabPageLinks5.Name = "PanelTabPageLinks5"
        Me.HelpProvider1.SetShowHelp(Me.PanelTabPageLinks5, False)
        Me.PanelTabPageLinks5.Size = New System.Drawing.Size(168, 232)
        Me.PanelTabPageLinks5.TabIndex = 24
        Me.PanelTabPageLinks5.Visible = False
        'LinkLabelReNeu
        Me.LinkLabelReNeu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LinkLabelReNeu.LinkArea = New System.Windows.Forms.LinkArea(0, 3)
        Me.LinkLabelReNeu.Location = New System.Drawing.Point(104, 72)
        Me.LinkLabelReNeu.Name = "LinkLabelReNeu"
        Me.HelpProvider1.SetShowHelp(Me.LinkLabelReNeu, False)
        Me.LinkLabelReNeu.Size = New System.Drawing.Size(48, 16)
        Me.LinkLabelReNeu.TabIndex = 47
        Me.LinkLabelReNeu.TabStop = True
        Me.LinkLabelReNeu.Text = "Neu"
        'CheckBoxNettopreise
        Me.CheckBoxNettopreise.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxNettopreise.Location = New System.Drawing.Point(8, 497)
        Me.CheckBoxNettopreise.Name = "CheckBoxNettopreise"
        Me.HelpProvider1.SetShowHelp(Me.CheckBoxNettopreise, False)
        Me.CheckBoxNettopreise.Size = New System.Drawing.Size(144, 16)
        Me.CheckBoxNettopreise.TabIndex = 46
        Me.CheckBoxNettopreise.Text = "Nettopreise"
        'TextBoxReWährung
        Me.TextBoxReWährung.Location = New System.Drawing.Point(112, 632)
        Me.TextBoxReWährung.Name = "TextBoxReWährung"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxReWährung, False)
        Me.TextBoxReWährung.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxReWährung.TabIndex = 44
        'LabelWährung
        Me.LabelWährung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWährung.Location = New System.Drawing.Point(8, 632)
        Me.LabelWährung.Name = "LabelWährung"
        Me.HelpProvider1.SetShowHelp(Me.LabelWährung, False)
        Me.LabelWährung.Size = New System.Drawing.Size(72, 17)
        Me.LabelWährung.TabIndex = 43
        Me.LabelWährung.Text = "Währung"
        'NumericUpDownReMwst
        Me.NumericUpDownReMwst.Location = New System.Drawing.Point(112, 608)
        Me.NumericUpDownReMwst.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownReMwst.Name = "NumericUpDownReMwst"
        Me.HelpProvider1.SetShowHelp(Me.NumericUpDownReMwst, False)
        Me.NumericUpDownReMwst.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownReMwst.TabIndex = 42
        'LabelMwst
        Me.LabelMwst.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub

End Class
