''' <summary>
''' Supplies code and description lists for enrolment, session, absence, state and personnel
''' lookups, plus the string and integer code constants used to compare values elsewhere. Each
''' property getter builds a new List on every read, so callers may change the list they get without
''' affecting other callers. Entries come back in the order they are added. Two lists copy
''' dictionaries from the client library's CCSConstants, and the rest are written out here. Some of
''' those use the module's own constants, which keeps the codes shown to users the same as the codes
''' compared in code.
''' </summary>
Public Module modCCSMetadata
    ''' <summary>
    ''' Copies each library dictionary entry, key as ShortCode and value as Description, in the
    ''' dictionary's enumeration order.
    ''' </summary>
    Public ReadOnly Property GetEnrolmentArrangementType As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)
            For Each kvp As KeyValuePair(Of String, String) In VALLANOR.CCS.Client.Constants.CCSConstants.Enrolments.ArrangementTypes.All
                output.Add(New clsMetadataValue(kvp.Key, kvp.Value))
            Next
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Built the same way as the arrangement types, from the library's reasons dictionary.
    ''' </summary>
    Public ReadOnly Property GetReasonForPEAType As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)
            For Each kvp As KeyValuePair(Of String, String) In VALLANOR.CCS.Client.Constants.CCSConstants.Enrolments.ReasonsForPEA.All
                output.Add(New clsMetadataValue(kvp.Key, kvp.Value))
            Next
            Return output
        End Get
    End Property


    ''' <summary>
    ''' Eleven statuses. APPROV, CEASED and CONFIR come from constants below, so renaming one of
    ''' those constants changes both this list and any comparison against it. The rest are literals.
    ''' </summary>
    Public ReadOnly Property GetEnrolmentStatues As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(EnrolmentStatuesAPPROV, "Approved") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(EnrolmentStatuesCEASED, "Ceased") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(EnrolmentStatuesCONFIR, "Confirmed") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("DISPUT", "Disputed") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("MANUAL", "Manual Review") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("NOTAPP", "Not Approved") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("PENDEL", "Pending Eligibility") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("PENDIN", "Pending Confirmation") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("RECEIV", "Received") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("REJECT", "Rejected") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("WITHDR", "Withdrawn") : output.Add(metadataValue)

            Return output
        End Get
    End Property

    ''' <summary>
    ''' MANUAL, NOTAPP, RECEIV and WITHDR also appear in the enrolment status list with the same
    ''' text. A code alone does not say which list it came from, so look it up in the list that
    ''' matches its source.
    ''' </summary>
    Public ReadOnly Property GetSessionReportStatues As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("DISPTA", "Disputed After Payment") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("DISPTB", "Disputed Before Payment") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("MANUAL", "Manual Review") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("NOPROC", "Not to be Processed") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("PROCES", "Processed") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("NOTAPP", "Not Approved") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("REPLAC", "Replaced") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("RECEIV", "Received") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("WITHDR", "Withdrawn") : output.Add(metadataValue)

            Return output
        End Get
    End Property

    ''' <summary>
    ''' Codes come from NoticeTypeInitialNotice ("200A") and NoticeTypeSubsequentUpdate ("200D").
    ''' </summary>
    Public ReadOnly Property GetNoticeType As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(NoticeTypeInitialNotice, "Initial Notice") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(NoticeTypeSubsequentUpdate, "Subsequent Update") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Four reasons, all written as literals with no matching constants in this module.
    ''' </summary>
    Public ReadOnly Property GetReasonsForChange As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("ADMIN", "Administrative error") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("PARDIS", "Responding to parent dispute") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("GENAMD", "General Amendment") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("RE204C", "Responding to 204C") : output.Add(metadataValue)
            Return output
        End Get
    End Property


    ''' <summary>
    ''' Fifteen reasons. Eleven codes start with Z and four start with P; every P entry's text
    ''' begins "Prescribed - ".
    ''' </summary>
    Public ReadOnly Property GetAbsenceReasons As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("Z10001", "Child ill") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10002", "Individual caring for child is ill") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10003", "Partner of individual caring for child is ill") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10004", "Individual who lives with child is ill") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10005", "Child attending pre-school") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10006", "Pupil free day") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10007", "Court order or parenting order in place") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10008", "Local emergency – service closed") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10009", "Local emergency – unable to attend") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10010", "Local emergency – child’s carer does not wish child to attend") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10011", "Not immunised against particular infectious disease and absence during grace per") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("P10001", "Prescribed - Service has changed ownership") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("P10002", "Prescribed - Usual service closed and child attending different service under the same provider") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("P10003", "Prescribed - Enrolment ceased incorrectly") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("P10004", "Prescribed - Family tragedy") : output.Add(metadataValue)

            Return output
        End Get
    End Property


    ''' <summary>
    ''' All three codes come from the ACCSApplicationType constants, listed here in CERT, APPL,
    ''' NOACTN order rather than the order the constants are declared.
    ''' </summary>
    Public ReadOnly Property GetACCSApplicationType As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(ACCSApplicationTypeCERT, "Certificate") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(ACCSApplicationTypeAPPL, "Application") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(ACCSApplicationTypeNOACTN, "No action required") : output.Add(metadataValue)
            Return output
        End Get
    End Property


    ''' <summary>
    ''' The code SessionIndicatorRoutine ("R") is shown as "Regular". These single-letter indicators
    ''' are a separate code set from GetSessionType's CASUAL and ROUTIN.
    ''' </summary>
    Public ReadOnly Property GetSessionIndicator As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(SessionIndicatorRoutine, "Regular") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(SessionIndicatorCasual, "Casual") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(SessionIndicatorBoth, "Both") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' The Integer constants 1 and 2 are converted to the strings "1" and "2", which serve as both
    ''' code and description.
    ''' </summary>
    Public ReadOnly Property GetNumberOfWeeksCycle As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(CycleWeekNumber1, CycleWeekNumber1) : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(CycleWeekNumber2, CycleWeekNumber2) : output.Add(metadataValue)

            Return output
        End Get
    End Property

    ''' <summary>
    ''' Days run "1" for Monday to "7" for Sunday. This matches .NET DayOfWeek from Monday (1) to
    ''' Saturday (6), but Sunday is 0 in DayOfWeek and "7" here.
    ''' </summary>
    Public ReadOnly Property GetSessionDays As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("1", "Monday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("2", "Tuesday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("3", "Wednesday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("4", "Thursday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("5", "Friday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("6", "Saturday") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("7", "Sunday") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Eight state and territory abbreviations, returned in the order written rather than
    ''' alphabetically.
    ''' </summary>
    Public ReadOnly Property GetStates As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("SA", "South Australia") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("WA", "Western Australia") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("QLD", "Queensland") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("NT", "Northern Territory") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("TAS", "Tasmania") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("VIC", "Victoria") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("NSW", "New South Wales") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("ACT", "Australian Capital Territory") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Roles Z7 to Z22 are literals, and Other is added last from RoleOTher ("Z23"), so it always
    ''' ends the list.
    ''' </summary>
    Public ReadOnly Property GetPersonnelRoles As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue("Z7", "Chairperson") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z8", "Chief Executive Officer") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z9", "Child Care Service Director") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z10", "Company Director") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z11", "Company Financial Officer") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z12", "Company Secretary") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z13", "Coordinator") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z14", "Executive Officer") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z15", "General Manager") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z16", "Manager") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z17", "Nominated Supervisor") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z18", "Operator") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z19", "President") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z20", "Principal") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z21", "Program Manager") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue("Z22", "Treasurer") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(RoleOTher, "Other") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Codes come from UnitOfMessageHour ("HOUR") and UnitOfMessageSESSIO ("SESSIO").
    ''' </summary>
    Public ReadOnly Property GetsessionUnitOfMeasure As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(UnitOfMessageHour, "Per Hour") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(UnitOfMessageSESSIO, "Per Session") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Casual is listed before Routine; the codes are SessionTypeCasual ("CASUAL") and
    ''' SessionTypeRoutine ("ROUTIN").
    ''' </summary>
    Public ReadOnly Property GetSessionType As List(Of clsMetadataValue)
        Get
            Dim output As New List(Of clsMetadataValue)

            Dim metadataValue As New clsMetadataValue(SessionTypeCasual, "Casual") : output.Add(metadataValue)
            metadataValue = New clsMetadataValue(SessionTypeRoutine, "Routine") : output.Add(metadataValue)
            Return output
        End Get
    End Property

    ''' <summary>
    ''' Holds the same text as MessageResponseSUCCESS below.
    ''' </summary>
    Public Const EnrolmentSuccessStatus As String = "SUCCESS"

    ''' <summary>
    ''' Integers, unlike the other codes here, so they are converted when used as clsMetadataValue
    ''' strings.
    ''' </summary>
    Public Const CycleWeekNumber1 As Integer = 1
    Public Const CycleWeekNumber2 As Integer = 2

    ''' <summary>
    ''' Notice type codes shown by GetNoticeType.
    ''' </summary>
    Public Const NoticeTypeInitialNotice As String = "200A"
    Public Const NoticeTypeSubsequentUpdate As String = "200D"

    ''' <summary>
    ''' GetEnrolmentArrangementType reads its list from the library dictionary, not from these
    ''' constants.
    ''' </summary>
    Public Const ArrangementTypeCWA As String = "CWA"
    Public Const ArrangementTypeRA As String = "RA"
    Public Const ArrangementTypeOA As String = "OA"

    ''' <summary>
    ''' "MM" is month and "mm" would be minutes. "HH" is the 24-hour clock, so 3 pm is written as
    ''' 15:00:00.
    ''' </summary>
    Public Const ServiceDateFormat As String = "yyyy-MM-dd"
    Public Const ServiceTimeFormat As String = "HH:mm:ss"


    ''' <summary>
    ''' Single-letter session indicator codes used by GetSessionIndicator.
    ''' </summary>
    Public Const SessionIndicatorCasual As String = "C"
    Public Const SessionIndicatorBoth As String = "B"
    Public Const SessionIndicatorRoutine As String = "R"

    ''' <summary>
    ''' The routine code is six letters ("ROUTIN"), not the full word.
    ''' </summary>
    Public Const SessionTypeCasual As String = "CASUAL"
    Public Const SessionTypeRoutine As String = "ROUTIN"

    ''' <summary>
    ''' Unit codes used by GetsessionUnitOfMeasure; the session code is likewise cut to six letters.
    ''' </summary>
    Public Const UnitOfMessageSESSIO As String = "SESSIO"
    Public Const UnitOfMessageHour As String = "HOUR"

    ''' <summary>
    ''' The Other role code, added as the last entry of GetPersonnelRoles.
    ''' </summary>
    Public Const RoleOTher As String = "Z23"

    ''' <summary>
    ''' Application type codes used by GetACCSApplicationType.
    ''' </summary>
    Public Const ACCSApplicationTypeNOACTN As String = "NOACTN"
    Public Const ACCSApplicationTypeCERT As String = "CERT"
    Public Const ACCSApplicationTypeAPPL As String = "APPL"


    ''' <summary>
    ''' Only these three enrolment statuses have constants; the other eight exist as literals in
    ''' GetEnrolmentStatues.
    ''' </summary>
    Public Const EnrolmentStatuesCONFIR As String = "CONFIR"
    Public Const EnrolmentStatuesAPPROV As String = "APPROV"
    Public Const EnrolmentStatuesCEASED As String = "CEASED"

    ''' <summary>
    ''' None of the lookup lists above is built from these action codes.
    ''' </summary>
    Public Const SessionReportActionINIT As String = "INIT"
    Public Const SessionReportActionVARY As String = "VARY"
    Public Const SessionReportActionNOCHG As String = "NOCHG"
    Public Const SessionReportActionNOCARE As String = "NOCARE"

    ''' <summary>
    ''' Four response levels; the SUCCESS text matches EnrolmentSuccessStatus.
    ''' </summary>
    Public Const MessageResponseERROR As String = "ERROR"
    Public Const MessageResponseSUCCESS As String = "SUCCESS"
    Public Const MessageResponseWARNING As String = "WARNING"
    Public Const MessageResponseINFO As String = "INFO"


End Module
