''' <summary>
''' Shown by Sub Main before prg, design and sprache exist, so it reads the product name and
''' version from the application settings itself and touches no other module object.
''' </summary>
Public Class FrmSplash

    Private Sub FrmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read here rather than in the constructor, so a faulty config file makes Show fail inside
        ' the caller's Try while the default instance that FrmMain_Load closes still exists.
        LabelProgramm.Text = Configuration.ConfigurationManager.AppSettings("Programmname") & vbNewLine & _
            "Version " & Configuration.ConfigurationManager.AppSettings("Programmversion")
    End Sub
End Class
