''' <summary>
''' Asks for the invoice number, key and code of the full version. FrmMain checks them with
''' sf.Lizenz after OK.
''' </summary>
Public Class FrmFreischalten
End Class
