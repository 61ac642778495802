<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMeinung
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
        Me.LabelMeinung = New System.Windows.Forms.Label()
        Me.TextBoxMeinung = New System.Windows.Forms.TextBox()
        Me.CheckBoxNichtAnzeigen = New System.Windows.Forms.CheckBox()
        Me.ButtonSenden = New System.Windows.Forms.Button()
        Me.ButtonSchließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelMeinung
        '
        Me.LabelMeinung.AutoSize = True
        Me.LabelMeinung.Location = New System.Drawing.Point(12, 12)
        Me.LabelMeinung.Name = "LabelMeinung"
        Me.LabelMeinung.Size = New System.Drawing.Size(200, 13)
        Me.LabelMeinung.TabIndex = 0
        Me.LabelMeinung.Text = "Ihre Meinung zum Programm ist uns wichtig:"
        '
        'TextBoxMeinung
        '
        Me.TextBoxMeinung.AcceptsReturn = True
        Me.TextBoxMeinung.Location = New System.Drawing.Point(15, 32)
        Me.TextBoxMeinung.Multiline = True
        Me.TextBoxMeinung.Name = "TextBoxMeinung"
        Me.TextBoxMeinung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMeinung.Size = New System.Drawing.Size(362, 150)
        Me.TextBoxMeinung.TabIndex = 1
        '
        'CheckBoxNichtAnzeigen
        '
        Me.CheckBoxNichtAnzeigen.AutoSize = True
        Me.CheckBoxNichtAnzeigen.Location = New System.Drawing.Point(15, 192)
        Me.CheckBoxNichtAnzeigen.Name = "CheckBoxNichtAnzeigen"
        Me.CheckBoxNichtAnzeigen.Size = New System.Drawing.Size(210, 17)
        Me.CheckBoxNichtAnzeigen.TabIndex = 2
        Me.CheckBoxNichtAnzeigen.Text = "Diesen Dialog nicht mehr anzeigen"
        Me.CheckBoxNichtAnzeigen.UseVisualStyleBackColor = True
        '
        'ButtonSenden
        '
        Me.ButtonSenden.Location = New System.Drawing.Point(308, 223)
        Me.ButtonSenden.Name = "ButtonSenden"
        Me.ButtonSenden.Size = New System.Drawing.Size(69, 27)
        Me.ButtonSenden.TabIndex = 3
        Me.ButtonSenden.Text = "Senden"
        Me.ButtonSenden.UseVisualStyleBackColor = True
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSchließen.Location = New System.Drawing.Point(233, 223)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(69, 27)
        Me.ButtonSchließen.TabIndex = 4
        Me.ButtonSchließen.Text = "Schließen"
        Me.ButtonSchließen.UseVisualStyleBackColor = True
        '
        'FrmMeinung
        '
        Me.AcceptButton = Me.ButtonSenden
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(389, 262)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.Controls.Add(Me.ButtonSenden)
        Me.Controls.Add(Me.CheckBoxNichtAnzeigen)
        Me.Controls.Add(Me.TextBoxMeinung)
        Me.Controls.Add(Me.LabelMeinung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmMeinung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meine Meinung senden"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMeinung As System.Windows.Forms.Label
    Friend WithEvents TextBoxMeinung As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxNichtAnzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSenden As System.Windows.Forms.Button
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
End Class
