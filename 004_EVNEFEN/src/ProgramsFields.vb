''' <summary>
''' Holds one program's record as plain properties, with no methods, constructors or checks, so
''' every value is whatever the caller last assigned. The schedule is spread over two parallel grids
''' of thirteen weeks by five weekdays, 65 String slots and 65 Decimal slots, with the week and day
''' carried in each property name rather than in an indexable array. Between and after the grids sit
''' a single enrolment count and a fee, and two lists attach the related child and teacher records.
''' Every property starts at its type default until set: Nothing for strings and lists, zero for
''' numbers.
''' </summary>
Public Class ProgramsFields
    ''' <summary>
    ''' The only identifier in the record is a free String, so an empty or duplicate value is
    ''' accepted here, and any uniqueness has to be kept by the code that fills these objects.
    ''' </summary>
    Public Property programId As String
    ''' <summary>
    ''' First of the 65 operating slots, which run week 1 to 13 and Monday to Friday within each
    ''' week, so week 2 Monday follows week 1 Friday. No Saturday or Sunday slots exist. Values are
    ''' kept as raw text with no format enforced, and an unset slot reads as Nothing.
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
    ''' <summary>
    ''' Week 13 Friday closes the operating grid, so a fourteenth week would need five new
    ''' properties here and five matching ones in the hours grid below.
    ''' </summary>
    Public Property programOperatingWeek13Fri As String
    ''' <summary>
    ''' Whole-number count that defaults to 0, so a record whose count was never assigned looks the
    ''' same as one with zero enrolments.
    ''' </summary>
    Public Property programKnownEnrolments As Int32
    ''' <summary>
    ''' The hours grid mirrors the operating grid slot for slot; for example,
    ''' programDeliveryHoursWeek3Wed pairs with programOperatingWeek3Wed. Decimal keeps fractional
    ''' hours such as 2.5 exact. Nothing in the class ties an hours value to its operating slot, so
    ''' the two grids can disagree unless the caller keeps them in step.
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
    Public Property programDeliveryHoursWeek13Mon As Decimal
    Public Property programDeliveryHoursWeek13Tue As Decimal
    Public Property programDeliveryHoursWeek13Wed As Decimal
    Public Property programDeliveryHoursWeek13Thu As Decimal
    Public Property programDeliveryHoursWeek13Fri As Decimal
    ''' <summary>
    ''' Single fee for the whole program that defaults to 0, with no currency or sign enforced, so a
    ''' negative amount is stored as given.
    ''' </summary>
    Public Property programOutOfPocketFee As Decimal
    ''' <summary>
    ''' Not initialised, so it is Nothing on a new instance, and calling Add before assigning a List
    ''' raises a NullReferenceException. An empty list and an unset one are therefore different
    ''' states.
    ''' </summary>
    Public Property children As List(Of ChildDetailsFields)
    ''' <summary>
    ''' Same rule as children: assign a List before adding teacher records, and check for Nothing
    ''' when reading an instance that was never filled.
    ''' </summary>
    Public Property teachers As List(Of ProgramsTeacherFields)
End Class
