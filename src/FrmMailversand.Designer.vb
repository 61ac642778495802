<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMailversand
    Inherits System.Windows.Forms.Form

    'Form überschreibt Dispose zum Bereinigen der Komponentenliste.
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonVersenden As System.Windows.Forms.Button
    Friend WithEvents TextBoxMailadresse As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBetreff As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxText As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAbbruch As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxServer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBenutzer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPasswort As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVon As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxOutlook As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxImage As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDPI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSideFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownSideTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMailadresse = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxBetreff = New System.Windows.Forms.TextBox()
        Me.TextBoxText = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxVon = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBoxOutlook = New System.Windows.Forms.CheckBox()
        Me.TextBoxPasswort = New System.Windows.Forms.TextBox()
        Me.TextBoxBenutzer = New System.Windows.Forms.TextBox()
        Me.TextBoxServer = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonVersenden = New System.Windows.Forms.Button()
        Me.ButtonAbbruch = New System.Windows.Forms.Button()
        Me.GroupBoxImage = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownSideTo = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownSideFrom = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownDPI = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxImage.SuspendLayout()
        CType(Me.NumericUpDownSideTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSideFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Empfänger E-Mailadresse"
        '
        'TextBoxMailadresse
        '
        Me.TextBoxMailadresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxMailadresse.Location = New System.Drawing.Point(192, 48)
        Me.TextBoxMailadresse.Name = "TextBoxMailadresse"
        Me.TextBoxMailadresse.Size = New System.Drawing.Size(328, 20)
        Me.TextBoxMailadresse.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Betreff"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nachricht"
        '
        'TextBoxBetreff
        '
        Me.TextBoxBetreff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxBetreff.Location = New System.Drawing.Point(192, 72)
        Me.TextBoxBetreff.Name = "TextBoxBetreff"
        Me.TextBoxBetreff.Size = New System.Drawing.Size(328, 20)
        Me.TextBoxBetreff.TabIndex = 4
        '
        'TextBoxText
        '
        Me.TextBoxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxText.Location = New System.Drawing.Point(192, 96)
        Me.TextBoxText.Multiline = True
        Me.TextBoxText.Name = "TextBoxText"
        Me.TextBoxText.Size = New System.Drawing.Size(328, 264)
        Me.TextBoxText.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxVon)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.TextBoxBetreff)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxMailadresse)
        Me.GroupBox1.Controls.Add(Me.TextBoxText)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 376)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "E-Mail senden"
        '
        'TextBoxVon
        '
        Me.TextBoxVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxVon.Location = New System.Drawing.Point(192, 24)
        Me.TextBoxVon.Name = "TextBoxVon"
        Me.TextBoxVon.Size = New System.Drawing.Size(328, 20)
        Me.TextBoxVon.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(16, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 16)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Ihre E-Mailadresse"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.CheckBoxOutlook)
        Me.GroupBox3.Controls.Add(Me.TextBoxPasswort)
        Me.GroupBox3.Controls.Add(Me.TextBoxBenutzer)
        Me.GroupBox3.Controls.Add(Me.TextBoxServer)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 224)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Server "
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 40)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Benutzen Sie die Daten Ihres Email-Accounts"
        '
        'CheckBoxOutlook
        '
        Me.CheckBoxOutlook.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOutlook.Location = New System.Drawing.Point(16, 24)
        Me.CheckBoxOutlook.Name = "CheckBoxOutlook"
        Me.CheckBoxOutlook.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxOutlook.TabIndex = 7
        Me.CheckBoxOutlook.Text = "Outlook"
        '
        'TextBoxPasswort
        '
        Me.TextBoxPasswort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxPasswort.Location = New System.Drawing.Point(16, 144)
        Me.TextBoxPasswort.MaxLength = 100
        Me.TextBoxPasswort.Name = "TextBoxPasswort"
        Me.TextBoxPasswort.PasswordChar = "*"c
        Me.TextBoxPasswort.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxPasswort.TabIndex = 6
        '
        'TextBoxBenutzer
        '
        Me.TextBoxBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxBenutzer.Location = New System.Drawing.Point(16, 104)
        Me.TextBoxBenutzer.MaxLength = 100
        Me.TextBoxBenutzer.Name = "TextBoxBenutzer"
        Me.TextBoxBenutzer.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxBenutzer.TabIndex = 5
        '
        'TextBoxServer
        '
        Me.TextBoxServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TextBoxServer.Location = New System.Drawing.Point(16, 64)
        Me.TextBoxServer.MaxLength = 150
        Me.TextBoxServer.Name = "TextBoxServer"
        Me.TextBoxServer.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxServer.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(16, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Passwort"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(14, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Benutzername"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "smtp Servername"
        '
        'ButtonVersenden
        '
        Me.ButtonVersenden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonVersenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonVersenden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonVersenden.Location = New System.Drawing.Point(448, 480)
        Me.ButtonVersenden.Name = "ButtonVersenden"
        Me.ButtonVersenden.Size = New System.Drawing.Size(120, 24)
        Me.ButtonVersenden.TabIndex = 8
        Me.ButtonVersenden.Text = "Senden"
        '
        'ButtonAbbruch
        '
        Me.ButtonAbbruch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAbbruch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAbbruch.Location = New System.Drawing.Point(312, 480)
        Me.ButtonAbbruch.Name = "ButtonAbbruch"
        Me.ButtonAbbruch.Size = New System.Drawing.Size(120, 24)
        Me.ButtonAbbruch.TabIndex = 9
        Me.ButtonAbbruch.Text = "Abbruch"
        '
        'GroupBoxImage
        '
        Me.GroupBoxImage.Controls.Add(Me.NumericUpDownSideTo)
        Me.GroupBoxImage.Controls.Add(Me.Label7)
        Me.GroupBoxImage.Controls.Add(Me.NumericUpDownSideFrom)
        Me.GroupBoxImage.Controls.Add(Me.Label6)
        Me.GroupBoxImage.Controls.Add(Me.NumericUpDownDPI)
        Me.GroupBoxImage.Controls.Add(Me.Label5)
        Me.GroupBoxImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxImage.Location = New System.Drawing.Point(24, 408)
        Me.GroupBoxImage.Name = "GroupBoxImage"
        Me.GroupBoxImage.Size = New System.Drawing.Size(544, 56)
        Me.GroupBoxImage.TabIndex = 10
        Me.GroupBoxImage.TabStop = False
        Me.GroupBoxImage.Text = "Bildoptionen"
        '
        'NumericUpDownSideTo
        '
        Me.NumericUpDownSideTo.Location = New System.Drawing.Point(456, 24)
        Me.NumericUpDownSideTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSideTo.Name = "NumericUpDownSideTo"
        Me.NumericUpDownSideTo.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownSideTo.TabIndex = 5
        Me.NumericUpDownSideTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(424, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "bis"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'NumericUpDownSideFrom
        '
        Me.NumericUpDownSideFrom.Location = New System.Drawing.Point(344, 24)
        Me.NumericUpDownSideFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSideFrom.Name = "NumericUpDownSideFrom"
        Me.NumericUpDownSideFrom.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownSideFrom.TabIndex = 3
        Me.NumericUpDownSideFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(272, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Seite von"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'NumericUpDownDPI
        '
        Me.NumericUpDownDPI.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownDPI.Location = New System.Drawing.Point(88, 24)
        Me.NumericUpDownDPI.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDownDPI.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownDPI.Name = "NumericUpDownDPI"
        Me.NumericUpDownDPI.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownDPI.TabIndex = 1
        Me.NumericUpDownDPI.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "DPI"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'FrmMailversand
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(592, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBoxImage)
        Me.Controls.Add(Me.ButtonAbbruch)
        Me.Controls.Add(Me.ButtonVersenden)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmMailversand"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Mail"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxImage.ResumeLayout(False)
        CType(Me.NumericUpDownSideTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSideFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
