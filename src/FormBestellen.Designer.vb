<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBestellen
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
        Me.LabelProdukt = New System.Windows.Forms.Label()
        Me.ButtonOnline = New System.Windows.Forms.Button()
        Me.ButtonSchließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelProdukt
        '
        Me.LabelProdukt.Location = New System.Drawing.Point(15, 20)
        Me.LabelProdukt.Name = "LabelProdukt"
        Me.LabelProdukt.Size = New System.Drawing.Size(330, 60)
        Me.LabelProdukt.TabIndex = 0
        '
        'ButtonOnline
        '
        Me.ButtonOnline.Location = New System.Drawing.Point(15, 95)
        Me.ButtonOnline.Name = "ButtonOnline"
        Me.ButtonOnline.Size = New System.Drawing.Size(120, 27)
        Me.ButtonOnline.TabIndex = 1
        Me.ButtonOnline.Text = "Online bestellen"
        Me.ButtonOnline.UseVisualStyleBackColor = True
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSchließen.Location = New System.Drawing.Point(255, 95)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(90, 27)
        Me.ButtonSchließen.TabIndex = 2
        Me.ButtonSchließen.Text = "Schließen"
        Me.ButtonSchließen.UseVisualStyleBackColor = True
        '
        'FormBestellen
        '
        Me.AcceptButton = Me.ButtonSchließen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(360, 137)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.Controls.Add(Me.ButtonOnline)
        Me.Controls.Add(Me.LabelProdukt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBestellen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vollversion bestellen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelProdukt As System.Windows.Forms.Label
    Friend WithEvents ButtonOnline As System.Windows.Forms.Button
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
End Class
