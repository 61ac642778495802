<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAuswahl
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
        Me.PanelAuswahl = New System.Windows.Forms.Panel()
        Me.PictureBoxAuswahl = New System.Windows.Forms.PictureBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.PanelAuswahl.SuspendLayout()
        CType(Me.PictureBoxAuswahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAuswahl
        '
        Me.PanelAuswahl.AutoScroll = True
        Me.PanelAuswahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelAuswahl.Controls.Add(Me.PictureBoxAuswahl)
        Me.PanelAuswahl.Location = New System.Drawing.Point(15, 15)
        Me.PanelAuswahl.Name = "PanelAuswahl"
        Me.PanelAuswahl.Size = New System.Drawing.Size(362, 300)
        Me.PanelAuswahl.TabIndex = 0
        '
        'PictureBoxAuswahl
        '
        Me.PictureBoxAuswahl.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxAuswahl.Name = "PictureBoxAuswahl"
        Me.PictureBoxAuswahl.Size = New System.Drawing.Size(358, 296)
        Me.PictureBoxAuswahl.TabIndex = 0
        Me.PictureBoxAuswahl.TabStop = False
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(308, 330)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(69, 27)
        Me.ButtonOk.TabIndex = 1
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(233, 330)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(69, 27)
        Me.ButtonAbbrechen.TabIndex = 2
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'FrmAuswahl
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(392, 369)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.PanelAuswahl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAuswahl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auswahl"
        Me.PanelAuswahl.ResumeLayout(False)
        CType(Me.PictureBoxAuswahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelAuswahl As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxAuswahl As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class
