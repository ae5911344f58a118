''' <summary>
''' Holds one program's acquittal record as flat auto-properties with no logic of its own: an
''' identifier, two parallel 13-week by Monday-to-Friday grids, an enrolment count, a fee, and lists
''' of child and teacher records. The first grid stores a String per weekday and the second a
''' Decimal per weekday, and both use the same WeekNDay suffix, so a day can be matched across them
''' by name. Weekend days have no properties in either grid. Nothing here checks that the grids
''' agree, that values fall in any range, or that the lists are set.
''' </summary>
Public Class QKFSAcquittal_ProgramsFields2024
    ''' <summary>
    ''' Kept as a String, so it compares as text; left unassigned it is Nothing rather than an empty
    ''' string.
    ''' </summary>
    Public Property programId As String
    ''' <summary>
    ''' Operating grid, week 1. Each day is a String with no restricted set of values here, and an
    ''' unassigned day stays Nothing, which callers can tell apart from an empty string. Each week
    ''' block runs Mon to Fri, giving 65 properties over weeks 1 to 13.
    ''' </summary>
    Public Property programOperatingWeek1Mon As String
    Public Property programOperatingWeek1Tue As String
    Public Property programOperatingWeek1Wed As String
    Public Property programOperatingWeek1Thu As String
    Public Property programOperatingWeek1Fri As String

    ''' <summary>
    ''' Weeks 2 to 13 repeat the week 1 pattern. Extending the period means adding five properties
    ''' here and the five matching DeliveryHours properties below, keeping the week and day suffixes
    ''' in step.
    ''' </summary>
    Public Property programOperatingWeek2Mon As String
    Public Property programOperatingWeek2Tue As String
    Public Property programOperatingWeek2Wed As String
    Public Property programOperatingWeek2Thu As String
    Public Property programOperatingWeek2Fri As String

    Public Property programOperatingWeek3Mon As String
    Public Property programOperatingWeek3Tue As String
    Public Property programOperatingWeek3Wed As String
    Public Property programOperatingWeek3Thu As String
    Public Property programOperatingWeek3Fri As String

    Public Property programOperatingWeek4Mon As String
    Public Property programOperatingWeek4Tue As String
    Public Property programOperatingWeek4Wed As String
    Public Property programOperatingWeek4Thu As String
    Public Property programOperatingWeek4Fri As String

    Public Property programOperatingWeek5Mon As String
    Public Property programOperatingWeek5Tue As String
    Public Property programOperatingWeek5Wed As String
    Public Property programOperatingWeek5Thu As String
    Public Property programOperatingWeek5Fri As String

    Public Property programOperatingWeek6Mon As String
    Public Property programOperatingWeek6Tue As String
    Public Property programOperatingWeek6Wed As String
    Public Property programOperatingWeek6Thu As String
    Public Property programOperatingWeek6Fri As String

    Public Property programOperatingWeek7Mon As String
    Public Property programOperatingWeek7Tue As String
    Public Property programOperatingWeek7Wed As String
    Public Property programOperatingWeek7Thu As String
    Public Property programOperatingWeek7Fri As String

    Public Property programOperatingWeek8Mon As String
    Public Property programOperatingWeek8Tue As String
    Public Property programOperatingWeek8Wed As String
    Public Property programOperatingWeek8Thu As String
    Public Property programOperatingWeek8Fri As String

    Public Property programOperatingWeek9Mon As String
    Public Property programOperatingWeek9Tue As String
    Public Property programOperatingWeek9Wed As String
    Public Property programOperatingWeek9Thu As String
    Public Property programOperatingWeek9Fri As String

    Public Property programOperatingWeek10Mon As String
    Public Property programOperatingWeek10Tue As String
    Public Property programOperatingWeek10Wed As String
    Public Property programOperatingWeek10Thu As String
    Public Property programOperatingWeek10Fri As String

    Public Property programOperatingWeek11Mon As String
    Public Property programOperatingWeek11Tue As String
    Public Property programOperatingWeek11Wed As String
    Public Property programOperatingWeek11Thu As String
    Public Property programOperatingWeek11Fri As String

    Public Property programOperatingWeek12Mon As String
    Public Property programOperatingWeek12Tue As String
    Public Property programOperatingWeek12Wed As String
    Public Property programOperatingWeek12Thu As String
    Public Property programOperatingWeek12Fri As String

    ''' <summary>
    ''' Week 13 is the last week in both grids.
    ''' </summary>
    Public Property programOperatingWeek13Mon As String
    Public Property programOperatingWeek13Tue As String
    Public Property programOperatingWeek13Wed As String
    Public Property programOperatingWeek13Thu As String
    Public Property programOperatingWeek13Fri As String

    ''' <summary>
    ''' An Integer that defaults to 0 when unassigned, so a record whose enrolments were never set
    ''' reads the same as one with zero enrolments.
    ''' </summary>
    Public Property programKnownEnrolments As Integer
    ''' <summary>
    ''' Hours grid, week 1, parallel to the operating grid above by week and day suffix. Decimal
    ''' keeps fractional hours exact, e.g. 7.5 stays 7.5 with no binary rounding. An unset day reads
    ''' as 0, the same as a day with zero hours, so a total over all 65 fields cannot tell missing
    ''' hours from none.
    ''' </summary>
    Public Property programDeliveryHoursWeek1Mon As Decimal
    Public Property programDeliveryHoursWeek1Tue As Decimal
    Public Property programDeliveryHoursWeek1Wed As Decimal
    Public Property programDeliveryHoursWeek1Thu As Decimal
    Public Property programDeliveryHoursWeek1Fri As Decimal

    Public Property programDeliveryHoursWeek2Mon As Decimal
    Public Property programDeliveryHoursWeek2Tue As Decimal
    Public Property programDeliveryHoursWeek2Wed As Decimal
    Public Property programDeliveryHoursWeek2Thu As Decimal
    Public Property programDeliveryHoursWeek2Fri As Decimal

    Public Property programDeliveryHoursWeek3Mon As Decimal
    Public Property programDeliveryHoursWeek3Tue As Decimal
    Public Property programDeliveryHoursWeek3Wed As Decimal
    Public Property programDeliveryHoursWeek3Thu As Decimal
    Public Property programDeliveryHoursWeek3Fri As Decimal

    Public Property programDeliveryHoursWeek4Mon As Decimal
    Public Property programDeliveryHoursWeek4Tue As Decimal
    Public Property programDeliveryHoursWeek4Wed As Decimal
    Public Property programDeliveryHoursWeek4Thu As Decimal
    Public Property programDeliveryHoursWeek4Fri As Decimal

    Public Property programDeliveryHoursWeek5Mon As Decimal
    Public Property programDeliveryHoursWeek5Tue As Decimal
    Public Property programDeliveryHoursWeek5Wed As Decimal
    Public Property programDeliveryHoursWeek5Thu As Decimal
    Public Property programDeliveryHoursWeek5Fri As Decimal

    Public Property programDeliveryHoursWeek6Mon As Decimal
    Public Property programDeliveryHoursWeek6Tue As Decimal
    Public Property programDeliveryHoursWeek6Wed As Decimal
    Public Property programDeliveryHoursWeek6Thu As Decimal
    Public Property programDeliveryHoursWeek6Fri As Decimal

    Public Property programDeliveryHoursWeek7Mon As Decimal
    Public Property programDeliveryHoursWeek7Tue As Decimal
    Public Property programDeliveryHoursWeek7Wed As Decimal
    Public Property programDeliveryHoursWeek7Thu As Decimal
    Public Property programDeliveryHoursWeek7Fri As Decimal

    Public Property programDeliveryHoursWeek8Mon As Decimal
    Public Property programDeliveryHoursWeek8Tue As Decimal
    Public Property programDeliveryHoursWeek8Wed As Decimal
    Public Property programDeliveryHoursWeek8Thu As Decimal
    Public Property programDeliveryHoursWeek8Fri As Decimal

    Public Property programDeliveryHoursWeek9Mon As Decimal
    Public Property programDeliveryHoursWeek9Tue As Decimal
    Public Property programDeliveryHoursWeek9Wed As Decimal
    Public Property programDeliveryHoursWeek9Thu As Decimal
    Public Property programDeliveryHoursWeek9Fri As Decimal

    Public Property programDeliveryHoursWeek10Mon As Decimal
    Public Property programDeliveryHoursWeek10Tue As Decimal
    Public Property programDeliveryHoursWeek10Wed As Decimal
    Public Property programDeliveryHoursWeek10Thu As Decimal
    Public Property programDeliveryHoursWeek10Fri As Decimal

    Public Property programDeliveryHoursWeek11Mon As Decimal
    Public Property programDeliveryHoursWeek11Tue As Decimal
    Public Property programDeliveryHoursWeek11Wed As Decimal
    Public Property programDeliveryHoursWeek11Thu As Decimal
    Public Property programDeliveryHoursWeek11Fri As Decimal

    Public Property programDeliveryHoursWeek12Mon As Decimal
    Public Property programDeliveryHoursWeek12Tue As Decimal
    Public Property programDeliveryHoursWeek12Wed As Decimal
    Public Property programDeliveryHoursWeek12Thu As Decimal
    Public Property programDeliveryHoursWeek12Fri As Decimal

    ''' <summary>
    ''' Last row of the hours grid. A sum over weeks 1 to 13, Mon to Fri, covers every day this
    ''' class can hold.
    ''' </summary>
    Public Property programDeliveryHoursWeek13Mon As Decimal
    Public Property programDeliveryHoursWeek13Tue As Decimal
    Public Property programDeliveryHoursWeek13Wed As Decimal
    Public Property programDeliveryHoursWeek13Thu As Decimal
    Public Property programDeliveryHoursWeek13Fri As Decimal

    ''' <summary>
    ''' A Decimal that defaults to 0 when unassigned; no currency or rounding is applied here.
    ''' </summary>
    Public Property programOutOfPocketFee As Decimal
    ''' <summary>
    ''' The class never creates either list, so both start as Nothing. Code that adds to children or
    ''' teachers must assign a list first, or it gets a NullReferenceException. The element types
    ''' are separate record classes.
    ''' </summary>
    Public Property children As List(Of QKFSChildDetailsFields_Acquittal2024)
    ''' <summary>
    ''' Works like children: it starts as Nothing and, once assigned, keeps entries in insertion
    ''' order, duplicates included.
    ''' </summary>
    Public Property teachers As List(Of QKFSProgramsTeacherFields_Acquittal2024)

End Class
