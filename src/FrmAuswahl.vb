''' <summary>
''' Picker for templates and cliparts. The callers use the default instance and set auswahl
''' ("Hintergrund", "Rahmen", "Design" or "Bild") before every ShowDialog.
''' </summary>
Public Class FrmAuswahl

    Private s1 As String

    Property auswahl() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property
End Class
