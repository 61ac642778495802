<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTextausrichtung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTextausrichtung))
        Me.ButtonAusrichtung4 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung5 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung6 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung3 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung2 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung1 = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAusrichtung9 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung7 = New System.Windows.Forms.Button()
        Me.ButtonAusrichtung8 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonAusrichtung4
        '
        Me.ButtonAusrichtung4.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung4.Image = CType(resources.GetObject("ButtonAusrichtung4.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung4.Location = New System.Drawing.Point(248, 250)
        Me.ButtonAusrichtung4.Name = "ButtonAusrichtung4"
        Me.ButtonAusrichtung4.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung4.TabIndex = 14
        Me.ButtonAusrichtung4.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung5
        '
        Me.ButtonAusrichtung5.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung5.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung5.Image = CType(resources.GetObject("ButtonAusrichtung5.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung5.Location = New System.Drawing.Point(131, 250)
        Me.ButtonAusrichtung5.Name = "ButtonAusrichtung5"
        Me.ButtonAusrichtung5.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung5.TabIndex = 13
        Me.ButtonAusrichtung5.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung6
        '
        Me.ButtonAusrichtung6.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung6.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung6.Image = CType(resources.GetObject("ButtonAusrichtung6.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung6.Location = New System.Drawing.Point(14, 250)
        Me.ButtonAusrichtung6.Name = "ButtonAusrichtung6"
        Me.ButtonAusrichtung6.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung6.TabIndex = 12
        Me.ButtonAusrichtung6.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung3
        '
        Me.ButtonAusrichtung3.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung3.Image = CType(resources.GetObject("ButtonAusrichtung3.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung3.Location = New System.Drawing.Point(248, 170)
        Me.ButtonAusrichtung3.Name = "ButtonAusrichtung3"
        Me.ButtonAusrichtung3.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung3.TabIndex = 11
        Me.ButtonAusrichtung3.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung2
        '
        Me.ButtonAusrichtung2.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung2.Image = CType(resources.GetObject("ButtonAusrichtung2.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung2.Location = New System.Drawing.Point(131, 170)
        Me.ButtonAusrichtung2.Name = "ButtonAusrichtung2"
        Me.ButtonAusrichtung2.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung2.TabIndex = 10
        Me.ButtonAusrichtung2.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung1
        '
        Me.ButtonAusrichtung1.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung1.Image = CType(resources.GetObject("ButtonAusrichtung1.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung1.Location = New System.Drawing.Point(14, 170)
        Me.ButtonAusrichtung1.Name = "ButtonAusrichtung1"
        Me.ButtonAusrichtung1.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung1.TabIndex = 9
        Me.ButtonAusrichtung1.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(148, 343)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(76, 31)
        Me.ButtonOk.TabIndex = 99
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 52)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Hiermit können Sie die Texte automatischen ausrichten lassen. Danach können die E" & _
    "lemente individuell angepasst werden."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonAusrichtung9
        '
        Me.ButtonAusrichtung9.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung9.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung9.Image = CType(resources.GetObject("ButtonAusrichtung9.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung9.Location = New System.Drawing.Point(248, 78)
        Me.ButtonAusrichtung9.Name = "ButtonAusrichtung9"
        Me.ButtonAusrichtung9.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung9.TabIndex = 103
        Me.ButtonAusrichtung9.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung7
        '
        Me.ButtonAusrichtung7.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung7.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung7.Image = CType(resources.GetObject("ButtonAusrichtung7.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung7.Location = New System.Drawing.Point(14, 78)
        Me.ButtonAusrichtung7.Name = "ButtonAusrichtung7"
        Me.ButtonAusrichtung7.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung7.TabIndex = 101
        Me.ButtonAusrichtung7.UseVisualStyleBackColor = True
        '
        'ButtonAusrichtung8
        '
        Me.ButtonAusrichtung8.BackgroundImage = CType(resources.GetObject("ButtonAusrichtung8.BackgroundImage"), System.Drawing.Image)
        Me.ButtonAusrichtung8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonAusrichtung8.Image = CType(resources.GetObject("ButtonAusrichtung8.Image"), System.Drawing.Image)
        Me.ButtonAusrichtung8.Location = New System.Drawing.Point(131, 78)
        Me.ButtonAusrichtung8.Name = "ButtonAusrichtung8"
        Me.ButtonAusrichtung8.Size = New System.Drawing.Size(111, 74)
        Me.ButtonAusrichtung8.TabIndex = 102
        Me.ButtonAusrichtung8.UseVisualStyleBackColor = True
        '
        'FrmTextausrichtung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(371, 389)
        Me.Controls.Add(Me.ButtonAusrichtung9)
        Me.Controls.Add(Me.ButtonAusrichtung7)
        Me.Controls.Add(Me.ButtonAusrichtung8)
        Me.Controls.Add(Me.ButtonAusrichtung4)
        Me.Controls.Add(Me.ButtonAusrichtung5)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonAusrichtung6)
        Me.Controls.Add(Me.ButtonAusrichtung3)
        Me.Controls.Add(Me.ButtonAusrichtung1)
        Me.Controls.Add(Me.ButtonAusrichtung2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmTextausrichtung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Textausrichtung"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonAusrichtung4 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung5 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung6 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung3 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung2 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung1 As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonAusrichtung9 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung7 As System.Windows.Forms.Button
    Friend WithEvents ButtonAusrichtung8 As System.Windows.Forms.Button
End Class
