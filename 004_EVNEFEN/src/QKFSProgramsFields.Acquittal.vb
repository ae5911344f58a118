''' <summary>
''' Holds one program's record as plain auto-implemented properties with no logic: an identifier, a
''' string for each weekday, Monday to Friday, across thirteen numbered weeks, an integer enrolment
''' count, and lists of child and teacher records. The teacher class below is the element type of
''' the teachers list, so together the two classes form a nested shape that other code fills and
''' reads; nothing here checks or links the values.
''' </summary>
Public Class QKFSProgramsFields_Acquittal
    Property programId As String
    ''' <summary>
    ''' The day properties are 65 separate string slots, 13 weeks by 5 weekdays with no weekend
    ''' days, and none can be reached by index, so code that walks them must name each one. Adding a
    ''' week means adding five properties. Unset slots are Nothing, not empty strings.
    ''' </summary>
    Property programOperatingWeek1Mon As String
    Property programOperatingWeek1Tue As String
    Property programOperatingWeek1Wed As String
    Property programOperatingWeek1Thu As String
    Property programOperatingWeek1Fri As String
    Property programOperatingWeek2Mon As String
    Property programOperatingWeek2Tue As String
    Property programOperatingWeek2Wed As String
    Property programOperatingWeek2Thu As String
    Property programOperatingWeek2Fri As String
    Property programOperatingWeek3Mon As String
    Property programOperatingWeek3Tue As String
    Property programOperatingWeek3Wed As String
    Property programOperatingWeek3Thu As String
    Property programOperatingWeek3Fri As String
    Property programOperatingWeek4Mon As String
    Property programOperatingWeek4Tue As String
    Property programOperatingWeek4Wed As String
    Property programOperatingWeek4Thu As String
    Property programOperatingWeek4Fri As String
    Property programOperatingWeek5Mon As String
    Property programOperatingWeek5Tue As String
    Property programOperatingWeek5Wed As String
    Property programOperatingWeek5Thu As String
    Property programOperatingWeek5Fri As String
    Property programOperatingWeek6Mon As String
    Property programOperatingWeek6Tue As String
    Property programOperatingWeek6Wed As String
    Property programOperatingWeek6Thu As String
    Property programOperatingWeek6Fri As String
    Property programOperatingWeek7Mon As String
    Property programOperatingWeek7Tue As String
    Property programOperatingWeek7Wed As String
    Property programOperatingWeek7Thu As String
    Property programOperatingWeek7Fri As String
    Property programOperatingWeek8Mon As String
    Property programOperatingWeek8Tue As String
    Property programOperatingWeek8Wed As String
    Property programOperatingWeek8Thu As String
    Property programOperatingWeek8Fri As String
    Property programOperatingWeek9Mon As String
    Property programOperatingWeek9Tue As String
    Property programOperatingWeek9Wed As String
    Property programOperatingWeek9Thu As String
    Property programOperatingWeek9Fri As String
    Property programOperatingWeek10Mon As String
    Property programOperatingWeek10Tue As String
    Property programOperatingWeek10Wed As String
    Property programOperatingWeek10Thu As String
    Property programOperatingWeek10Fri As String
    Property programOperatingWeek11Mon As String
    Property programOperatingWeek11Tue As String
    Property programOperatingWeek11Wed As String
    Property programOperatingWeek11Thu As String
    Property programOperatingWeek11Fri As String
    Property programOperatingWeek12Mon As String
    Property programOperatingWeek12Tue As String
    Property programOperatingWeek12Wed As String
    Property programOperatingWeek12Thu As String
    Property programOperatingWeek12Fri As String
    Property programOperatingWeek13Mon As String
    Property programOperatingWeek13Tue As String
    Property programOperatingWeek13Wed As String
    Property programOperatingWeek13Thu As String
    Property programOperatingWeek13Fri As String
    ''' <summary>
    ''' As an Integer this defaults to 0 when never assigned, which looks the same as an explicit
    ''' zero.
    ''' </summary>
    Property programKnownEnrolments As Integer
    ''' <summary>
    ''' Both lists start as Nothing because no initializer or constructor creates them, so assign a
    ''' new List before calling Add or a NullReferenceException follows.
    ''' </summary>
    Property children As List(Of QKFSChildDetailsFields_Acquittal)
    Property teachers As List(Of QKFSProgramsTeacherFields_Acquittal)
End Class

''' <summary>
''' Element type of the teachers list above; its three strings default to Nothing.
''' </summary>
Public Class QKFSProgramsTeacherFields_Acquittal
    Property teacherNameFirst As String
    Property teacherNameLast As String
    Property teacherQualificationStatus As String
End Class
