<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdate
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
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelNews = New System.Windows.Forms.Label()
        Me.ButtonHerunterladen = New System.Windows.Forms.Button()
        Me.ButtonSchließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelVersion.Location = New System.Drawing.Point(15, 20)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(330, 30)
        Me.LabelVersion.TabIndex = 0
        '
        'LabelNews
        '
        Me.LabelNews.Location = New System.Drawing.Point(15, 60)
        Me.LabelNews.Name = "LabelNews"
        Me.LabelNews.Size = New System.Drawing.Size(330, 100)
        Me.LabelNews.TabIndex = 1
        '
        'ButtonHerunterladen
        '
        Me.ButtonHerunterladen.Location = New System.Drawing.Point(15, 175)
        Me.ButtonHerunterladen.Name = "ButtonHerunterladen"
        Me.ButtonHerunterladen.Size = New System.Drawing.Size(120, 27)
        Me.ButtonHerunterladen.TabIndex = 3
        Me.ButtonHerunterladen.Text = "Herunterladen"
        Me.ButtonHerunterladen.UseVisualStyleBackColor = True
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSchließen.Location = New System.Drawing.Point(255, 175)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(90, 27)
        Me.ButtonSchließen.TabIndex = 2
        Me.ButtonSchließen.Text = "Schließen"
        Me.ButtonSchließen.UseVisualStyleBackColor = True
        '
        'FormUpdate
        '
        Me.AcceptButton = Me.ButtonSchließen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(360, 217)
        Me.Controls.Add(Me.ButtonHerunterladen)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.Controls.Add(Me.LabelNews)
        Me.Controls.Add(Me.LabelVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUpdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelNews As System.Windows.Forms.Label
    Friend WithEvents ButtonHerunterladen As System.Windows.Forms.Button
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
End Class
