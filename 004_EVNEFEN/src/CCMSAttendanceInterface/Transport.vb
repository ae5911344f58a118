' Defines two XML-serializable data classes in the Centrelink interface namespace. Attendance is
' the outgoing weekly care report: fees, charged hours, claimed counts, the entitlement figures
' worked out for several subsidy schemes, authorising people, and arrays of Session and Payment
' entries. ReceivedAttendance is the receipt: a return code, error and message, plus four
' identifier properties whose names and types match four properties of Attendance. Every property
' is a plain get/set over a private field with no validation, so the only state is those fields
' and no call order is required. The one exception is the optional numeric and date values: each
' needs its Specified flag set to True before serialization will write it.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace CCMSAttendanceInterface
    ''' <summary>
    ''' A reciept recived from Centrelink
    ''' </summary>
    <Serializable>
    <GeneratedCode("System.Xml", "4.6.1064.2")>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://facsia.gov.au/interfaces")>
    Public Class ReceivedAttendance

        ''' <summary>
        ''' A receipt keeps all of its values as strings, with no Specified flags, so any member
        ''' left as Nothing is simply left out of the XML. That covers ReturnCode as well, which
        ''' holds integer text rather than a number, so no receipt element can hit a numeric
        ''' conversion here.
        ''' </summary>
        Private returnCodeField As String

        ''' <summary>
        ''' Backing store for ReturnError. It stays Nothing unless a ReturnError element was read or
        ''' a caller assigned it.
        ''' </summary>
        Private returnErrorField As String

        ''' <summary>
        ''' Backing store for ReturnMessage. Like the other receipt strings, it is written to XML
        ''' only when it is not Nothing.
        ''' </summary>
        Private returnMessageField As String

        ''' <summary>
        ''' Receipt copy of the approval identifier. It has the same name as CCBApprovalId on
        ''' Attendance, so a caller can compare the two directly as strings.
        ''' </summary>
        Private cCBApprovalIdField As String

        ''' <summary>
        ''' Receipt copy of the attendance identifier. It pairs with Attendance.FaCSIAAttendanceId
        ''' and is kept as text, so leading zeros and non-digit characters survive unchanged.
        ''' </summary>
        Private faCSIAAttendanceIdField As String

        ''' <summary>
        ''' Receipt copy of the enrolment identifier. It mirrors Attendance.FaCSIAEnrolmentId in
        ''' both name and type.
        ''' </summary>
        Private faCSIAEnrolmentIdField As String

        ''' <summary>
        ''' Receipt copy of the provider's own reference. It matches
        ''' Attendance.ServiceProviderAttendanceReference by name.
        ''' </summary>
        Private serviceProviderAttendanceReferenceField As String

        ''' <summary>
        ''' The integer DataType makes the serializer treat this String as xs:integer, which has no
        ''' size limit. A code such as "123456789012345678901" is longer than a Long can hold, yet
        ''' it still round-trips here. Callers that need a number must parse it themselves and
        ''' handle Nothing when the element is missing.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property ReturnCode() As String
            Get
                ' Returns the raw text exactly as read or assigned. Nothing is trimmed or
                ' converted to a number.
                Return Me.returnCodeField
            End Get
            Set(ByVal value As String)
                ' Stores the value without checking it. A non-numeric string is accepted here and
                ' only matters when the object is serialized against the integer type.
                Me.returnCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Free-text error carried by the receipt. It has no DataType, so it is written as an
        ''' ordinary string element when it is not Nothing.
        ''' </summary>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set(ByVal value As String)
                Me.returnErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' Free-text message carried by the receipt. It has no link in code to ReturnCode or
        ''' ReturnError, so any consistency between them is up to the callers.
        ''' </summary>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set(ByVal value As String)
                Me.returnMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name comes from the property name. Renaming this property changes the XML
        ''' element and stops incoming values from binding.
        ''' </summary>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set(ByVal value As String)
                Me.cCBApprovalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' This identifier is plain text with no DataType. Its element name follows the property
        ''' name, so it must stay spelled exactly as it is.
        ''' </summary>
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set(ByVal value As String)
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Enrolment identifier on the receipt. It is a string with the same property name as on
        ''' Attendance.
        ''' </summary>
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set(ByVal value As String)
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Provider reference echoed on the receipt. It is held as text with no format checks.
        ''' </summary>
        Public Property ServiceProviderAttendanceReference() As String
            Get
                Return Me.serviceProviderAttendanceReferenceField
            End Get
            Set(ByVal value As String)
                Me.serviceProviderAttendanceReferenceField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' A report issued to Centrelink for requesting payment for care
    ''' </summary>
    <Serializable>
    <GeneratedCode("System.Xml", "4.6.1064.2")>
    <DebuggerStepThrough()>
    <DesignerCategory("code")>
    <XmlType(Namespace:="http://facsia.gov.au/interfaces")>
    Public Class Attendance

        ''' <summary>
        ''' Attendance fields fall into two shapes. Strings and arrays are omitted from the XML when
        ''' Nothing. Decimal and Date values cannot be Nothing, so most of them are paired with a
        ''' Boolean flag that decides whether the element is written at all.
        ''' </summary>
        Private cCBApprovalIdField As String

        Private faCSIAEnrolmentIdField As String

        Private faCSIAAttendanceIdField As String

        Private serviceProviderAttendanceReferenceField As String

        ''' <summary>
        ''' Batch number kept as a string, so any formatting the caller gives it is written exactly
        ''' as is.
        ''' </summary>
        Private serviceProviderAttendanceBatchNumberField As String

        ''' <summary>
        ''' The week-ending date has no Specified flag, so its element is always written. If it is
        ''' never assigned, it holds the minimum Date value, and that value is what gets sent.
        ''' </summary>
        Private weekEndingField As Date

        ''' <summary>
        ''' Standard-hours fee amount. It is only written to XML when
        ''' feeForChargedStandardHoursFieldSpecified is True.
        ''' </summary>
        Private feeForChargedStandardHoursField As Decimal

        ''' <summary>
        ''' Presence flag for the standard-hours fee. It starts False, so a fee that is set without
        ''' also setting this flag is silently left out.
        ''' </summary>
        Private feeForChargedStandardHoursFieldSpecified As Boolean

        ''' <summary>
        ''' Non-standard-hours fee amount, governed by the flag on the next field.
        ''' </summary>
        Private feeForChargedNonStandardHoursField As Decimal

        ''' <summary>
        ''' Presence flag for the non-standard-hours fee. It is False by default.
        ''' </summary>
        Private feeForChargedNonStandardHoursFieldSpecified As Boolean

        ''' <summary>
        ''' Unlike the two fee fields above, this fee total has no presence flag. It is always
        ''' written, and it defaults to 0 when never assigned.
        ''' </summary>
        Private feeForAllChargedHoursField As Decimal

        ''' <summary>
        ''' Total fee, always written and 0 unless assigned. No code here sums it from the other fee
        ''' fields, so keeping the figures consistent is up to the caller.
        ''' </summary>
        Private totalFeeField As Decimal

        ''' <summary>
        ''' Charged hours are held as text with no DataType, so the string is sent exactly as given,
        ''' for example "37.5".
        ''' </summary>
        Private chargedStandardHoursField As String

        Private chargedNonStandardHoursField As String

        ''' <summary>
        ''' Reason text for an entitlement increase. It is omitted from the XML when Nothing.
        ''' </summary>
        Private increaseEntitlementReasonField As String

        Private increaseHoursReasonField As String

        ''' <summary>
        ''' Absence count held as text. The property is tagged as xs:integer.
        ''' </summary>
        Private numberofAbsencesField As String

        ''' <summary>
        ''' Claimed 24-hour care periods, held as text and tagged as xs:integer on the property.
        ''' </summary>
        Private claimedPeriodsOf24HourCareField As String

        ''' <summary>
        ''' Hours charged under the JFA scheme are strings, like the general charged hours.
        ''' </summary>
        Private chargedJFAStandardHoursField As String

        Private chargedJFANonStandardHoursField As String

        ''' <summary>
        ''' JFA fee values follow the same value-plus-flag pairing as the general fee fields. Each
        ''' amount is sent only when its flag is True.
        ''' </summary>
        Private feeForChargedJFAStandardHoursField As Decimal

        Private feeForChargedJFAStandardHoursFieldSpecified As Boolean

        Private feeForChargedJFANonStandardHoursField As Decimal

        Private feeForChargedJFANonStandardHoursFieldSpecified As Boolean

        ''' <summary>
        ''' Unlike the general fee total, the JFA fee total does have a presence flag, so it can be
        ''' left out entirely.
        ''' </summary>
        Private feeForAllChargedJFAHoursField As Decimal

        Private feeForAllChargedJFAHoursFieldSpecified As Boolean

        ''' <summary>
        ''' School-child marker kept as a free string. No allowed values are enforced here.
        ''' </summary>
        Private cCBSchoolChildField As String

        ''' <summary>
        ''' Claimed multiple-child count, held as text and tagged as xs:integer on its property.
        ''' </summary>
        Private claimedMultipleChildCountField As String

        Private nominatedHoursField As String

        ''' <summary>
        ''' The status fields here are plain strings. No enumeration limits the values they may
        ''' hold.
        ''' </summary>
        Private attendanceStatusField As String

        Private cCBPaymentStatusField As String

        Private jFAPaymentStatusField As String

        Private centrelinkInterfaceStatusField As String

        ''' <summary>
        ''' From here on, CCB, JFA, CCR and nanny money amounts each sit beside a Boolean presence
        ''' flag. Each flag must be set for its amount to appear in the XML.
        ''' </summary>
        Private cCBTotalFeeReductionField As Decimal

        Private cCBTotalFeeReductionFieldSpecified As Boolean

        Private cCBAdjustmentsField As Decimal

        Private cCBAdjustmentsFieldSpecified As Boolean

        Private cCBPayToServiceField As Decimal

        Private cCBPayToServiceFieldSpecified As Boolean

        Private jFATotalEntitlementField As Decimal

        Private jFATotalEntitlementFieldSpecified As Boolean

        Private jFAPayToServiceField As Decimal

        Private jFAPayToServiceFieldSpecified As Boolean

        Private jFAAdjustmentsField As Decimal

        Private jFAAdjustmentsFieldSpecified As Boolean

        ''' <summary>
        ''' Recovery, hours, type and method values for CCB are strings, written only when not
        ''' Nothing.
        ''' </summary>
        Private cCBRecoveryField As String

        Private cCBTotalHoursField As String

        Private jFATotalHoursField As String

        Private cCBTypeField As String

        Private cCBMethodField As String

        ''' <summary>
        ''' Percentage held as a Decimal. No code here scales or range-checks it, so it is written
        ''' exactly as stored once its flag is True.
        ''' </summary>
        Private cCBPercentageField As Decimal

        Private cCBPercentageFieldSpecified As Boolean

        Private cCBStandardHoursFeeReductionField As Decimal

        Private cCBStandardHoursFeeReductionFieldSpecified As Boolean

        Private cCBNonStandardHoursFeeReductionField As Decimal

        Private cCBNonStandardHoursFeeReductionFieldSpecified As Boolean

        ''' <summary>
        ''' CCB standard and non-standard hours are strings, separate from the Decimal fee
        ''' reductions paired with flags above.
        ''' </summary>
        Private cCBStandardHoursField As String

        Private cCBNonStandardHoursField As String

        ''' <summary>
        ''' CCB calculation details and ineligibility fields are free text. They are omitted when
        ''' Nothing.
        ''' </summary>
        Private cCBCalculationDetailsField As String

        Private cCBIneligibleField As String

        Private cCBIneligibleReasonField As String

        ''' <summary>
        ''' CCB LDC part-time rate, paired with a presence flag like the other optional Decimals.
        ''' </summary>
        Private cCBLDCPartTimeRateField As Decimal

        Private cCBLDCPartTimeRateFieldSpecified As Boolean

        ''' <summary>
        ''' Paid absences, 24-hour periods and child count are held as text. Their properties tag
        ''' them as xs:integer.
        ''' </summary>
        Private cCBNumberofAbsencesPaidField As String

        Private cCBPeriodof24HourCarePaidField As String

        Private cCBMultipleChildCountField As String

        ''' <summary>
        ''' JFA standard and non-standard entitlements are Decimals, each with its own presence
        ''' flag.
        ''' </summary>
        Private jFAStandardHoursEntitlementField As Decimal

        Private jFAStandardHoursEntitlementFieldSpecified As Boolean

        Private jFANonStandardHoursEntitlementField As Decimal

        Private jFANonStandardHoursEntitlementFieldSpecified As Boolean

        Private jFAStandardHoursField As String

        Private jFANonStandardHoursField As String

        Private jFACalculationDetailsField As String

        Private jFAIneligibleField As String

        Private jFAIneligibleReasonField As String

        ''' <summary>
        ''' Year-to-date absences count as text, tagged xs:integer on the property.
        ''' </summary>
        Private yTDAbsencesField As String

        ''' <summary>
        ''' JFA total fee, written only when the flag that follows is True.
        ''' </summary>
        Private totalJFAFeeField As Decimal

        Private totalJFAFeeFieldSpecified As Boolean

        ''' <summary>
        ''' Service exemption marker as a free string.
        ''' </summary>
        Private serviceExemptField As String

        ''' <summary>
        ''' Processed date with a presence flag. Its property has no DataType, so when written it
        ''' includes the time of day.
        ''' </summary>
        Private centrelinkProcessedDateField As Date

        Private centrelinkProcessedDateFieldSpecified As Boolean

        ''' <summary>
        ''' Cancellation-received date, flagged for presence the same way and also written with the
        ''' time of day.
        ''' </summary>
        Private cancellationReceivedField As Date

        Private cancellationReceivedFieldSpecified As Boolean

        ''' <summary>
        ''' CCR values repeat the CCB pattern: Decimal amounts each paired with a flag, and strings
        ''' for method, status and details.
        ''' </summary>
        Private cCRAdjustmentsField As Decimal

        Private cCRAdjustmentsFieldSpecified As Boolean

        Private cCRCalculationDetailsField As String

        Private cCRIneligibleField As String

        Private cCRIneligibleReasonField As String

        Private cCRMethodField As String

        Private cCRPayToServiceField As Decimal

        Private cCRPayToServiceFieldSpecified As Boolean

        Private cCRPaymentStatusField As String

        Private cCRTotalFeeReductionField As Decimal

        Private cCRTotalFeeReductionFieldSpecified As Boolean

        ''' <summary>
        ''' Identifiers and names of the people who authorised creation and cancellation, all held
        ''' as text.
        ''' </summary>
        Private createAuthorisedPersonFirstNameField As String

        Private createAuthorisedPersonIdField As String

        Private createAuthorisedPersonLastNameField As String

        Private cancelAuthorisedPersonFirstNameField As String

        Private cancelAuthorisedPersonIdField As String

        Private cancelAuthorisedPersonLastNameField As String

        ''' <summary>
        ''' Recovery plan date, flagged for presence. Its property restricts it to the date part
        ''' only.
        ''' </summary>
        Private recoveryPlanDateField As Date

        Private recoveryPlanDateFieldSpecified As Boolean

        ''' <summary>
        ''' Nanny-related values: strings for identifiers, hours and status, and flagged Decimals
        ''' for percentage, pay and adjustments.
        ''' </summary>
        Private nannyActivityIdField As String

        Private nannyTotalHoursField As String

        Private nannySubsidyPercentageField As Decimal

        Private nannySubsidyPercentageFieldSpecified As Boolean

        Private nannyPayToServiceField As Decimal

        Private nannyPayToServiceFieldSpecified As Boolean

        Private nannyAdujustmentsField As Decimal

        Private nannyAdujustmentsFieldSpecified As Boolean

        Private nannySubsidyPaymentStatusField As String

        Private nannySubsidyIneligibleField As String

        Private nannyCalculationDetailsField As String

        ''' <summary>
        ''' Certified hourly rates, standard and non-standard, each with its own presence flag.
        ''' </summary>
        Private certifiedStandardHourlyRateField As Decimal

        Private certifiedStandardHourlyRateFieldSpecified As Boolean

        Private certifiedNonStandardHourlyRateField As Decimal

        Private certifiedNonStandardHourlyRateFieldSpecified As Boolean

        ''' <summary>
        ''' Session entries for this report. The field is Nothing until assigned or read from XML.
        ''' </summary>
        Private listOfSessionsField() As Session

        ''' <summary>
        ''' Payment entries for this report. The field is Nothing until assigned or read from XML.
        ''' </summary>
        Private listOfPaymentsField() As Payment

        ''' <summary>
        ''' The first four identifiers carry the same names as on ReceivedAttendance. The element
        ''' name of each follows the property name.
        ''' </summary>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set(ByVal value As String)
                Me.cCBApprovalIdField = value
            End Set
        End Property

        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set(ByVal value As String)
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property

        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set(ByVal value As String)
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property

        Public Property ServiceProviderAttendanceReference() As String
            Get
                Return Me.serviceProviderAttendanceReferenceField
            End Get
            Set(ByVal value As String)
                Me.serviceProviderAttendanceReferenceField = value
            End Set
        End Property

        ''' <summary>
        ''' Batch number as text, omitted from the XML when Nothing.
        ''' </summary>
        Public Property ServiceProviderAttendanceBatchNumber() As String
            Get
                Return Me.serviceProviderAttendanceBatchNumberField
            End Get
            Set(ByVal value As String)
                Me.serviceProviderAttendanceBatchNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' The date DataType writes only the calendar date. A value that carries a time such as
        ''' 17:30 loses that time on the way out, and reading it back gives midnight.
        ''' </summary>
        <XmlElement(DataType:="date")>
        Public Property WeekEnding() As Date
            Get
                ' Returns the stored Date. If the value was never assigned, this is the minimum
                ' Date rather than Nothing.
                Return Me.weekEndingField
            End Get
            Set(ByVal value As Date)
                Me.weekEndingField = value
            End Set
        End Property

        ''' <summary>
        ''' The value alone does not control output. FeeForChargedStandardHoursSpecified decides
        ''' whether this element is written.
        ''' </summary>
        Public Property FeeForChargedStandardHours() As Decimal
            Get
                Return Me.feeForChargedStandardHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForChargedStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by its
        ''' Specified name to decide on output, and sets it True when it reads the element back. For
        ''' example, assigning 125.50 to the fee but leaving this flag False produces no fee
        ''' element.
        ''' </summary>
        <XmlIgnore()>
        Public Property FeeForChargedStandardHoursSpecified() As Boolean
            Get
                ' Returns False on a new object, and stays False after reading XML that lacks the
                ' element.
                Return Me.feeForChargedStandardHoursFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting this to False suppresses the element even when the stored fee is
                ' non-zero.
                Me.feeForChargedStandardHoursFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with FeeForChargedNonStandardHoursSpecified, which must be True for the value to
        ''' be sent.
        ''' </summary>
        Public Property FeeForChargedNonStandardHours() As Decimal
            Get
                Return Me.feeForChargedNonStandardHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForChargedNonStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the non-standard-hours fee. It is excluded from the XML and used only
        ''' to decide on output.
        ''' </summary>
        <XmlIgnore()>
        Public Property FeeForChargedNonStandardHoursSpecified() As Boolean
            Get
                Return Me.feeForChargedNonStandardHoursFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.feeForChargedNonStandardHoursFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' There is no matching Specified property, so this element is written on every
        ''' serialization. A value of 0 is sent when nothing was assigned.
        ''' </summary>
        Public Property FeeForAllChargedHours() As Decimal
            Get
                Return Me.feeForAllChargedHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForAllChargedHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Always serialized, just like FeeForAllChargedHours. Callers wanting to omit it have no
        ''' flag to clear.
        ''' </summary>
        Public Property TotalFee() As Decimal
            Get
                Return Me.totalFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.totalFeeField = value
            End Set
        End Property

        ''' <summary>
        ''' Hours as text. There is no DataType, so a value like "10.25" is sent unchanged.
        ''' </summary>
        Public Property ChargedStandardHours() As String
            Get
                Return Me.chargedStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.chargedStandardHoursField = value
            End Set
        End Property

        Public Property ChargedNonStandardHours() As String
            Get
                Return Me.chargedNonStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.chargedNonStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Reason strings with no DataType, omitted when Nothing.
        ''' </summary>
        Public Property IncreaseEntitlementReason() As String
            Get
                Return Me.increaseEntitlementReasonField
            End Get
            Set(ByVal value As String)
                Me.increaseEntitlementReasonField = value
            End Set
        End Property

        Public Property IncreaseHoursReason() As String
            Get
                Return Me.increaseHoursReasonField
            End Get
            Set(ByVal value As String)
                Me.increaseHoursReasonField = value
            End Set
        End Property

        ''' <summary>
        ''' Count held as String but typed xs:integer. This avoids numeric overflow, but a caller
        ''' comparing it numerically has to parse it first.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property NumberofAbsences() As String
            Get
                Return Me.numberofAbsencesField
            End Get
            Set(ByVal value As String)
                Me.numberofAbsencesField = value
            End Set
        End Property

        ''' <summary>
        ''' Claimed 24-hour periods, held as integer text. Nothing leaves the element out.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property ClaimedPeriodsOf24HourCare() As String
            Get
                Return Me.claimedPeriodsOf24HourCareField
            End Get
            Set(ByVal value As String)
                Me.claimedPeriodsOf24HourCareField = value
            End Set
        End Property

        ''' <summary>
        ''' JFA charged hours as text. They have no presence flag because Nothing already means
        ''' absent.
        ''' </summary>
        Public Property ChargedJFAStandardHours() As String
            Get
                Return Me.chargedJFAStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.chargedJFAStandardHoursField = value
            End Set
        End Property

        Public Property ChargedJFANonStandardHours() As String
            Get
                Return Me.chargedJFANonStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.chargedJFANonStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' JFA standard-hours fee. It needs FeeForChargedJFAStandardHoursSpecified set to True to
        ''' appear.
        ''' </summary>
        Public Property FeeForChargedJFAStandardHours() As Decimal
            Get
                Return Me.feeForChargedJFAStandardHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForChargedJFAStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the JFA standard-hours fee. It is not serialized itself.
        ''' </summary>
        <XmlIgnore()>
        Public Property FeeForChargedJFAStandardHoursSpecified() As Boolean
            Get
                Return Me.feeForChargedJFAStandardHoursFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.feeForChargedJFAStandardHoursFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' JFA non-standard-hours fee, controlled by the flag that follows.
        ''' </summary>
        Public Property FeeForChargedJFANonStandardHours() As Decimal
            Get
                Return Me.feeForChargedJFANonStandardHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForChargedJFANonStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the JFA non-standard-hours fee.
        ''' </summary>
        <XmlIgnore()>
        Public Property FeeForChargedJFANonStandardHoursSpecified() As Boolean
            Get
                Return Me.feeForChargedJFANonStandardHoursFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.feeForChargedJFANonStandardHoursFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' JFA fee total. Unlike FeeForAllChargedHours, it is written only when its Specified flag
        ''' is True.
        ''' </summary>
        Public Property FeeForAllChargedJFAHours() As Decimal
            Get
                Return Me.feeForAllChargedJFAHoursField
            End Get
            Set(ByVal value As Decimal)
                Me.feeForAllChargedJFAHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the JFA fee total, False by default.
        ''' </summary>
        <XmlIgnore()>
        Public Property FeeForAllChargedJFAHoursSpecified() As Boolean
            Get
                Return Me.feeForAllChargedJFAHoursFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.feeForAllChargedJFAHoursFieldSpecified = value
            End Set
        End Property

        Public Property CCBSchoolChild() As String
            Get
                Return Me.cCBSchoolChildField
            End Get
            Set(ByVal value As String)
                Me.cCBSchoolChildField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed text. A value such as "3" is written as is, and no range check is applied
        ''' here.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property ClaimedMultipleChildCount() As String
            Get
                Return Me.claimedMultipleChildCountField
            End Get
            Set(ByVal value As String)
                Me.claimedMultipleChildCountField = value
            End Set
        End Property

        ''' <summary>
        ''' Nominated hours as a plain string with no DataType.
        ''' </summary>
        Public Property NominatedHours() As String
            Get
                Return Me.nominatedHoursField
            End Get
            Set(ByVal value As String)
                Me.nominatedHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Status strings are passed through untouched. No code here changes them in response to
        ''' other fields.
        ''' </summary>
        Public Property AttendanceStatus() As String
            Get
                Return Me.attendanceStatusField
            End Get
            Set(ByVal value As String)
                Me.attendanceStatusField = value
            End Set
        End Property

        Public Property CCBPaymentStatus() As String
            Get
                Return Me.cCBPaymentStatusField
            End Get
            Set(ByVal value As String)
                Me.cCBPaymentStatusField = value
            End Set
        End Property

        Public Property JFAPaymentStatus() As String
            Get
                Return Me.jFAPaymentStatusField
            End Get
            Set(ByVal value As String)
                Me.jFAPaymentStatusField = value
            End Set
        End Property

        Public Property CentrelinkInterfaceStatus() As String
            Get
                Return Me.centrelinkInterfaceStatusField
            End Get
            Set(ByVal value As String)
                Me.centrelinkInterfaceStatusField = value
            End Set
        End Property

        ''' <summary>
        ''' CCB fee reduction. It appears only when CCBTotalFeeReductionSpecified is True.
        ''' </summary>
        Public Property CCBTotalFeeReduction() As Decimal
            Get
                Return Me.cCBTotalFeeReductionField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBTotalFeeReductionField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the CCB fee reduction. The serializer sets it on reading when the
        ''' element is present.
        ''' </summary>
        <XmlIgnore()>
        Public Property CCBTotalFeeReductionSpecified() As Boolean
            Get
                Return Me.cCBTotalFeeReductionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBTotalFeeReductionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCB adjustments amount. It is controlled by CCBAdjustmentsSpecified.
        ''' </summary>
        Public Property CCBAdjustments() As Decimal
            Get
                Return Me.cCBAdjustmentsField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBAdjustmentsField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBAdjustmentsSpecified() As Boolean
            Get
                Return Me.cCBAdjustmentsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBAdjustmentsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCB amount paid to the service. It is sent only with its flag set.
        ''' </summary>
        Public Property CCBPayToService() As Decimal
            Get
                Return Me.cCBPayToServiceField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBPayToServiceField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBPayToServiceSpecified() As Boolean
            Get
                Return Me.cCBPayToServiceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBPayToServiceFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' JFA entitlement total, paired with JFATotalEntitlementSpecified.
        ''' </summary>
        Public Property JFATotalEntitlement() As Decimal
            Get
                Return Me.jFATotalEntitlementField
            End Get
            Set(ByVal value As Decimal)
                Me.jFATotalEntitlementField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property JFATotalEntitlementSpecified() As Boolean
            Get
                Return Me.jFATotalEntitlementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.jFATotalEntitlementFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' JFA amount paid to the service, paired with its flag.
        ''' </summary>
        Public Property JFAPayToService() As Decimal
            Get
                Return Me.jFAPayToServiceField
            End Get
            Set(ByVal value As Decimal)
                Me.jFAPayToServiceField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property JFAPayToServiceSpecified() As Boolean
            Get
                Return Me.jFAPayToServiceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.jFAPayToServiceFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' JFA adjustments amount, paired with its flag.
        ''' </summary>
        Public Property JFAAdjustments() As Decimal
            Get
                Return Me.jFAAdjustmentsField
            End Get
            Set(ByVal value As Decimal)
                Me.jFAAdjustmentsField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property JFAAdjustmentsSpecified() As Boolean
            Get
                Return Me.jFAAdjustmentsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.jFAAdjustmentsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCB recovery, hours, type and method are strings with no DataType.
        ''' </summary>
        Public Property CCBRecovery() As String
            Get
                Return Me.cCBRecoveryField
            End Get
            Set(ByVal value As String)
                Me.cCBRecoveryField = value
            End Set
        End Property

        Public Property CCBTotalHours() As String
            Get
                Return Me.cCBTotalHoursField
            End Get
            Set(ByVal value As String)
                Me.cCBTotalHoursField = value
            End Set
        End Property

        Public Property JFATotalHours() As String
            Get
                Return Me.jFATotalHoursField
            End Get
            Set(ByVal value As String)
                Me.jFATotalHoursField = value
            End Set
        End Property

        Public Property CCBType() As String
            Get
                Return Me.cCBTypeField
            End Get
            Set(ByVal value As String)
                Me.cCBTypeField = value
            End Set
        End Property

        Public Property CCBMethod() As String
            Get
                Return Me.cCBMethodField
            End Get
            Set(ByVal value As String)
                Me.cCBMethodField = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal percentage sent as stored. It needs CCBPercentageSpecified to be True.
        ''' </summary>
        Public Property CCBPercentage() As Decimal
            Get
                Return Me.cCBPercentageField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBPercentageField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBPercentageSpecified() As Boolean
            Get
                Return Me.cCBPercentageFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBPercentageFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCB standard-hours fee reduction, optional through its Specified flag.
        ''' </summary>
        Public Property CCBStandardHoursFeeReduction() As Decimal
            Get
                Return Me.cCBStandardHoursFeeReductionField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBStandardHoursFeeReductionField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBStandardHoursFeeReductionSpecified() As Boolean
            Get
                Return Me.cCBStandardHoursFeeReductionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBStandardHoursFeeReductionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCB non-standard-hours fee reduction, optional through its Specified flag.
        ''' </summary>
        Public Property CCBNonStandardHoursFeeReduction() As Decimal
            Get
                Return Me.cCBNonStandardHoursFeeReductionField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBNonStandardHoursFeeReductionField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBNonStandardHoursFeeReductionSpecified() As Boolean
            Get
                Return Me.cCBNonStandardHoursFeeReductionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBNonStandardHoursFeeReductionFieldSpecified = value
            End Set
        End Property

        Public Property CCBStandardHours() As String
            Get
                Return Me.cCBStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.cCBStandardHoursField = value
            End Set
        End Property

        Public Property CCBNonStandardHours() As String
            Get
                Return Me.cCBNonStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.cCBNonStandardHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Calculation details as free text. It may be long, and it is written only when not
        ''' Nothing.
        ''' </summary>
        Public Property CCBCalculationDetails() As String
            Get
                Return Me.cCBCalculationDetailsField
            End Get
            Set(ByVal value As String)
                Me.cCBCalculationDetailsField = value
            End Set
        End Property

        Public Property CCBIneligible() As String
            Get
                Return Me.cCBIneligibleField
            End Get
            Set(ByVal value As String)
                Me.cCBIneligibleField = value
            End Set
        End Property

        Public Property CCBIneligibleReason() As String
            Get
                Return Me.cCBIneligibleReasonField
            End Get
            Set(ByVal value As String)
                Me.cCBIneligibleReasonField = value
            End Set
        End Property

        ''' <summary>
        ''' CCB LDC part-time rate, sent only when its flag is True.
        ''' </summary>
        Public Property CCBLDCPartTimeRate() As Decimal
            Get
                Return Me.cCBLDCPartTimeRateField
            End Get
            Set(ByVal value As Decimal)
                Me.cCBLDCPartTimeRateField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCBLDCPartTimeRateSpecified() As Boolean
            Get
                Return Me.cCBLDCPartTimeRateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCBLDCPartTimeRateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Paid absences as integer text. Nothing omits the element.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property CCBNumberofAbsencesPaid() As String
            Get
                Return Me.cCBNumberofAbsencesPaidField
            End Get
            Set(ByVal value As String)
                Me.cCBNumberofAbsencesPaidField = value
            End Set
        End Property

        <XmlElement(DataType:="integer")>
        Public Property CCBPeriodof24HourCarePaid() As String
            Get
                Return Me.cCBPeriodof24HourCarePaidField
            End Get
            Set(ByVal value As String)
                Me.cCBPeriodof24HourCarePaidField = value
            End Set
        End Property

        <XmlElement(DataType:="integer")>
        Public Property CCBMultipleChildCount() As String
            Get
                Return Me.cCBMultipleChildCountField
            End Get
            Set(ByVal value As String)
                Me.cCBMultipleChildCountField = value
            End Set
        End Property

        ''' <summary>
        ''' JFA entitlements, each controlled by its own Specified flag.
        ''' </summary>
        Public Property JFAStandardHoursEntitlement() As Decimal
            Get
                Return Me.jFAStandardHoursEntitlementField
            End Get
            Set(ByVal value As Decimal)
                Me.jFAStandardHoursEntitlementField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property JFAStandardHoursEntitlementSpecified() As Boolean
            Get
                Return Me.jFAStandardHoursEntitlementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.jFAStandardHoursEntitlementFieldSpecified = value
            End Set
        End Property

        Public Property JFANonStandardHoursEntitlement() As Decimal
            Get
                Return Me.jFANonStandardHoursEntitlementField
            End Get
            Set(ByVal value As Decimal)
                Me.jFANonStandardHoursEntitlementField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property JFANonStandardHoursEntitlementSpecified() As Boolean
            Get
                Return Me.jFANonStandardHoursEntitlementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.jFANonStandardHoursEntitlementFieldSpecified = value
            End Set
        End Property

        Public Property JFAStandardHours() As String
            Get
                Return Me.jFAStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.jFAStandardHoursField = value
            End Set
        End Property

        Public Property JFANonStandardHours() As String
            Get
                Return Me.jFANonStandardHoursField
            End Get
            Set(ByVal value As String)
                Me.jFANonStandardHoursField = value
            End Set
        End Property

        Public Property JFACalculationDetails() As String
            Get
                Return Me.jFACalculationDetailsField
            End Get
            Set(ByVal value As String)
                Me.jFACalculationDetailsField = value
            End Set
        End Property

        Public Property JFAIneligible() As String
            Get
                Return Me.jFAIneligibleField
            End Get
            Set(ByVal value As String)
                Me.jFAIneligibleField = value
            End Set
        End Property

        Public Property JFAIneligibleReason() As String
            Get
                Return Me.jFAIneligibleReasonField
            End Get
            Set(ByVal value As String)
                Me.jFAIneligibleReasonField = value
            End Set
        End Property

        ''' <summary>
        ''' Year-to-date absences, held as text and typed xs:integer.
        ''' </summary>
        <XmlElement(DataType:="integer")>
        Public Property YTDAbsences() As String
            Get
                Return Me.yTDAbsencesField
            End Get
            Set(ByVal value As String)
                Me.yTDAbsencesField = value
            End Set
        End Property

        ''' <summary>
        ''' JFA total fee, optional through TotalJFAFeeSpecified.
        ''' </summary>
        Public Property TotalJFAFee() As Decimal
            Get
                Return Me.totalJFAFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.totalJFAFeeField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property TotalJFAFeeSpecified() As Boolean
            Get
                Return Me.totalJFAFeeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalJFAFeeFieldSpecified = value
            End Set
        End Property

        Public Property ServiceExempt() As String
            Get
                Return Me.serviceExemptField
            End Get
            Set(ByVal value As String)
                Me.serviceExemptField = value
            End Set
        End Property

        ''' <summary>
        ''' With no DataType, this Date is written with both date and time, unlike WeekEnding and
        ''' RecoveryPlanDate.
        ''' </summary>
        Public Property CentrelinkProcessedDate() As Date
            Get
                Return Me.centrelinkProcessedDateField
            End Get
            Set(ByVal value As Date)
                Me.centrelinkProcessedDateField = value
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the processed date. While it is False, the minimum-Date default is
        ''' never sent.
        ''' </summary>
        <XmlIgnore()>
        Public Property CentrelinkProcessedDateSpecified() As Boolean
            Get
                Return Me.centrelinkProcessedDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.centrelinkProcessedDateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Cancellation date and time, written only when CancellationReceivedSpecified is True.
        ''' </summary>
        Public Property CancellationReceived() As Date
            Get
                Return Me.cancellationReceivedField
            End Get
            Set(ByVal value As Date)
                Me.cancellationReceivedField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CancellationReceivedSpecified() As Boolean
            Get
                Return Me.cancellationReceivedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cancellationReceivedFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' CCR adjustments, paired with CCRAdjustmentsSpecified.
        ''' </summary>
        Public Property CCRAdjustments() As Decimal
            Get
                Return Me.cCRAdjustmentsField
            End Get
            Set(ByVal value As Decimal)
                Me.cCRAdjustmentsField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCRAdjustmentsSpecified() As Boolean
            Get
                Return Me.cCRAdjustmentsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCRAdjustmentsFieldSpecified = value
            End Set
        End Property

        Public Property CCRCalculationDetails() As String
            Get
                Return Me.cCRCalculationDetailsField
            End Get
            Set(ByVal value As String)
                Me.cCRCalculationDetailsField = value
            End Set
        End Property

        Public Property CCRIneligible() As String
            Get
                Return Me.cCRIneligibleField
            End Get
            Set(ByVal value As String)
                Me.cCRIneligibleField = value
            End Set
        End Property

        Public Property CCRIneligibleReason() As String
            Get
                Return Me.cCRIneligibleReasonField
            End Get
            Set(ByVal value As String)
                Me.cCRIneligibleReasonField = value
            End Set
        End Property

        Public Property CCRMethod() As String
            Get
                Return Me.cCRMethodField
            End Get
            Set(ByVal value As String)
                Me.cCRMethodField = value
            End Set
        End Property

        ''' <summary>
        ''' CCR amount paid to the service, optional through its flag.
        ''' </summary>
        Public Property CCRPayToService() As Decimal
            Get
                Return Me.cCRPayToServiceField
            End Get
            Set(ByVal value As Decimal)
                Me.cCRPayToServiceField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCRPayToServiceSpecified() As Boolean
            Get
                Return Me.cCRPayToServiceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCRPayToServiceFieldSpecified = value
            End Set
        End Property

        Public Property CCRPaymentStatus() As String
            Get
                Return Me.cCRPaymentStatusField
            End Get
            Set(ByVal value As String)
                Me.cCRPaymentStatusField = value
            End Set
        End Property

        ''' <summary>
        ''' CCR fee reduction, optional through its flag.
        ''' </summary>
        Public Property CCRTotalFeeReduction() As Decimal
            Get
                Return Me.cCRTotalFeeReductionField
            End Get
            Set(ByVal value As Decimal)
                Me.cCRTotalFeeReductionField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CCRTotalFeeReductionSpecified() As Boolean
            Get
                Return Me.cCRTotalFeeReductionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.cCRTotalFeeReductionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Authorising person details are strings. Each is omitted from the XML when Nothing.
        ''' </summary>
        Public Property CreateAuthorisedPersonFirstName() As String
            Get
                Return Me.createAuthorisedPersonFirstNameField
            End Get
            Set(ByVal value As String)
                Me.createAuthorisedPersonFirstNameField = value
            End Set
        End Property

        Public Property CreateAuthorisedPersonId() As String
            Get
                Return Me.createAuthorisedPersonIdField
            End Get
            Set(ByVal value As String)
                Me.createAuthorisedPersonIdField = value
            End Set
        End Property

        Public Property CreateAuthorisedPersonLastName() As String
            Get
                Return Me.createAuthorisedPersonLastNameField
            End Get
            Set(ByVal value As String)
                Me.createAuthorisedPersonLastNameField = value
            End Set
        End Property

        Public Property CancelAuthorisedPersonFirstName() As String
            Get
                Return Me.cancelAuthorisedPersonFirstNameField
            End Get
            Set(ByVal value As String)
                Me.cancelAuthorisedPersonFirstNameField = value
            End Set
        End Property

        Public Property CancelAuthorisedPersonId() As String
            Get
                Return Me.cancelAuthorisedPersonIdField
            End Get
            Set(ByVal value As String)
                Me.cancelAuthorisedPersonIdField = value
            End Set
        End Property

        Public Property CancelAuthorisedPersonLastName() As String
            Get
                Return Me.cancelAuthorisedPersonLastNameField
            End Get
            Set(ByVal value As String)
                Me.cancelAuthorisedPersonLastNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Date-only element, so any time part is dropped. It is written only when
        ''' RecoveryPlanDateSpecified is True.
        ''' </summary>
        <XmlElement(DataType:="date")>
        Public Property RecoveryPlanDate() As Date
            Get
                Return Me.recoveryPlanDateField
            End Get
            Set(ByVal value As Date)
                Me.recoveryPlanDateField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property RecoveryPlanDateSpecified() As Boolean
            Get
                Return Me.recoveryPlanDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.recoveryPlanDateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Nanny identifiers and hours are text with no DataType.
        ''' </summary>
        Public Property NannyActivityId() As String
            Get
                Return Me.nannyActivityIdField
            End Get
            Set(ByVal value As String)
                Me.nannyActivityIdField = value
            End Set
        End Property

        Public Property NannyTotalHours() As String
            Get
                Return Me.nannyTotalHoursField
            End Get
            Set(ByVal value As String)
                Me.nannyTotalHoursField = value
            End Set
        End Property

        ''' <summary>
        ''' Nanny percentage, sent only with its Specified flag set.
        ''' </summary>
        Public Property NannySubsidyPercentage() As Decimal
            Get
                Return Me.nannySubsidyPercentageField
            End Get
            Set(ByVal value As Decimal)
                Me.nannySubsidyPercentageField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NannySubsidyPercentageSpecified() As Boolean
            Get
                Return Me.nannySubsidyPercentageFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nannySubsidyPercentageFieldSpecified = value
            End Set
        End Property

        Public Property NannyPayToService() As Decimal
            Get
                Return Me.nannyPayToServiceField
            End Get
            Set(ByVal value As Decimal)
                Me.nannyPayToServiceField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NannyPayToServiceSpecified() As Boolean
            Get
                Return Me.nannyPayToServiceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nannyPayToServiceFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The element name is taken from this property name exactly as spelled. Renaming it would
        ''' stop existing XML from binding to it.
        ''' </summary>
        Public Property NannyAdujustments() As Decimal
            Get
                Return Me.nannyAdujustmentsField
            End Get
            Set(ByVal value As Decimal)
                Me.nannyAdujustmentsField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NannyAdujustmentsSpecified() As Boolean
            Get
                Return Me.nannyAdujustmentsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nannyAdujustmentsFieldSpecified = value
            End Set
        End Property

        Public Property NannySubsidyPaymentStatus() As String
            Get
                Return Me.nannySubsidyPaymentStatusField
            End Get
            Set(ByVal value As String)
                Me.nannySubsidyPaymentStatusField = value
            End Set
        End Property

        Public Property NannySubsidyIneligible() As String
            Get
                Return Me.nannySubsidyIneligibleField
            End Get
            Set(ByVal value As String)
                Me.nannySubsidyIneligibleField = value
            End Set
        End Property

        Public Property NannyCalculationDetails() As String
            Get
                Return Me.nannyCalculationDetailsField
            End Get
            Set(ByVal value As String)
                Me.nannyCalculationDetailsField = value
            End Set
        End Property

        ''' <summary>
        ''' Certified standard hourly rate, optional through its flag.
        ''' </summary>
        Public Property CertifiedStandardHourlyRate() As Decimal
            Get
                Return Me.certifiedStandardHourlyRateField
            End Get
            Set(ByVal value As Decimal)
                Me.certifiedStandardHourlyRateField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CertifiedStandardHourlyRateSpecified() As Boolean
            Get
                Return Me.certifiedStandardHourlyRateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.certifiedStandardHourlyRateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Certified non-standard hourly rate, optional through its flag.
        ''' </summary>
        Public Property CertifiedNonStandardHourlyRate() As Decimal
            Get
                Return Me.certifiedNonStandardHourlyRateField
            End Get
            Set(ByVal value As Decimal)
                Me.certifiedNonStandardHourlyRateField = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property CertifiedNonStandardHourlyRateSpecified() As Boolean
            Get
                Return Me.certifiedNonStandardHourlyRateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.certifiedNonStandardHourlyRateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a wrapper element with one child per Session. IsNullable False means
        ''' Nothing entries are not written as nil elements. A Nothing array leaves the wrapper out,
        ''' while an empty array writes an empty wrapper.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property ListOfSessions() As Session()
            Get
                ' Returns the same array object that was stored, so changes to its elements affect
                ' this report directly.
                Return Me.listOfSessionsField
            End Get
            Set(ByVal value As Session())
                Me.listOfSessionsField = value
            End Set
        End Property

        ''' <summary>
        ''' Payment entries use the same wrapper-and-items layout as ListOfSessions, and Nothing
        ''' items are not written as nil.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property ListOfPayments() As Payment()
            Get
                ' Returns the stored array reference without copying it.
                Return Me.listOfPaymentsField
            End Get
            Set(ByVal value As Payment())
                Me.listOfPaymentsField = value
            End Set
        End Property
    End Class

End Namespace
