<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBilder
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
        Me.ListBoxMonate = New System.Windows.Forms.ListBox()
        Me.PictureBoxVorschau = New System.Windows.Forms.PictureBox()
        Me.ButtonBild = New System.Windows.Forms.Button()
        Me.ButtonEntfernen = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBoxMonate
        '
        Me.ListBoxMonate.FormattingEnabled = True
        Me.ListBoxMonate.Items.AddRange(New Object() {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"})
        Me.ListBoxMonate.Location = New System.Drawing.Point(15, 20)
        Me.ListBoxMonate.Name = "ListBoxMonate"
        Me.ListBoxMonate.Size = New System.Drawing.Size(120, 160)
        Me.ListBoxMonate.TabIndex = 0
        '
        'PictureBoxVorschau
        '
        Me.PictureBoxVorschau.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxVorschau.Location = New System.Drawing.Point(150, 20)
        Me.PictureBoxVorschau.Name = "PictureBoxVorschau"
        Me.PictureBoxVorschau.Size = New System.Drawing.Size(227, 160)
        Me.PictureBoxVorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxVorschau.TabIndex = 1
        Me.PictureBoxVorschau.TabStop = False
        '
        'ButtonBild
        '
        Me.ButtonBild.Location = New System.Drawing.Point(15, 195)
        Me.ButtonBild.Name = "ButtonBild"
        Me.ButtonBild.Size = New System.Drawing.Size(90, 27)
        Me.ButtonBild.TabIndex = 2
        Me.ButtonBild.Text = "Bild wählen..."
        Me.ButtonBild.UseVisualStyleBackColor = True
        '
        'ButtonEntfernen
        '
        Me.ButtonEntfernen.Location = New System.Drawing.Point(111, 195)
        Me.ButtonEntfernen.Name = "ButtonEntfernen"
        Me.ButtonEntfernen.Size = New System.Drawing.Size(90, 27)
        Me.ButtonEntfernen.TabIndex = 3
        Me.ButtonEntfernen.Text = "Entfernen"
        Me.ButtonEntfernen.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(308, 195)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(69, 27)
        Me.ButtonOk.TabIndex = 4
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'FrmBilder
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonOk
        Me.ClientSize = New System.Drawing.Size(389, 234)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonEntfernen)
        Me.Controls.Add(Me.ButtonBild)
        Me.Controls.Add(Me.PictureBoxVorschau)
        Me.Controls.Add(Me.ListBoxMonate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmBilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilder"
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxMonate As System.Windows.Forms.ListBox
    Friend WithEvents PictureBoxVorschau As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBild As System.Windows.Forms.Button
    Friend WithEvents ButtonEntfernen As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
End Class
