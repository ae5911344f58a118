Public Class RegistrationValidations
    ' If now is after or equal to 4 days before the expiry date show the message.
    Public Shared ReadOnly Property ShouldShowReminder As Boolean
        Get
            ' An unset expiry date never shows the reminder. It shows from four days before expiry
            ' onward and keeps showing after expiry.
            Return clsCentreDetails.SupportExpiryDate <> Nothing AndAlso Not Date.Today < clsCentreDetails.SupportExpiryDate.AddDays(-4)
        End Get
    End Property

    ' If Now is two weeks past the expiry date and the limitations should be applied.
    Public Shared ReadOnly Property IsExpired As Boolean
        Get
            ' An unset expiry date counts as expired. For expiry on the 1st, limits apply from the
            ' 15th.
            Return clsCentreDetails.SupportExpiryDate = Nothing OrElse Date.Today > clsCentreDetails.SupportExpiryDate.AddDays(2 * 7)
        End Get
    End Property

    ' Returns the last date for using the program without data entry restrictions.
    Public Shared ReadOnly Property GraceDate As Date
        Get
            ' With no expiry date, today is returned to match IsExpired being true.
            If clsCentreDetails.SupportExpiryDate = Nothing Then Return Date.Today
            Return clsCentreDetails.SupportExpiryDate.AddDays(2 * 7)
        End Get
    End Property

End Class
