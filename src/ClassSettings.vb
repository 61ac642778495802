''' <summary>
''' Licence data of the user: invoice number, key and unlock code. load copies them from the
''' user-scoped My.Settings values once at start; nothing writes them back.
''' </summary>
Public Class ClassSettings

    Private s1 As String = ""
    Private s2 As String = ""
    Private s3 As String = ""

    Property Rechnungsnummer() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    Property Key() As String
        Get
            Return s2
        End Get
        Set(ByVal value As String)
            s2 = value
        End Set
    End Property

    Property Code() As String
        Get
            Return s3
        End Get
        Set(ByVal value As String)
            s3 = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the stored licence data. A value that was never saved comes back as "".
    ''' </summary>
    Sub load()
        Rechnungsnummer = My.Settings.Rechnungsnummer & ""
        Key = My.Settings.Key & ""
        Code = My.Settings.Code & ""
    End Sub

End Class
