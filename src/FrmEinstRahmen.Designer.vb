<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEinstRahmen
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PanelBildmuster = New System.Windows.Forms.Panel
        Me.PictureBoxBildmuster = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.PanelBildmuster.SuspendLayout()
        CType(Me.PictureBoxBildmuster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PanelBildmuster)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Randlinie"
        '
        'PanelBildmuster
        '
        Me.PanelBildmuster.AutoScroll = True
        Me.PanelBildmuster.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelBildmuster.Controls.Add(Me.PictureBoxBildmuster)
        Me.PanelBildmuster.Location = New System.Drawing.Point(8, 24)
        Me.PanelBildmuster.Name = "PanelBildmuster"
        Me.PanelBildmuster.Size = New System.Drawing.Size(136, 120)
        Me.PanelBildmuster.TabIndex = 0
        '
        'PictureBoxBildmuster
        '
        Me.PictureBoxBildmuster.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBildmuster.Name = "PictureBoxBildmuster"
        Me.PictureBoxBildmuster.Size = New System.Drawing.Size(132, 116)
        Me.PictureBoxBildmuster.TabIndex = 0
        Me.PictureBoxBildmuster.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxBildmuster, "Bildmuster der Randlinie")
        '
        'FrmEinstRahmen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(168, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmEinstRahmen"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelBildmuster.ResumeLayout(False)
        CType(Me.PictureBoxBildmuster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PanelBildmuster As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxBildmuster As System.Windows.Forms.PictureBox
End Class
