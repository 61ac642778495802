''' <summary>
''' Start screen of the shareware version. "Weiter testen" returns OK; any other result, the
''' order button or closing the window, makes FrmMain_Load open FormBestellen.
''' </summary>
Public Class FrmStart

    Private Sub FrmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelText.Text = "Dies ist die Sharewareversion von" & vbNewLine & FormBestellen.Produktangaben()
    End Sub
End Class
