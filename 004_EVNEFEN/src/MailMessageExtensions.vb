' Adds a category to an email message: "km:" followed by the centre name after special characters
' are removed.
Imports DordaNia.Services.Models.Mail

Module MailMessageExtensions

    <Runtime.CompilerServices.Extension>
    Public Sub AddCentreCategory(mailMessage As EmailMessage)

        mailMessage.Categories.Add($"km:{Utils.RemoveSpecialCharacters(clsCentreDetails.CentreName)}")

    End Sub

End Module
