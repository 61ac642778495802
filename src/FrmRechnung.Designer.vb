<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRechnung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxA1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA2 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA3 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA4 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA5 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA6 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA7 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA8 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownS9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA9 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownP10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA10 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA11 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA12 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA13 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA14 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA15 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA16 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA17 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA18 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA19 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownP20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownS20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownM20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxA20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBemerkung As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFirma As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPostfach As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStraße As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOrt As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerLieferdatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxReNr As System.Windows.Forms.TextBox
    Friend WithEvents LabelSumme As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonOk = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LabelSumme = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NumericUpDownP20 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS20 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM20 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA20 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP19 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS19 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM19 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA19 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM18 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA18 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP17 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS17 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM17 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA17 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP16 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS16 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM16 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA16 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS15 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM15 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA15 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM14 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA14 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM13 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA13 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM12 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA12 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS11 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM11 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA11 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP10 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS10 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM10 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA10 = New System.Windows.Forms.TextBox
        Me.NumericUpDownP9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownP1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownS9 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM9 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA9 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM8 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA8 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM7 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA7 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM6 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA6 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM5 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA5 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM4 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA4 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM3 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA3 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM2 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA2 = New System.Windows.Forms.TextBox
        Me.NumericUpDownS1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownM1 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxA1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxBemerkung = New System.Windows.Forms.TextBox
        Me.TextBoxFirma = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.TextBoxPostfach = New System.Windows.Forms.TextBox
        Me.TextBoxStraße = New System.Windows.Forms.TextBox
        Me.TextBoxOrt = New System.Windows.Forms.TextBox
        Me.DateTimePickerDatum = New System.Windows.Forms.DateTimePicker
        Me.DateTimePickerLieferdatum = New System.Windows.Forms.DateTimePicker
        Me.TextBoxReNr = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDownP20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOk.Location = New System.Drawing.Point(616, 496)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOk.TabIndex = 87
        Me.ButtonOk.Text = "Ok"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "An"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Firma"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Postfach / Zusatz"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Straße"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Ort"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(424, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Datum"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(424, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Lieferdatum"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(424, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Rechnungsnummer"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.NumericUpDownP20)
        Me.Panel1.Controls.Add(Me.NumericUpDownS20)
        Me.Panel1.Controls.Add(Me.NumericUpDownM20)
        Me.Panel1.Controls.Add(Me.TextBoxA20)
        Me.Panel1.Controls.Add(Me.NumericUpDownP19)
        Me.Panel1.Controls.Add(Me.NumericUpDownS19)
        Me.Panel1.Controls.Add(Me.NumericUpDownM19)
        Me.Panel1.Controls.Add(Me.TextBoxA19)
        Me.Panel1.Controls.Add(Me.NumericUpDownP18)
        Me.Panel1.Controls.Add(Me.NumericUpDownS18)
        Me.Panel1.Controls.Add(Me.NumericUpDownM18)
        Me.Panel1.Controls.Add(Me.TextBoxA18)
        Me.Panel1.Controls.Add(Me.NumericUpDownP17)
        Me.Panel1.Controls.Add(Me.NumericUpDownS17)
        Me.Panel1.Controls.Add(Me.NumericUpDownM17)
        Me.Panel1.Controls.Add(Me.TextBoxA17)
        Me.Panel1.Controls.Add(Me.NumericUpDownP16)
        Me.Panel1.Controls.Add(Me.NumericUpDownS16)
        Me.Panel1.Controls.Add(Me.NumericUpDownM16)
        Me.Panel1.Controls.Add(Me.TextBoxA16)
        Me.Panel1.Controls.Add(Me.NumericUpDownP15)
        Me.Panel1.Controls.Add(Me.NumericUpDownS15)
        Me.Panel1.Controls.Add(Me.NumericUpDownM15)
        Me.Panel1.Controls.Add(Me.TextBoxA15)
        Me.Panel1.Controls.Add(Me.NumericUpDownP14)
        Me.Panel1.Controls.Add(Me.NumericUpDownS14)
        Me.Panel1.Controls.Add(Me.NumericUpDownM14)
        Me.Panel1.Controls.Add(Me.TextBoxA14)
        Me.Panel1.Controls.Add(Me.NumericUpDownP13)
        Me.Panel1.Controls.Add(Me.NumericUpDownS13)
        Me.Panel1.Controls.Add(Me.NumericUpDownM13)
        Me.Panel1.Controls.Add(Me.TextBoxA13)
        Me.Panel1.Controls.Add(Me.NumericUpDownP12)
        Me.Panel1.Controls.Add(Me.NumericUpDownS12)
        Me.Panel1.Controls.Add(Me.NumericUpDownM12)
        Me.Panel1.Controls.Add(Me.TextBoxA12)
        Me.Panel1.Controls.Add(Me.NumericUpDownP11)
        Me.Panel1.Controls.Add(Me.NumericUpDownS11)
        Me.Panel1.Controls.Add(Me.NumericUpDownM11)
        Me.Panel1.Controls.Add(Me.TextBoxA11)
        Me.Panel1.Controls.Add(Me.NumericUpDownP10)
        Me.Panel1.Controls.Add(Me.NumericUpDownS10)
        Me.Panel1.Controls.Add(Me.NumericUpDownM10)
        Me.Panel1.Controls.Add(Me.TextBoxA10)
        Me.Panel1.Controls.Add(Me.NumericUpDownP9)
        Me.Panel1.Controls.Add(Me.NumericUpDownP8)
        Me.Panel1.Controls.Add(Me.NumericUpDownP7)
        Me.Panel1.Controls.Add(Me.NumericUpDownP6)
        Me.Panel1.Controls.Add(Me.NumericUpDownP5)
        Me.Panel1.Controls.Add(Me.NumericUpDownP4)
        Me.Panel1.Controls.Add(Me.NumericUpDownP3)
        Me.Panel1.Controls.Add(Me.NumericUpDownP2)
        Me.Panel1.Controls.Add(Me.NumericUpDownP1)
        Me.Panel1.Controls.Add(Me.NumericUpDownS9)
        Me.Panel1.Controls.Add(Me.NumericUpDownM9)
        Me.Panel1.Controls.Add(Me.TextBoxA9)
        Me.Panel1.Controls.Add(Me.NumericUpDownS8)
        Me.Panel1.Controls.Add(Me.NumericUpDownM8)
        Me.Panel1.Controls.Add(Me.TextBoxA8)
        Me.Panel1.Controls.Add(Me.NumericUpDownS7)
        Me.Panel1.Controls.Add(Me.NumericUpDownM7)
        Me.Panel1.Controls.Add(Me.TextBoxA7)
        Me.Panel1.Controls.Add(Me.NumericUpDownS6)
        Me.Panel1.Controls.Add(Me.NumericUpDownM6)
        Me.Panel1.Controls.Add(Me.TextBoxA6)
        Me.Panel1.Controls.Add(Me.NumericUpDownS5)
        Me.Panel1.Controls.Add(Me.NumericUpDownM5)
        Me.Panel1.Controls.Add(Me.TextBoxA5)
        Me.Panel1.Controls.Add(Me.NumericUpDownS4)
        Me.Panel1.Controls.Add(Me.NumericUpDownM4)
        Me.Panel1.Controls.Add(Me.TextBoxA4)
        Me.Panel1.Controls.Add(Me.NumericUpDownS3)
        Me.Panel1.Controls.Add(Me.NumericUpDownM3)
        Me.Panel1.Controls.Add(Me.TextBoxA3)
        Me.Panel1.Controls.Add(Me.NumericUpDownS2)
        Me.Panel1.Controls.Add(Me.NumericUpDownM2)
        Me.Panel1.Controls.Add(Me.TextBoxA2)
        Me.Panel1.Controls.Add(Me.NumericUpDownS1)
        Me.Panel1.Controls.Add(Me.NumericUpDownM1)
        Me.Panel1.Controls.Add(Me.TextBoxA1)
        Me.Panel1.Location = New System.Drawing.Point(24, 200)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 184)
        Me.Panel1.TabIndex = 10
        '
        'NumericUpDownP20
        '
        Me.NumericUpDownP20.DecimalPlaces = 2
        Me.NumericUpDownP20.Location = New System.Drawing.Point(504, 472)
        Me.NumericUpDownP20.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP20.Name = "NumericUpDownP20"
        Me.NumericUpDownP20.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP20.TabIndex = 84
        Me.NumericUpDownP20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP20.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS20
        '
        Me.NumericUpDownS20.DecimalPlaces = 2
        Me.NumericUpDownS20.Location = New System.Drawing.Point(576, 472)
        Me.NumericUpDownS20.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS20.Name = "NumericUpDownS20"
        Me.NumericUpDownS20.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS20.TabIndex = 85
        Me.NumericUpDownS20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM20
        '
        Me.NumericUpDownM20.Location = New System.Drawing.Point(424, 472)
        Me.NumericUpDownM20.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM20.Name = "NumericUpDownM20"
        Me.NumericUpDownM20.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM20.TabIndex = 83
        Me.NumericUpDownM20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA20
        '
        Me.TextBoxA20.Location = New System.Drawing.Point(16, 472)
        Me.TextBoxA20.Name = "TextBoxA20"
        Me.TextBoxA20.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA20.TabIndex = 82
        '
        'NumericUpDownP19
        '
        Me.NumericUpDownP19.DecimalPlaces = 2
        Me.NumericUpDownP19.Location = New System.Drawing.Point(504, 448)
        Me.NumericUpDownP19.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP19.Name = "NumericUpDownP19"
        Me.NumericUpDownP19.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP19.TabIndex = 80
        Me.NumericUpDownP19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP19.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS19
        '
        Me.NumericUpDownS19.DecimalPlaces = 2
        Me.NumericUpDownS19.Location = New System.Drawing.Point(576, 448)
        Me.NumericUpDownS19.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS19.Name = "NumericUpDownS19"
        Me.NumericUpDownS19.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS19.TabIndex = 81
        Me.NumericUpDownS19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM19
        '
        Me.NumericUpDownM19.Location = New System.Drawing.Point(424, 448)
        Me.NumericUpDownM19.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM19.Name = "NumericUpDownM19"
        Me.NumericUpDownM19.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM19.TabIndex = 79
        Me.NumericUpDownM19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA19
        '
        Me.TextBoxA19.Location = New System.Drawing.Point(16, 448)
        Me.TextBoxA19.Name = "TextBoxA19"
        Me.TextBoxA19.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA19.TabIndex = 78
        '
        'NumericUpDownP18
        '
        Me.NumericUpDownP18.DecimalPlaces = 2
        Me.NumericUpDownP18.Location = New System.Drawing.Point(504, 424)
        Me.NumericUpDownP18.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP18.Name = "NumericUpDownP18"
        Me.NumericUpDownP18.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP18.TabIndex = 76
        Me.NumericUpDownP18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP18.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS18
        '
        Me.NumericUpDownS18.DecimalPlaces = 2
        Me.NumericUpDownS18.Location = New System.Drawing.Point(576, 424)
        Me.NumericUpDownS18.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS18.Name = "NumericUpDownS18"
        Me.NumericUpDownS18.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS18.TabIndex = 77
        Me.NumericUpDownS18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM18
        '
        Me.NumericUpDownM18.Location = New System.Drawing.Point(424, 424)
        Me.NumericUpDownM18.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM18.Name = "NumericUpDownM18"
        Me.NumericUpDownM18.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM18.TabIndex = 75
        Me.NumericUpDownM18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA18
        '
        Me.TextBoxA18.Location = New System.Drawing.Point(16, 424)
        Me.TextBoxA18.Name = "TextBoxA18"
        Me.TextBoxA18.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA18.TabIndex = 74
        '
        'NumericUpDownP17
        '
        Me.NumericUpDownP17.DecimalPlaces = 2
        Me.NumericUpDownP17.Location = New System.Drawing.Point(504, 400)
        Me.NumericUpDownP17.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP17.Name = "NumericUpDownP17"
        Me.NumericUpDownP17.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP17.TabIndex = 72
        Me.NumericUpDownP17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP17.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS17
        '
        Me.NumericUpDownS17.DecimalPlaces = 2
        Me.NumericUpDownS17.Location = New System.Drawing.Point(576, 400)
        Me.NumericUpDownS17.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS17.Name = "NumericUpDownS17"
        Me.NumericUpDownS17.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS17.TabIndex = 73
        Me.NumericUpDownS17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM17
        '
        Me.NumericUpDownM17.Location = New System.Drawing.Point(424, 400)
        Me.NumericUpDownM17.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM17.Name = "NumericUpDownM17"
        Me.NumericUpDownM17.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM17.TabIndex = 71
        Me.NumericUpDownM17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA17
        '
        Me.TextBoxA17.Location = New System.Drawing.Point(16, 400)
        Me.TextBoxA17.Name = "TextBoxA17"
        Me.TextBoxA17.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA17.TabIndex = 70
        '
        'NumericUpDownP16
        '
        Me.NumericUpDownP16.DecimalPlaces = 2
        Me.NumericUpDownP16.Location = New System.Drawing.Point(504, 376)
        Me.NumericUpDownP16.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP16.Name = "NumericUpDownP16"
        Me.NumericUpDownP16.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP16.TabIndex = 68
        Me.NumericUpDownP16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP16.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS16
        '
        Me.NumericUpDownS16.DecimalPlaces = 2
        Me.NumericUpDownS16.Location = New System.Drawing.Point(576, 376)
        Me.NumericUpDownS16.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS16.Name = "NumericUpDownS16"
        Me.NumericUpDownS16.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS16.TabIndex = 69
        Me.NumericUpDownS16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM16
        '
        Me.NumericUpDownM16.Location = New System.Drawing.Point(424, 376)
        Me.NumericUpDownM16.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM16.Name = "NumericUpDownM16"
        Me.NumericUpDownM16.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM16.TabIndex = 67
        Me.NumericUpDownM16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA16
        '
        Me.TextBoxA16.Location = New System.Drawing.Point(16, 376)
        Me.TextBoxA16.Name = "TextBoxA16"
        Me.TextBoxA16.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA16.TabIndex = 66
        '
        'NumericUpDownP15
        '
        Me.NumericUpDownP15.DecimalPlaces = 2
        Me.NumericUpDownP15.Location = New System.Drawing.Point(504, 352)
        Me.NumericUpDownP15.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP15.Name = "NumericUpDownP15"
        Me.NumericUpDownP15.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP15.TabIndex = 64
        Me.NumericUpDownP15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP15.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS15
        '
        Me.NumericUpDownS15.DecimalPlaces = 2
        Me.NumericUpDownS15.Location = New System.Drawing.Point(576, 352)
        Me.NumericUpDownS15.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS15.Name = "NumericUpDownS15"
        Me.NumericUpDownS15.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS15.TabIndex = 65
        Me.NumericUpDownS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM15
        '
        Me.NumericUpDownM15.Location = New System.Drawing.Point(424, 352)
        Me.NumericUpDownM15.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM15.Name = "NumericUpDownM15"
        Me.NumericUpDownM15.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM15.TabIndex = 63
        Me.NumericUpDownM15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA15
        '
        Me.TextBoxA15.Location = New System.Drawing.Point(16, 352)
        Me.TextBoxA15.Name = "TextBoxA15"
        Me.TextBoxA15.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA15.TabIndex = 62
        '
        'NumericUpDownP14
        '
        Me.NumericUpDownP14.DecimalPlaces = 2
        Me.NumericUpDownP14.Location = New System.Drawing.Point(504, 328)
        Me.NumericUpDownP14.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP14.Name = "NumericUpDownP14"
        Me.NumericUpDownP14.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP14.TabIndex = 60
        Me.NumericUpDownP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP14.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS14
        '
        Me.NumericUpDownS14.DecimalPlaces = 2
        Me.NumericUpDownS14.Location = New System.Drawing.Point(576, 328)
        Me.NumericUpDownS14.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS14.Name = "NumericUpDownS14"
        Me.NumericUpDownS14.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS14.TabIndex = 61
        Me.NumericUpDownS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM14
        '
        Me.NumericUpDownM14.Location = New System.Drawing.Point(424, 328)
        Me.NumericUpDownM14.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM14.Name = "NumericUpDownM14"
        Me.NumericUpDownM14.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM14.TabIndex = 59
        Me.NumericUpDownM14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA14
        '
        Me.TextBoxA14.Location = New System.Drawing.Point(16, 328)
        Me.TextBoxA14.Name = "TextBoxA14"
        Me.TextBoxA14.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA14.TabIndex = 58
        '
        'NumericUpDownP13
        '
        Me.NumericUpDownP13.DecimalPlaces = 2
        Me.NumericUpDownP13.Location = New System.Drawing.Point(504, 304)
        Me.NumericUpDownP13.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP13.Name = "NumericUpDownP13"
        Me.NumericUpDownP13.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP13.TabIndex = 56
        Me.NumericUpDownP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP13.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS13
        '
        Me.NumericUpDownS13.DecimalPlaces = 2
        Me.NumericUpDownS13.Location = New System.Drawing.Point(576, 304)
        Me.NumericUpDownS13.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS13.Name = "NumericUpDownS13"
        Me.NumericUpDownS13.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS13.TabIndex = 57
        Me.NumericUpDownS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM13
        '
        Me.NumericUpDownM13.Location = New System.Drawing.Point(424, 304)
        Me.NumericUpDownM13.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM13.Name = "NumericUpDownM13"
        Me.NumericUpDownM13.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM13.TabIndex = 55
        Me.NumericUpDownM13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA13
        '
        Me.TextBoxA13.Location = New System.Drawing.Point(16, 304)
        Me.TextBoxA13.Name = "TextBoxA13"
        Me.TextBoxA13.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA13.TabIndex = 54
        '
        'NumericUpDownP12
        '
        Me.NumericUpDownP12.DecimalPlaces = 2
        Me.NumericUpDownP12.Location = New System.Drawing.Point(504, 280)
        Me.NumericUpDownP12.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP12.Name = "NumericUpDownP12"
        Me.NumericUpDownP12.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP12.TabIndex = 52
        Me.NumericUpDownP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP12.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS12
        '
        Me.NumericUpDownS12.DecimalPlaces = 2
        Me.NumericUpDownS12.Location = New System.Drawing.Point(576, 280)
        Me.NumericUpDownS12.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS12.Name = "NumericUpDownS12"
        Me.NumericUpDownS12.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS12.TabIndex = 53
        Me.NumericUpDownS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM12
        '
        Me.NumericUpDownM12.Location = New System.Drawing.Point(424, 280)
        Me.NumericUpDownM12.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM12.Name = "NumericUpDownM12"
        Me.NumericUpDownM12.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM12.TabIndex = 51
        Me.NumericUpDownM12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA12
        '
        Me.TextBoxA12.Location = New System.Drawing.Point(16, 280)
        Me.TextBoxA12.Name = "TextBoxA12"
        Me.TextBoxA12.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA12.TabIndex = 50
        '
        'NumericUpDownP11
        '
        Me.NumericUpDownP11.DecimalPlaces = 2
        Me.NumericUpDownP11.Location = New System.Drawing.Point(504, 256)
        Me.NumericUpDownP11.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP11.Name = "NumericUpDownP11"
        Me.NumericUpDownP11.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP11.TabIndex = 48
        Me.NumericUpDownP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP11.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS11
        '
        Me.NumericUpDownS11.DecimalPlaces = 2
        Me.NumericUpDownS11.Location = New System.Drawing.Point(576, 256)
        Me.NumericUpDownS11.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS11.Name = "NumericUpDownS11"
        Me.NumericUpDownS11.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS11.TabIndex = 49
        Me.NumericUpDownS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM11
        '
        Me.NumericUpDownM11.Location = New System.Drawing.Point(424, 256)
        Me.NumericUpDownM11.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM11.Name = "NumericUpDownM11"
        Me.NumericUpDownM11.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM11.TabIndex = 47
        Me.NumericUpDownM11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA11
        '
        Me.TextBoxA11.Location = New System.Drawing.Point(16, 256)
        Me.TextBoxA11.Name = "TextBoxA11"
        Me.TextBoxA11.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA11.TabIndex = 46
        '
        'NumericUpDownP10
        '
        Me.NumericUpDownP10.DecimalPlaces = 2
        Me.NumericUpDownP10.Location = New System.Drawing.Point(504, 232)
        Me.NumericUpDownP10.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP10.Name = "NumericUpDownP10"
        Me.NumericUpDownP10.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP10.TabIndex = 44
        Me.NumericUpDownP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP10.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS10
        '
        Me.NumericUpDownS10.DecimalPlaces = 2
        Me.NumericUpDownS10.Location = New System.Drawing.Point(576, 232)
        Me.NumericUpDownS10.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS10.Name = "NumericUpDownS10"
        Me.NumericUpDownS10.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS10.TabIndex = 45
        Me.NumericUpDownS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM10
        '
        Me.NumericUpDownM10.Location = New System.Drawing.Point(424, 232)
        Me.NumericUpDownM10.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM10.Name = "NumericUpDownM10"
        Me.NumericUpDownM10.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM10.TabIndex = 43
        Me.NumericUpDownM10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA10
        '
        Me.TextBoxA10.Location = New System.Drawing.Point(16, 232)
        Me.TextBoxA10.Name = "TextBoxA10"
        Me.TextBoxA10.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA10.TabIndex = 42
        '
        'NumericUpDownP9
        '
        Me.NumericUpDownP9.DecimalPlaces = 2
        Me.NumericUpDownP9.Location = New System.Drawing.Point(504, 208)
        Me.NumericUpDownP9.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP9.Name = "NumericUpDownP9"
        Me.NumericUpDownP9.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP9.TabIndex = 40
        Me.NumericUpDownP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP9.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP8
        '
        Me.NumericUpDownP8.DecimalPlaces = 2
        Me.NumericUpDownP8.Location = New System.Drawing.Point(504, 184)
        Me.NumericUpDownP8.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP8.Name = "NumericUpDownP8"
        Me.NumericUpDownP8.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP8.TabIndex = 36
        Me.NumericUpDownP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP8.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP7
        '
        Me.NumericUpDownP7.DecimalPlaces = 2
        Me.NumericUpDownP7.Location = New System.Drawing.Point(504, 160)
        Me.NumericUpDownP7.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP7.Name = "NumericUpDownP7"
        Me.NumericUpDownP7.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP7.TabIndex = 32
        Me.NumericUpDownP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP7.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP6
        '
        Me.NumericUpDownP6.DecimalPlaces = 2
        Me.NumericUpDownP6.Location = New System.Drawing.Point(504, 136)
        Me.NumericUpDownP6.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP6.Name = "NumericUpDownP6"
        Me.NumericUpDownP6.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP6.TabIndex = 28
        Me.NumericUpDownP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP6.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP5
        '
        Me.NumericUpDownP5.DecimalPlaces = 2
        Me.NumericUpDownP5.Location = New System.Drawing.Point(504, 112)
        Me.NumericUpDownP5.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP5.Name = "NumericUpDownP5"
        Me.NumericUpDownP5.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP5.TabIndex = 24
        Me.NumericUpDownP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP5.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP4
        '
        Me.NumericUpDownP4.DecimalPlaces = 2
        Me.NumericUpDownP4.Location = New System.Drawing.Point(504, 88)
        Me.NumericUpDownP4.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP4.Name = "NumericUpDownP4"
        Me.NumericUpDownP4.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP4.TabIndex = 20
        Me.NumericUpDownP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP4.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP3
        '
        Me.NumericUpDownP3.DecimalPlaces = 2
        Me.NumericUpDownP3.Location = New System.Drawing.Point(504, 64)
        Me.NumericUpDownP3.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP3.Name = "NumericUpDownP3"
        Me.NumericUpDownP3.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP3.TabIndex = 16
        Me.NumericUpDownP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP3.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP2
        '
        Me.NumericUpDownP2.DecimalPlaces = 2
        Me.NumericUpDownP2.Location = New System.Drawing.Point(504, 40)
        Me.NumericUpDownP2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP2.Name = "NumericUpDownP2"
        Me.NumericUpDownP2.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP2.TabIndex = 12
        Me.NumericUpDownP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP2.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownP1
        '
        Me.NumericUpDownP1.DecimalPlaces = 2
        Me.NumericUpDownP1.Location = New System.Drawing.Point(504, 16)
        Me.NumericUpDownP1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDownP1.Name = "NumericUpDownP1"
        Me.NumericUpDownP1.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownP1.TabIndex = 8
        Me.NumericUpDownP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownP1.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'NumericUpDownS9
        '
        Me.NumericUpDownS9.DecimalPlaces = 2
        Me.NumericUpDownS9.Location = New System.Drawing.Point(576, 208)
        Me.NumericUpDownS9.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS9.Name = "NumericUpDownS9"
        Me.NumericUpDownS9.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS9.TabIndex = 41
        Me.NumericUpDownS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM9
        '
        Me.NumericUpDownM9.Location = New System.Drawing.Point(424, 208)
        Me.NumericUpDownM9.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM9.Name = "NumericUpDownM9"
        Me.NumericUpDownM9.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM9.TabIndex = 39
        Me.NumericUpDownM9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA9
        '
        Me.TextBoxA9.Location = New System.Drawing.Point(16, 208)
        Me.TextBoxA9.Name = "TextBoxA9"
        Me.TextBoxA9.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA9.TabIndex = 38
        '
        'NumericUpDownS8
        '
        Me.NumericUpDownS8.DecimalPlaces = 2
        Me.NumericUpDownS8.Location = New System.Drawing.Point(576, 184)
        Me.NumericUpDownS8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS8.Name = "NumericUpDownS8"
        Me.NumericUpDownS8.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS8.TabIndex = 37
        Me.NumericUpDownS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM8
        '
        Me.NumericUpDownM8.Location = New System.Drawing.Point(424, 184)
        Me.NumericUpDownM8.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM8.Name = "NumericUpDownM8"
        Me.NumericUpDownM8.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM8.TabIndex = 35
        Me.NumericUpDownM8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA8
        '
        Me.TextBoxA8.Location = New System.Drawing.Point(16, 184)
        Me.TextBoxA8.Name = "TextBoxA8"
        Me.TextBoxA8.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA8.TabIndex = 34
        '
        'NumericUpDownS7
        '
        Me.NumericUpDownS7.DecimalPlaces = 2
        Me.NumericUpDownS7.Location = New System.Drawing.Point(576, 160)
        Me.NumericUpDownS7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS7.Name = "NumericUpDownS7"
        Me.NumericUpDownS7.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS7.TabIndex = 33
        Me.NumericUpDownS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM7
        '
        Me.NumericUpDownM7.Location = New System.Drawing.Point(424, 160)
        Me.NumericUpDownM7.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM7.Name = "NumericUpDownM7"
        Me.NumericUpDownM7.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM7.TabIndex = 31
        Me.NumericUpDownM7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA7
        '
        Me.TextBoxA7.Location = New System.Drawing.Point(16, 160)
        Me.TextBoxA7.Name = "TextBoxA7"
        Me.TextBoxA7.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA7.TabIndex = 30
        '
        'NumericUpDownS6
        '
        Me.NumericUpDownS6.DecimalPlaces = 2
        Me.NumericUpDownS6.Location = New System.Drawing.Point(576, 136)
        Me.NumericUpDownS6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS6.Name = "NumericUpDownS6"
        Me.NumericUpDownS6.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS6.TabIndex = 29
        Me.NumericUpDownS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM6
        '
        Me.NumericUpDownM6.Location = New System.Drawing.Point(424, 136)
        Me.NumericUpDownM6.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM6.Name = "NumericUpDownM6"
        Me.NumericUpDownM6.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM6.TabIndex = 27
        Me.NumericUpDownM6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA6
        '
        Me.TextBoxA6.Location = New System.Drawing.Point(16, 136)
        Me.TextBoxA6.Name = "TextBoxA6"
        Me.TextBoxA6.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA6.TabIndex = 26
        '
        'NumericUpDownS5
        '
        Me.NumericUpDownS5.DecimalPlaces = 2
        Me.NumericUpDownS5.Location = New System.Drawing.Point(576, 112)
        Me.NumericUpDownS5.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS5.Name = "NumericUpDownS5"
        Me.NumericUpDownS5.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS5.TabIndex = 25
        Me.NumericUpDownS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM5
        '
        Me.NumericUpDownM5.Location = New System.Drawing.Point(424, 112)
        Me.NumericUpDownM5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM5.Name = "NumericUpDownM5"
        Me.NumericUpDownM5.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM5.TabIndex = 23
        Me.NumericUpDownM5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA5
        '
        Me.TextBoxA5.Location = New System.Drawing.Point(16, 112)
        Me.TextBoxA5.Name = "TextBoxA5"
        Me.TextBoxA5.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA5.TabIndex = 22
        '
        'NumericUpDownS4
        '
        Me.NumericUpDownS4.DecimalPlaces = 2
        Me.NumericUpDownS4.Location = New System.Drawing.Point(576, 88)
        Me.NumericUpDownS4.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS4.Name = "NumericUpDownS4"
        Me.NumericUpDownS4.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS4.TabIndex = 21
        Me.NumericUpDownS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM4
        '
        Me.NumericUpDownM4.Location = New System.Drawing.Point(424, 88)
        Me.NumericUpDownM4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM4.Name = "NumericUpDownM4"
        Me.NumericUpDownM4.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM4.TabIndex = 19
        Me.NumericUpDownM4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA4
        '
        Me.TextBoxA4.Location = New System.Drawing.Point(16, 88)
        Me.TextBoxA4.Name = "TextBoxA4"
        Me.TextBoxA4.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA4.TabIndex = 18
        '
        'NumericUpDownS3
        '
        Me.NumericUpDownS3.DecimalPlaces = 2
        Me.NumericUpDownS3.Location = New System.Drawing.Point(576, 64)
        Me.NumericUpDownS3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS3.Name = "NumericUpDownS3"
        Me.NumericUpDownS3.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS3.TabIndex = 17
        Me.NumericUpDownS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM3
        '
        Me.NumericUpDownM3.Location = New System.Drawing.Point(424, 64)
        Me.NumericUpDownM3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM3.Name = "NumericUpDownM3"
        Me.NumericUpDownM3.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM3.TabIndex = 15
        Me.NumericUpDownM3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA3
        '
        Me.TextBoxA3.Location = New System.Drawing.Point(16, 64)
        Me.TextBoxA3.Name = "TextBoxA3"
        Me.TextBoxA3.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA3.TabIndex = 14
        '
        'NumericUpDownS2
        '
        Me.NumericUpDownS2.DecimalPlaces = 2
        Me.NumericUpDownS2.Location = New System.Drawing.Point(576, 40)
        Me.NumericUpDownS2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS2.Name = "NumericUpDownS2"
        Me.NumericUpDownS2.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS2.TabIndex = 13
        Me.NumericUpDownS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM2
        '
        Me.NumericUpDownM2.Location = New System.Drawing.Point(424, 40)
        Me.NumericUpDownM2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM2.Name = "NumericUpDownM2"
        Me.NumericUpDownM2.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM2.TabIndex = 11
        Me.NumericUpDownM2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA2
        '
        Me.TextBoxA2.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxA2.Name = "TextBoxA2"
        Me.TextBoxA2.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA2.TabIndex = 10
        '
        'NumericUpDownS1
        '
        Me.NumericUpDownS1.DecimalPlaces = 2
        Me.NumericUpDownS1.Location = New System.Drawing.Point(576, 16)
        Me.NumericUpDownS1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownS1.Name = "NumericUpDownS1"
        Me.NumericUpDownS1.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDownS1.TabIndex = 9
        Me.NumericUpDownS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDownM1
        '
        Me.NumericUpDownM1.Location = New System.Drawing.Point(424, 16)
        Me.NumericUpDownM1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDownM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownM1.Name = "NumericUpDownM1"
        Me.NumericUpDownM1.Size = New System.Drawing.Size(72, 20)
        Me.NumericUpDownM1.TabIndex = 7
        Me.NumericUpDownM1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxA1
        '
        Me.TextBoxA1.Location = New System.Drawing.Point(16, 16)
        Me.TextBoxA1.Name = "TextBoxA1"
        Me.TextBoxA1.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxA1.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(24, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Artikel"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(448, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Menge"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(528, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Preis"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(600, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "MwSt"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(24, 392)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Bemerkung"
        '
        'TextBoxBemerkung
        '
        Me.TextBoxBemerkung.Location = New System.Drawing.Point(24, 408)
        Me.TextBoxBemerkung.Multiline = True
        Me.TextBoxBemerkung.Name = "TextBoxBemerkung"
        Me.TextBoxBemerkung.Size = New System.Drawing.Size(664, 56)
        Me.TextBoxBemerkung.TabIndex = 86
        '
        'TextBoxFirma
        '
        Me.TextBoxFirma.Location = New System.Drawing.Point(144, 48)
        Me.TextBoxFirma.Name = "TextBoxFirma"
        Me.TextBoxFirma.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxFirma.TabIndex = 0
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(144, 72)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxName.TabIndex = 1
        '
        'TextBoxPostfach
        '
        Me.TextBoxPostfach.Location = New System.Drawing.Point(144, 96)
        Me.TextBoxPostfach.Name = "TextBoxPostfach"
        Me.TextBoxPostfach.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxPostfach.TabIndex = 2
        '
        'TextBoxStraße
        '
        Me.TextBoxStraße.Location = New System.Drawing.Point(144, 120)
        Me.TextBoxStraße.Name = "TextBoxStraße"
        Me.TextBoxStraße.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxStraße.TabIndex = 3
        '
        'TextBoxOrt
        '
        Me.TextBoxOrt.Location = New System.Drawing.Point(144, 144)
        Me.TextBoxOrt.Name = "TextBoxOrt"
        Me.TextBoxOrt.Size = New System.Drawing.Size(256, 20)
        Me.TextBoxOrt.TabIndex = 4
        '
        'DateTimePickerDatum
        '
        Me.DateTimePickerDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDatum.Location = New System.Drawing.Point(592, 48)
        Me.DateTimePickerDatum.Name = "DateTimePickerDatum"
        Me.DateTimePickerDatum.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePickerDatum.TabIndex = 22
        Me.DateTimePickerDatum.Value = New Date(2007, 8, 23, 0, 0, 0, 0)
        '
        'DateTimePickerLieferdatum
        '
        Me.DateTimePickerLieferdatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerLieferdatum.Location = New System.Drawing.Point(592, 72)
        Me.DateTimePickerLieferdatum.Name = "DateTimePickerLieferdatum"
        Me.DateTimePickerLieferdatum.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePickerLieferdatum.TabIndex = 23
        Me.DateTimePickerLieferdatum.Value = New Date(2007, 8, 23, 0, 0, 0, 0)
        '
        'TextBoxReNr
        '
        Me.TextBoxReNr.Location = New System.Drawing.Point(544, 144)
        Me.TextBoxReNr.Name = "TextBoxReNr"
        Me.TextBoxReNr.Size = New System.Drawing.Size(144, 20)
        Me.TextBoxReNr.TabIndex = 5
        '
        'LabelSumme
        '
        Me.LabelSumme.Location = New System.Drawing.Point(24, 472)
        Me.LabelSumme.Name = "LabelSumme"
        Me.LabelSumme.Size = New System.Drawing.Size(576, 48)
        Me.LabelSumme.TabIndex = 88
        '
        'FrmRechnung
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(714, 536)
        Me.Controls.Add(Me.LabelSumme)
        Me.Controls.Add(Me.TextBoxReNr)
        Me.Controls.Add(Me.DateTimePickerLieferdatum)
        Me.Controls.Add(Me.DateTimePickerDatum)
        Me.Controls.Add(Me.TextBoxOrt)
        Me.Controls.Add(Me.TextBoxStraße)
        Me.Controls.Add(Me.TextBoxPostfach)
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.TextBoxFirma)
        Me.Controls.Add(Me.TextBoxBemerkung)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRechnung"
        Me.ShowInTaskbar = False
        Me.Text = "Rechnung"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDownP20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
