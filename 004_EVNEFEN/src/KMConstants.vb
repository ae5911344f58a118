''' <summary>
''' Holds shared constants used across the program. These cover fee relief description texts, CCS
''' device-key registration days, the maximum CCS pre-school hours and a mail API key setting.
''' Nested classes group key strings for upload statuses, mail service types, centre settings and
''' CCMS settings. Two members gate uploads of attendances without signed hours against one fixed
''' cutoff date. AllowUploadAttendancesWithoutSignedHours is true only while today is before that
''' date. ShouldBlockUploadWithoutSignedHours converts a year-week string to its Monday through
''' clsYearWeekDates and blocks when that Monday falls on or after the cutoff. Both hold the same
''' date separately, so changing one means changing the other.
''' </summary>
Public MustInherit Class KMConstants

    Public Const ESTIMATED_FEE_RELIEF_DESCRIPTION As String = " ** Estimated Fee Relief"
    Public Const DO_NOT_ESTIMATE_FEE_RELIEF_REFERENCE As String = "(Do Not Estimate Fee Relief)"

    Public Const CCS_DEVICE_KEY_REGISTRATON_DAYS As Integer = 7

    Public Const SendGridApiKey As String = "YOUR_SENDGRID_API_KEY"

    Public Shared ReadOnly Property AllowUploadAttendancesWithoutSignedHours As Boolean
        Get
            Return Date.Today < New Date(2019, 1, 14)
        End Get
    End Property

    Public Shared Function ShouldBlockUploadWithoutSignedHours(yearWeek As String) As Boolean
        Dim ywMonday As Date = clsYearWeekDates.GetMondayDateFromYW(yearWeek)
        Return ywMonday >= New Date(2019, 1, 14)
    End Function

    Public Const CCS_MAX_PRE_SCHOOL_HOURS As Decimal = 36

    Public MustInherit Class AttendancesUploadStatuses
        Public Const ATTENDANCES_UPLOADED As String = "AttendancesUploaded"
        Public Const PAYMENT_RECEIVED As String = "PaymentReceived"
    End Class

    Public MustInherit Class MailServiceTypes
        Public Const SMTP_CLIENT As String = "MailService:Smtp"
        Public Const SEND_GRID_API As String = "MailService:SendGridApi"
        Public Const KM_SEND_GRID_API As String = "MailServices:KmSendGridApi"
    End Class

    Public MustInherit Class CentreSettingsKeys
        Public Const BCPPaymentsEnabled As String = "BCPPaymentsEnabled"
        Public Const KindyHubEnabled As String = "KindyHubEnabled"
        Public Const EarlyWorksEnabled As String = "EarlyWorksEnabled"
        Public Const CCSStartWeek As String = "CCSStartWeek"
        Public Const YearWeekOptionForPaymentGateways As String = "YearWeekOptionForPaymentGateways"
        Public Const Bpay As String = "BPay"
        Public Const MultiCentreSpreadsheet As String = "MultiCentreSpreadsheet"
        Public Const DisplayStateFunding As String = "DisplayStateFunding"
        Public Const EnableThirdPartyPayments As String = "EnableThirdPartyPayments"
    End Class

    Public MustInherit Class CCMSSettingsKeys
        Public Const SourceSystemCode As String = "CCMS_SourceSystemCode"
        Public Const UserName As String = "CCMS_UserName"
        Public Const Password As String = "CCMS_Password"
    End Class

End Class
