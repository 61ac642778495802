''' <summary>
''' One picture file per month for the picture part of the calendars, kept in the shared
''' ClassKalender.pictureMonat(1..12).
''' </summary>
Public Class FrmBilder

End Class
