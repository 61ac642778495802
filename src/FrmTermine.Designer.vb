<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTermine
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelMonat = New System.Windows.Forms.Label()
        Me.NumericUpDownMonat = New System.Windows.Forms.NumericUpDown()
        Me.LabelTag = New System.Windows.Forms.Label()
        Me.NumericUpDownTag = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxTermin = New System.Windows.Forms.TextBox()
        Me.ButtonFarbe = New System.Windows.Forms.Button()
        Me.ButtonKeineFarbe = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownMonat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelMonat
        '
        Me.LabelMonat.Location = New System.Drawing.Point(15, 22)
        Me.LabelMonat.Name = "LabelMonat"
        Me.LabelMonat.Size = New System.Drawing.Size(45, 16)
        Me.LabelMonat.TabIndex = 0
        Me.LabelMonat.Text = "Monat"
        '
        'NumericUpDownMonat
        '
        Me.NumericUpDownMonat.Location = New System.Drawing.Point(60, 20)
        Me.NumericUpDownMonat.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDownMonat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownMonat.Name = "NumericUpDownMonat"
        Me.NumericUpDownMonat.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownMonat.TabIndex = 1
        Me.NumericUpDownMonat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelTag
        '
        Me.LabelTag.Location = New System.Drawing.Point(130, 22)
        Me.LabelTag.Name = "LabelTag"
        Me.LabelTag.Size = New System.Drawing.Size(35, 16)
        Me.LabelTag.TabIndex = 2
        Me.LabelTag.Text = "Tag"
        '
        'NumericUpDownTag
        '
        Me.NumericUpDownTag.Location = New System.Drawing.Point(165, 20)
        Me.NumericUpDownTag.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDownTag.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTag.Name = "NumericUpDownTag"
        Me.NumericUpDownTag.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownTag.TabIndex = 3
        Me.NumericUpDownTag.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxTermin
        '
        Me.TextBoxTermin.AcceptsReturn = True
        Me.TextBoxTermin.Location = New System.Drawing.Point(15, 52)
        Me.TextBoxTermin.Multiline = True
        Me.TextBoxTermin.Name = "TextBoxTermin"
        Me.TextBoxTermin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxTermin.Size = New System.Drawing.Size(362, 120)
        Me.TextBoxTermin.TabIndex = 4
        '
        'ButtonFarbe
        '
        Me.ButtonFarbe.Location = New System.Drawing.Point(15, 185)
        Me.ButtonFarbe.Name = "ButtonFarbe"
        Me.ButtonFarbe.Size = New System.Drawing.Size(90, 27)
        Me.ButtonFarbe.TabIndex = 5
        Me.ButtonFarbe.Text = "Farbe..."
        Me.ButtonFarbe.UseVisualStyleBackColor = True
        '
        'ButtonKeineFarbe
        '
        Me.ButtonKeineFarbe.Location = New System.Drawing.Point(111, 185)
        Me.ButtonKeineFarbe.Name = "ButtonKeineFarbe"
        Me.ButtonKeineFarbe.Size = New System.Drawing.Size(90, 27)
        Me.ButtonKeineFarbe.TabIndex = 6
        Me.ButtonKeineFarbe.Text = "Keine Farbe"
        Me.ButtonKeineFarbe.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(308, 185)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(69, 27)
        Me.ButtonOk.TabIndex = 7
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'FrmTermine
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonOk
        Me.ClientSize = New System.Drawing.Size(389, 224)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonKeineFarbe)
        Me.Controls.Add(Me.ButtonFarbe)
        Me.Controls.Add(Me.TextBoxTermin)
        Me.Controls.Add(Me.NumericUpDownTag)
        Me.Controls.Add(Me.LabelTag)
        Me.Controls.Add(Me.NumericUpDownMonat)
        Me.Controls.Add(Me.LabelMonat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmTermine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Termine"
        CType(Me.NumericUpDownMonat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMonat As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMonat As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelTag As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTag As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxTermin As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFarbe As System.Windows.Forms.Button
    Friend WithEvents ButtonKeineFarbe As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
End Class
