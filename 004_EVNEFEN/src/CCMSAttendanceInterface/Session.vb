' Session holds one session of care, placed as an item in NewAttendance.ListOfSessions and
' serialized by XmlSerializer. Only SessionDate and FeeCharged are value types, each with an
' XmlIgnore Specified flag that decides whether its element is written. The other members are
' unchecked strings.
Namespace CCMSAttendanceInterface
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")> _
Public Class Session

    Public Property ISCaseId() As String

    Public Property ServiceProviderSessionReference() As String

    ''' <summary>
    ''' SessionDate is written as a date only, and only when SessionDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property SessionDate() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SessionDateSpecified() As Boolean

    Public Property SessionType() As String

    ''' <summary>
    ''' Hours and times are stored as text, so nothing here compares the start and end times or
    ''' checks them against AttendedHours.
    ''' </summary>
    Public Property SessionHours() As String

    Public Property SessionStartTime() As String

    Public Property SessionEndTime() As String

    Public Property AttendedHours() As String

    Public Property FeeCharged() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeChargedSpecified() As Boolean

    Public Property AdditionalAbsenceReason() As String

    Public Property JFASession() As String

    ''' <summary>
    ''' Up to four sign-in and sign-out pairs are held as separate strings, and nothing checks that
    ''' each pair is complete or in order. MoreThanFour is a separate string.
    ''' </summary>
    Public Property TimeIn1() As String

    Public Property TimeOut1() As String

    Public Property TimeIn2() As String

    Public Property TimeOut2() As String

    Public Property TimeIn3() As String

    Public Property TimeOut3() As String

    Public Property TimeIn4() As String

    Public Property TimeOut4() As String

    Public Property MoreThanFour() As String

    Public Property Start24HrCarePeriod() As String

    Public Property CarerId() As String

    Public Property PreschoolIndicator() As String

    Public Property PreschoolHours() As String
End Class
End Namespace
