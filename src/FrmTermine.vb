''' <summary>
''' Appointment editor for the calendars. Appointments are kept per month and day, without a
''' year, in the shared ClassKalender.termin and terminFarbeHintergrund.
''' </summary>
Public Class FrmTermine

End Class
