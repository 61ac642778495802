<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstRahmen
    Inherits FrmEinstColor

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelStärke = New System.Windows.Forms.Label
        Me.NumericUpDownStärke = New System.Windows.Forms.NumericUpDown
        Me.ComboBoxLinienart = New System.Windows.Forms.ComboBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownStärke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.LabelStärke)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownStärke)
        Me.GroupBox2.Controls.Add(Me.ComboBoxLinienart)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 76)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Randlinie"
        '
        'LabelStärke
        '
        Me.LabelStärke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelStärke.Location = New System.Drawing.Point(8, 22)
        Me.LabelStärke.Name = "LabelStärke"
        Me.LabelStärke.Size = New System.Drawing.Size(68, 16)
        Me.LabelStärke.Text = "Stärke (mm)"
        '
        'NumericUpDownStärke
        '
        Me.NumericUpDownStärke.DecimalPlaces = 1
        Me.NumericUpDownStärke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDownStärke.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownStärke.Location = New System.Drawing.Point(80, 20)
        Me.NumericUpDownStärke.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownStärke.Name = "NumericUpDownStärke"
        Me.NumericUpDownStärke.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDownStärke.TabIndex = 0
        Me.ToolTip2.SetToolTip(Me.NumericUpDownStärke, "Stärke der Randlinie in mm")
        '
        'ComboBoxLinienart
        '
        Me.ComboBoxLinienart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLinienart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxLinienart.Items.AddRange(New Object() {"durchgezogen", "gestrichelt", "gepunktet", "Strich-Punkt", "Strich-Punkt-Punkt"})
        Me.ComboBoxLinienart.Location = New System.Drawing.Point(8, 46)
        Me.ComboBoxLinienart.Name = "ComboBoxLinienart"
        Me.ComboBoxLinienart.Size = New System.Drawing.Size(136, 21)
        Me.ComboBoxLinienart.TabIndex = 1
        Me.ToolTip2.SetToolTip(Me.ComboBoxLinienart, "Linienart")
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox1.Text = "Farbe der Randlinie"
        '
        'FrmEinstRahmen
        '
        Me.ClientSize = New System.Drawing.Size(168, 520)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FrmEinstRahmen"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDownStärke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelStärke As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownStärke As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxLinienart As System.Windows.Forms.ComboBox
End Class
