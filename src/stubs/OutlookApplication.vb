' Stand-in for Microsoft Outlook's automation object "Outlook.Application". There is no Outlook and
' no COM here, so CreateObject("Outlook.Application") finds this class by its ProgId instead.
' It holds only what ClassSFTool.MailSendenOutlook calls.
Imports System.Net.Mail
Imports System.Runtime.InteropServices

<ProgId("Outlook.Application")>
Public Class OutlookApplication

    ''' <summary>
    ''' Item type 0 is a mail item, the only type used.
    ''' </summary>
    Public Function CreateItem(ByVal typ As Integer) As Object
        Return New OutlookMailItem
    End Function

End Class

''' <summary>
''' Mail item of the stand-in. Send writes the message as an .eml file into the outbox folder
''' "Outlook-Postausgang" in the user's documents, where a mail program can pick it up.
''' </summary>
Public Class OutlookMailItem

    Public [To] As String
    Public Subject As String
    Public Body As String
    Public ReadOnly Attachments As New List(Of String)

    Public Sub Send()
        Dim ordner As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Outlook-Postausgang"
        IO.Directory.CreateDirectory(ordner)
        ' Like Outlook, the sender is the local user's own account.
        Using mail As New MailMessage(Environment.UserName & "@" & Environment.MachineName, [To], Subject, Body), smtp As New SmtpClient
            For Each datei As String In Attachments
                mail.Attachments.Add(New Attachment(datei))
            Next
            smtp.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
            smtp.PickupDirectoryLocation = ordner
            smtp.Send(mail)
        End Using
    End Sub

End Class
