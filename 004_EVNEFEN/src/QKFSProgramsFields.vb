''' <summary>
''' Holds one program's data as plain auto-implemented properties with no behaviour of its own: an
''' identifier, a thirteen-week grid of weekday operating values, an enrolment count, a fee, and
''' lists of child and teacher records. Nothing here validates or links the values. Any agreement
''' between them, such as the enrolment count against the size of the children list, rests with the
''' code that fills the object.
''' </summary>
Public Class QKFSProgramsFields
    ''' <summary>
    ''' Stored as a String, so it starts as Nothing until assigned, and no format is enforced here.
    ''' </summary>
    Public Property programId As String
    ''' <summary>
    ''' The sixty-five string properties from here on hold one value per weekday, Monday to Friday,
    ''' across weeks 1 to 13, with no Saturday or Sunday fields. Because they are strings, their
    ''' content is not checked here, and each starts as Nothing.
    ''' </summary>
    Public Property programOperatingWeek1Mon As String
    Public Property programOperatingWeek1Tue As String
    Public Property programOperatingWeek1Wed As String
    Public Property programOperatingWeek1Thu As String
    Public Property programOperatingWeek1Fri As String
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
    Public Property programOperatingWeek13Mon As String
    Public Property programOperatingWeek13Tue As String
    Public Property programOperatingWeek13Wed As String
    Public Property programOperatingWeek13Thu As String
    Public Property programOperatingWeek13Fri As String
    ''' <summary>
    ''' An Int32 defaults to 0 when never set, so a zero here cannot be told apart from a count that
    ''' was never filled in.
    ''' </summary>
    Public Property programKnownEnrolments As Int32
    ''' <summary>
    ''' Decimal keeps fee amounts exact in base ten, so values such as 0.10 do not pick up binary
    ''' rounding error. It defaults to 0 when unset.
    ''' </summary>
    Public Property programOutOfPocketFee As Decimal
    ''' <summary>
    ''' Not initialised, so it is Nothing until assigned, and callers must create the list before
    ''' adding child records to it.
    ''' </summary>
    Public Property children As List(Of QKFSChildDetailsFields)
    ''' <summary>
    ''' The same rule as children applies: a list must be assigned before teacher records can be
    ''' added.
    ''' </summary>
    Public Property teachers As List(Of QKFSProgramsTeacherFields)
End Class
