<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFreischalten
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
        Me.LabelRechnungsnummer = New System.Windows.Forms.Label()
        Me.TextBoxRechnungsnummer = New System.Windows.Forms.TextBox()
        Me.LabelKey = New System.Windows.Forms.Label()
        Me.TextBoxKey = New System.Windows.Forms.TextBox()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelRechnungsnummer
        '
        Me.LabelRechnungsnummer.AutoSize = True
        Me.LabelRechnungsnummer.Location = New System.Drawing.Point(15, 23)
        Me.LabelRechnungsnummer.Name = "LabelRechnungsnummer"
        Me.LabelRechnungsnummer.Size = New System.Drawing.Size(90, 13)
        Me.LabelRechnungsnummer.TabIndex = 0
        Me.LabelRechnungsnummer.Text = "Rechnungsnummer:"
        '
        'TextBoxRechnungsnummer
        '
        Me.TextBoxRechnungsnummer.Location = New System.Drawing.Point(120, 20)
        Me.TextBoxRechnungsnummer.Name = "TextBoxRechnungsnummer"
        Me.TextBoxRechnungsnummer.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxRechnungsnummer.TabIndex = 1
        '
        'LabelKey
        '
        Me.LabelKey.AutoSize = True
        Me.LabelKey.Location = New System.Drawing.Point(15, 53)
        Me.LabelKey.Name = "LabelKey"
        Me.LabelKey.Size = New System.Drawing.Size(90, 13)
        Me.LabelKey.TabIndex = 2
        Me.LabelKey.Text = "Key:"
        '
        'TextBoxKey
        '
        Me.TextBoxKey.Location = New System.Drawing.Point(120, 50)
        Me.TextBoxKey.Name = "TextBoxKey"
        Me.TextBoxKey.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxKey.TabIndex = 3
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Location = New System.Drawing.Point(15, 83)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(90, 13)
        Me.LabelCode.TabIndex = 4
        Me.LabelCode.Text = "Code:"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.Location = New System.Drawing.Point(120, 80)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxCode.TabIndex = 5
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(180, 115)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(69, 27)
        Me.ButtonOk.TabIndex = 6
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(255, 115)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(90, 27)
        Me.ButtonAbbrechen.TabIndex = 7
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'FrmFreischalten
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(360, 157)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.TextBoxKey)
        Me.Controls.Add(Me.LabelKey)
        Me.Controls.Add(Me.TextBoxRechnungsnummer)
        Me.Controls.Add(Me.LabelRechnungsnummer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFreischalten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zur Vollversion freischalten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelRechnungsnummer As System.Windows.Forms.Label
    Friend WithEvents TextBoxRechnungsnummer As System.Windows.Forms.TextBox
    Friend WithEvents LabelKey As System.Windows.Forms.Label
    Friend WithEvents TextBoxKey As System.Windows.Forms.TextBox
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class
