<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNeueCD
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNeueCD))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxPreview = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonMM = New System.Windows.Forms.RadioButton()
        Me.RadioButtonInch = New System.Windows.Forms.RadioButton()
        Me.ButtonAbbruch = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxInch = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxInch.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBoxPreview)
        Me.GroupBox3.Location = New System.Drawing.Point(208, 360)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 160)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vorschau"
        '
        'PictureBoxPreview
        '
        Me.PictureBoxPreview.BackColor = System.Drawing.Color.White
        Me.PictureBoxPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxPreview.Image = CType(resources.GetObject("PictureBoxPreview.Image"), System.Drawing.Image)
        Me.PictureBoxPreview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxPreview.Location = New System.Drawing.Point(24, 24)
        Me.PictureBoxPreview.Name = "PictureBoxPreview"
        Me.PictureBoxPreview.Size = New System.Drawing.Size(168, 124)
        Me.PictureBoxPreview.TabIndex = 16
        Me.PictureBoxPreview.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonMM)
        Me.GroupBox1.Controls.Add(Me.RadioButtonInch)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 360)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 160)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'RadioButtonMM
        '
        Me.RadioButtonMM.Checked = True
        Me.RadioButtonMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonMM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonMM.Location = New System.Drawing.Point(24, 32)
        Me.RadioButtonMM.Name = "RadioButtonMM"
        Me.RadioButtonMM.Size = New System.Drawing.Size(90, 16)
        Me.RadioButtonMM.TabIndex = 36
        Me.RadioButtonMM.TabStop = True
        Me.RadioButtonMM.Text = "Millimeter"
        '
        'RadioButtonInch
        '
        Me.RadioButtonInch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadioButtonInch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonInch.Location = New System.Drawing.Point(24, 56)
        Me.RadioButtonInch.Name = "RadioButtonInch"
        Me.RadioButtonInch.Size = New System.Drawing.Size(90, 16)
        Me.RadioButtonInch.TabIndex = 37
        Me.RadioButtonInch.Text = "Inch"
        '
        'ButtonAbbruch
        '
        Me.ButtonAbbruch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAbbruch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonAbbruch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAbbruch.Location = New System.Drawing.Point(208, 544)
        Me.ButtonAbbruch.Name = "ButtonAbbruch"
        Me.ButtonAbbruch.Size = New System.Drawing.Size(88, 24)
        Me.ButtonAbbruch.TabIndex = 44
        Me.ButtonAbbruch.Text = "Abbruch"
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOk.Location = New System.Drawing.Point(336, 544)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(88, 24)
        Me.ButtonOk.TabIndex = 43
        Me.ButtonOk.Text = "Ok"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(48, 160)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(241, 19)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "Papierhülle zum selber falten und kleben"
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(214, 223, 247)
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton2.Location = New System.Drawing.Point(24, 144)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton2.TabIndex = 53
        Me.RadioButton2.Text = "CD/DVD Papierhülle"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(48, 216)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 16)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Cover"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(48, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 16)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "Cover und Inlay"
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(214, 223, 247)
        Me.RadioButton1.Checked = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(24, 32)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Standard"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.BackColor = System.Drawing.Color.FromArgb(214, 223, 247)
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton3.Location = New System.Drawing.Point(24, 200)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton3.TabIndex = 13
        Me.RadioButton3.Text = "DVD-Box"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'GroupBoxInch
        '
        Me.GroupBoxInch.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxInch.Controls.Add(Me.Label2)
        Me.GroupBoxInch.Controls.Add(Me.RadioButton5)
        Me.GroupBoxInch.Controls.Add(Me.Label1)
        Me.GroupBoxInch.Controls.Add(Me.RadioButton4)
        Me.GroupBoxInch.Controls.Add(Me.Label17)
        Me.GroupBoxInch.Controls.Add(Me.RadioButton2)
        Me.GroupBoxInch.Controls.Add(Me.Label29)
        Me.GroupBoxInch.Controls.Add(Me.Label31)
        Me.GroupBoxInch.Controls.Add(Me.RadioButton1)
        Me.GroupBoxInch.Controls.Add(Me.RadioButton3)
        Me.GroupBoxInch.Location = New System.Drawing.Point(24, 16)
        Me.GroupBoxInch.Name = "GroupBoxInch"
        Me.GroupBoxInch.Size = New System.Drawing.Size(400, 328)
        Me.GroupBoxInch.TabIndex = 49
        Me.GroupBoxInch.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(48, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Cover und Inlay"
        '
        'RadioButton5
        '
        Me.RadioButton5.BackColor = System.Drawing.Color.FromArgb(214, 223, 247)
        Me.RadioButton5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton5.Location = New System.Drawing.Point(24, 88)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton5.TabIndex = 57
        Me.RadioButton5.Text = "Slim Pack"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(48, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Cover"
        '
        'RadioButton4
        '
        Me.RadioButton4.BackColor = System.Drawing.Color.FromArgb(214, 223, 247)
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton4.Location = New System.Drawing.Point(24, 256)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton4.TabIndex = 55
        Me.RadioButton4.Text = "DVD-Box Slim Pack"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'FrmNeueCD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(446, 588)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonAbbruch)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.GroupBoxInch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmNeueCD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neues CD Cover"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxInch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPreview As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMM As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonInch As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAbbruch As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxInch As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
End Class
