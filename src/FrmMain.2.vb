Imports CALVILIN.SFDTBase.Identifier

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "MenuStrip"

#End Region

End Class
