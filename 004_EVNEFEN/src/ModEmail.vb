Imports System.IO
Imports DordaNia.Services.Models.Mail

''' <summary>
''' Sends a plain text mail with files attached through the centre's mail service
''' (Bootstrap.GetEmailService). Attachment entries that are not existing files, such as "No
''' Attachment Required", are left out; blank copy addresses are skipped.
''' </summary>
Public Module ModEmail

    Public Sub SendMail(fromAddress As String, toAddress As String, subject As String, body As String, attachments As String(), Optional copyTo As String() = Nothing)
        ' Run off the UI thread so that the service's awaits cannot wait on the blocked UI thread.
        Task.Run(Function() SendMailAsync(fromAddress, toAddress, subject, body, attachments, copyTo)).GetAwaiter().GetResult()
    End Sub

    Public Async Function SendMailAsync(fromAddress As String, toAddress As String, subject As String, body As String, attachments As String(), Optional copyTo As String() = Nothing) As Task
        Dim message As New EmailMessage With {
            .From = EmailAddress.FromEmail(fromAddress, clsCentreDetails.EmailAddressName),
            .Subject = subject,
            .TextPart = body
        }
        message.AddCentreCategory()
        message.To.Add(EmailAddress.FromEmail(toAddress, Nothing))
        For Each copy In If(copyTo, {}).Where(Function(address) Not String.IsNullOrWhiteSpace(address))
            message.CC.Add(EmailAddress.FromEmail(copy, Nothing))
        Next
        For Each filePath In attachments.Where(Function(entry) File.Exists(entry))
            message.Attachments.Add(New EmailAttachment With {
                .Filename = Path.GetFileName(filePath),
                .ContentType = System.Web.MimeMapping.GetMimeMapping(filePath),
                .FileContent = File.ReadAllBytes(filePath)
            })
        Next

        Await Bootstrap.GetEmailService().SendAsync(message)
    End Function
End Module
