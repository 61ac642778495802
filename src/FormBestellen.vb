''' <summary>
''' Order dialog of the shareware version. There is no shop or payment service behind this
''' installation, so it only shows what would be ordered; nothing here unlocks the full version.
''' </summary>
Public Class FormBestellen

    ''' <summary>
    ''' Product, version and price as shown by the start screen, the order dialog and the close
    ''' reminder.
    ''' </summary>
    Public Shared Function Produktangaben() As String
        Return sprache.GetString(sf.ProgrammName) & " " & sf.ProgrammVersion & vbNewLine & _
            "Preis der Vollversion: " & My.Settings.Preis
    End Function

    Private Sub FormBestellen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProdukt.Text = Produktangaben()
    End Sub

    Private Sub ButtonOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOnline.Click
        MessageBox.Show("Eine Onlinebestellung ist in dieser Installation nicht verfügbar.", Me.Text)
    End Sub
End Class
