<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStart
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
        Me.LabelText = New System.Windows.Forms.Label()
        Me.ButtonTesten = New System.Windows.Forms.Button()
        Me.ButtonBestellen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelText
        '
        Me.LabelText.Location = New System.Drawing.Point(15, 20)
        Me.LabelText.Name = "LabelText"
        Me.LabelText.Size = New System.Drawing.Size(350, 90)
        Me.LabelText.TabIndex = 0
        '
        'ButtonTesten
        '
        Me.ButtonTesten.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonTesten.Location = New System.Drawing.Point(245, 125)
        Me.ButtonTesten.Name = "ButtonTesten"
        Me.ButtonTesten.Size = New System.Drawing.Size(120, 27)
        Me.ButtonTesten.TabIndex = 1
        Me.ButtonTesten.Text = "Weiter testen"
        Me.ButtonTesten.UseVisualStyleBackColor = True
        '
        'ButtonBestellen
        '
        Me.ButtonBestellen.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.ButtonBestellen.Location = New System.Drawing.Point(15, 125)
        Me.ButtonBestellen.Name = "ButtonBestellen"
        Me.ButtonBestellen.Size = New System.Drawing.Size(150, 27)
        Me.ButtonBestellen.TabIndex = 2
        Me.ButtonBestellen.Text = "Vollversion bestellen"
        Me.ButtonBestellen.UseVisualStyleBackColor = True
        '
        'FrmStart
        '
        Me.AcceptButton = Me.ButtonTesten
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 167)
        Me.Controls.Add(Me.ButtonBestellen)
        Me.Controls.Add(Me.ButtonTesten)
        Me.Controls.Add(Me.LabelText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Willkommen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelText As System.Windows.Forms.Label
    Friend WithEvents ButtonTesten As System.Windows.Forms.Button
    Friend WithEvents ButtonBestellen As System.Windows.Forms.Button
End Class
