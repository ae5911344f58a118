' NewAttendance carries one week's attendance claim for an enrolment. It holds the Session array,
' hour counts, fees and certified hourly rates, and is shaped for XmlSerializer. Each Date or
' Decimal that may be absent is paired with a Boolean XxxSpecified property marked XmlIgnore. The
' serializer writes that element only when the flag is True, and sets the flag to True when it
' reads the element. A caller that sets a fee must therefore also set its flag.
Namespace CCMSAttendanceInterface
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")> _
Public Class NewAttendance

    ''' <summary>
    ''' The sessions are written inside a ListOfSessions wrapper element, one item per Session.
    ''' Because IsNullable is False, Nothing entries in the array are skipped rather than written as
    ''' nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public Property ListOfSessions() As Session()

    Public Property CCBApprovalId() As String

    Public Property FaCSIAEnrolmentId() As String

    Public Property ServiceProviderAttendanceReference() As String

    Public Property ServiceProviderAttendanceBatchNumber() As String

    ''' <summary>
    ''' The date schema type writes only the calendar date, so any time of day on WeekEnding is lost
    ''' on the way out. The element appears only when WeekEndingSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property WeekEnding() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property WeekEndingSpecified() As Boolean

    ''' <summary>
    ''' For example, FeeForAllChargedHours = 120.50 with FeeForAllChargedHoursSpecified left False
    ''' sends no element, and a receiver reading the XML back gets 0 with the flag False.
    ''' </summary>
    Public Property FeeForAllChargedHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForAllChargedHoursSpecified() As Boolean

    Public Property TotalFee() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TotalFeeSpecified() As Boolean

    ''' <summary>
    ''' Hour figures are kept as text, so nothing here parses or range-checks them. The caller
    ''' decides their format.
    ''' </summary>
    Public Property ChargedStandardHours() As String

    Public Property ChargedNonStandardHours() As String

    Public Property IncreaseEntitlementReason() As String

    Public Property IncreaseEligibleHoursReason() As String

    ''' <summary>
    ''' This is declared as a String but given the integer schema type. The object itself does no
    ''' numeric conversion, so the caller must supply a whole-number string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property NumberofAbsences() As String

    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property ClaimedPeriodsOf24HourCare() As String

    Public Property ChargedJFAStandardHours() As String

    Public Property ChargedJFANonStandardHours() As String

    Public Property FeeForAllChargedJFAHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForAllChargedJFAHoursSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property ClaimedMultipleChildCount() As String

    Public Property NominatedHours() As String

    Public Property FeeForChargedStandardHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForChargedStandardHoursSpecified() As Boolean

    Public Property FeeForChargedNonStandardHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForChargedNonStandardHoursSpecified() As Boolean

    Public Property FeeForChargedJFANonStandardHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForChargedJFANonStandardHoursSpecified() As Boolean

    Public Property FeeForChargedJFAStandardHours() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeForChargedJFAStandardHoursSpecified() As Boolean

    ''' <summary>
    ''' TotalJFAFee has no Specified companion, so it is always written, as 0 if never set.
    ''' </summary>
    Public Property TotalJFAFee() As Decimal

    Public Property CertifiedStandardHourlyRate() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CertifiedStandardHourlyRateSpecified() As Boolean

    Public Property CertifiedNonStandardHourlyRate() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CertifiedNonStandardHourlyRateSpecified() As Boolean
End Class
End Namespace
