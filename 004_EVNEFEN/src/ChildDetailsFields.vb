Public Class ChildDetailsFields
    ''' <summary>
    ''' The same property name appears in childSummariesFields and ChildDetails, so a result row can
    ''' be lined up with this record by comparing the strings. As a String it keeps leading zeros or
    ''' letters exactly as written.
    ''' </summary>
    Public Property childIdentifier As String
    Public Property childNameFirst As String
    Public Property childNameLast As String
    ''' <summary>
    ''' Held as text rather than Date, so the serializer neither parses nor reformats it; whatever
    ''' format the caller writes is exactly what goes into the JSON, and nothing here checks that it
    ''' is a valid date.
    ''' </summary>
    Public Property childDateOfBirth As String
    Public Property childGender As String
    ''' <summary>
    ''' The Boolean flags from here down default to False, so a flag never set in code, or a key
    ''' missing from incoming JSON, reads the same as an explicit false; the model cannot tell
    ''' "unknown" apart from "no".
    ''' </summary>
    Public Property childNonEnglishSpeakingBackground As Boolean
    Public Property childDisability As Boolean
    Public Property childRepeating As Boolean
    Public Property childKfs As Boolean
    Public Property childHealthCareCard As Boolean
    Public Property childDeptVeteranAffairsCard As Boolean
    Public Property childKinshipCare As Boolean
    Public Property childMultiBirth As Boolean
    Public Property childFormalProtectionCare As Boolean
    ''' <summary>
    ''' Unlike the neighbouring flags this is a String, so it can carry more than two states and is
    ''' Nothing rather than False when unset; Newtonsoft writes Nothing as a JSON null under its
    ''' default settings.
    ''' </summary>
    Public Property childIsAboriginalOrTorresStraitIslander As String
    Public Property childIsRefugeeOrHumanitarianVisaHolder As Boolean
    Public Property childIsTemporaryResidentVisaHolder As Boolean
    ''' <summary>
    ''' Free text next to the two visa Booleans above; the class keeps no link between them, so a
    ''' type can be set while both flags stay False, or the reverse.
    ''' </summary>
    Public Property childVisaType As String
    ''' <summary>
    ''' A list, so a child may have zero, one or several addresses. It starts as Nothing, so a
    ''' caller must create the List before calling Add, and a record whose list was never assigned
    ''' serializes as null rather than an empty array.
    ''' </summary>
    Public Property childAddresses As List(Of ChildsAddress)
    ''' <summary>
    ''' One nested object holding the 65 day slots of EnroledHours; while it is Nothing the whole
    ''' block is written as null and none of the hours reach the JSON.
    ''' </summary>
    Public Property enrolment As EnroledHours
    ''' <summary>
    ''' The per-day figures in Child_CGSD follow the same 13-week, Monday-to-Friday grid as
    ''' enrolment, so a day's hours and its five figures share the same Week{N}{Day} suffix, e.g.
    ''' Week3Thu in both.
    ''' </summary>
    Public Property cgsd As Child_CGSD

    ''' <summary>
    ''' One address entry; all five parts, the postcode included, are Strings, so a postcode
    ''' starting with 0 keeps its leading zero and nothing checks the state or postcode format.
    ''' </summary>
    Public Class ChildsAddress
        Public Property childAddressLine1 As String
        Public Property childAddressLine2 As String
        Public Property childAddressSuburb As String
        Public Property childAddressState As String
        Public Property childAddressPostcode As String
    End Class

    ''' <summary>
    ''' Flat grid of 13 weeks by five weekdays, 65 Decimal properties named
    ''' childEnrolmentWeek{N}{Day}, with no weekend slots. There is no array or indexer, so code
    ''' that works by week number must build the property name, e.g. week 3 Thursday is
    ''' childEnrolmentWeek3Thu, or reach each property by name. Unset days stay 0, which the JSON
    ''' cannot tell apart from a day enrolled for zero hours.
    ''' </summary>
    Public Class EnroledHours
        ''' <summary>
        ''' Decimal keeps values such as 7.5 or 0.25 exact in base 10, so sums over the grid, e.g.
        ''' ten Mondays of 7.5 hours adding up to 75, come out without binary rounding error.
        ''' </summary>
        Public Property childEnrolmentWeek1Mon As Decimal
        Public Property childEnrolmentWeek1Tue As Decimal
        Public Property childEnrolmentWeek1Wed As Decimal
        Public Property childEnrolmentWeek1Thu As Decimal
        Public Property childEnrolmentWeek1Fri As Decimal
        ''' <summary>
        ''' Week 2 repeats the same five-day pattern, so week N's Monday is slot 5 × (N − 1) + 1 in
        ''' declaration order, e.g. week 2 Monday is slot 6 and week 13 Monday is slot 61.
        ''' </summary>
        Public Property childEnrolmentWeek2Mon As Decimal
        Public Property childEnrolmentWeek2Tue As Decimal
        Public Property childEnrolmentWeek2Wed As Decimal
        Public Property childEnrolmentWeek2Thu As Decimal
        Public Property childEnrolmentWeek2Fri As Decimal
        Public Property childEnrolmentWeek3Mon As Decimal
        Public Property childEnrolmentWeek3Tue As Decimal
        Public Property childEnrolmentWeek3Wed As Decimal
        Public Property childEnrolmentWeek3Thu As Decimal
        Public Property childEnrolmentWeek3Fri As Decimal
        Public Property childEnrolmentWeek4Mon As Decimal
        Public Property childEnrolmentWeek4Tue As Decimal
        Public Property childEnrolmentWeek4Wed As Decimal
        Public Property childEnrolmentWeek4Thu As Decimal
        Public Property childEnrolmentWeek4Fri As Decimal
        Public Property childEnrolmentWeek5Mon As Decimal
        Public Property childEnrolmentWeek5Tue As Decimal
        Public Property childEnrolmentWeek5Wed As Decimal
        Public Property childEnrolmentWeek5Thu As Decimal
        Public Property childEnrolmentWeek5Fri As Decimal
        Public Property childEnrolmentWeek6Mon As Decimal
        Public Property childEnrolmentWeek6Tue As Decimal
        Public Property childEnrolmentWeek6Wed As Decimal
        Public Property childEnrolmentWeek6Thu As Decimal
        Public Property childEnrolmentWeek6Fri As Decimal
        ''' <summary>
        ''' Week 7 Monday is slot 31, the first slot of the grid's second half; any week-based loop
        ''' has to cover all five days of each of the 13 weeks to reach every slot.
        ''' </summary>
        Public Property childEnrolmentWeek7Mon As Decimal
        Public Property childEnrolmentWeek7Tue As Decimal
        Public Property childEnrolmentWeek7Wed As Decimal
        Public Property childEnrolmentWeek7Thu As Decimal
        Public Property childEnrolmentWeek7Fri As Decimal
        Public Property childEnrolmentWeek8Mon As Decimal
        Public Property childEnrolmentWeek8Tue As Decimal
        Public Property childEnrolmentWeek8Wed As Decimal
        Public Property childEnrolmentWeek8Thu As Decimal
        Public Property childEnrolmentWeek8Fri As Decimal
        Public Property childEnrolmentWeek9Mon As Decimal
        Public Property childEnrolmentWeek9Tue As Decimal
        Public Property childEnrolmentWeek9Wed As Decimal
        Public Property childEnrolmentWeek9Thu As Decimal
        Public Property childEnrolmentWeek9Fri As Decimal
        Public Property childEnrolmentWeek10Mon As Decimal
        Public Property childEnrolmentWeek10Tue As Decimal
        Public Property childEnrolmentWeek10Wed As Decimal
        Public Property childEnrolmentWeek10Thu As Decimal
        Public Property childEnrolmentWeek10Fri As Decimal
        Public Property childEnrolmentWeek11Mon As Decimal
        Public Property childEnrolmentWeek11Tue As Decimal
        Public Property childEnrolmentWeek11Wed As Decimal
        Public Property childEnrolmentWeek11Thu As Decimal
        Public Property childEnrolmentWeek11Fri As Decimal
        Public Property childEnrolmentWeek12Mon As Decimal
        Public Property childEnrolmentWeek12Tue As Decimal
        Public Property childEnrolmentWeek12Wed As Decimal
        Public Property childEnrolmentWeek12Thu As Decimal
        Public Property childEnrolmentWeek12Fri As Decimal
        ''' <summary>
        ''' Week 13 is the last group; no property exists for a 14th week, so a period longer than
        ''' 13 weeks, or any Saturday or Sunday hours, cannot be held in this grid.
        ''' </summary>
        Public Property childEnrolmentWeek13Mon As Decimal
        Public Property childEnrolmentWeek13Tue As Decimal
        Public Property childEnrolmentWeek13Wed As Decimal
        Public Property childEnrolmentWeek13Thu As Decimal
        Public Property childEnrolmentWeek13Fri As Decimal
    End Class

    ''' <summary>
    ''' Per-day figures for the same 13-week weekday grid, five Decimal values per day in a fixed
    ''' order: CcsPercent, WithholdingPercent, CcsHoursCovered, TotalFee, CcmsCalcFreeKindy. That is
    ''' 13 × 5 × 5 = 325 properties; a day's block begins at property 25 × (week − 1) + 5 × dayIndex
    ''' + 1 with Monday as 0, e.g. week 2 Wednesday begins at 25 + 10 + 1 = 36.
    ''' </summary>
    Public Class Child_CGSD
        ''' <summary>
        ''' Percent values are plain Decimals with no range check, so the class does not fix whether
        ''' fifty percent is stored as 50 or 0.5; the writer and the reader of this JSON must agree
        ''' on the scale.
        ''' </summary>
        Public Property childCcsPercentWeek1Mon As Decimal
        Public Property childWithholdingPercentWeek1Mon As Decimal
        ''' <summary>
        ''' An hours figure on the same Decimal scale as the matching enrolment slot, e.g.
        ''' childCcsHoursCoveredWeek1Mon beside childEnrolmentWeek1Mon; nothing here keeps it at or
        ''' below that slot's hours.
        ''' </summary>
        Public Property childCcsHoursCoveredWeek1Mon As Decimal
        ''' <summary>
        ''' Money kept as Decimal so cents stay exact; no currency, rounding or sign rule is applied
        ''' in this class, so a negative fee would pass through unchanged.
        ''' </summary>
        Public Property childTotalFeeWeek1Mon As Decimal
        ''' <summary>
        ''' Last of the five figures for this day; the next property starts Tuesday's block, and
        ''' every later day keeps the same five-figure order.
        ''' </summary>
        Public Property childCcmsCalcFreeKindyWeek1Mon As Decimal
        Public Property childCcsPercentWeek1Tue As Decimal
        Public Property childWithholdingPercentWeek1Tue As Decimal
        Public Property childCcsHoursCoveredWeek1Tue As Decimal
        Public Property childTotalFeeWeek1Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Tue As Decimal
        Public Property childCcsPercentWeek1Wed As Decimal
        Public Property childWithholdingPercentWeek1Wed As Decimal
        Public Property childCcsHoursCoveredWeek1Wed As Decimal
        Public Property childTotalFeeWeek1Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Wed As Decimal
        Public Property childCcsPercentWeek1Thu As Decimal
        Public Property childWithholdingPercentWeek1Thu As Decimal
        Public Property childCcsHoursCoveredWeek1Thu As Decimal
        Public Property childTotalFeeWeek1Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Thu As Decimal
        Public Property childCcsPercentWeek1Fri As Decimal
        Public Property childWithholdingPercentWeek1Fri As Decimal
        Public Property childCcsHoursCoveredWeek1Fri As Decimal
        Public Property childTotalFeeWeek1Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Fri As Decimal
        ''' <summary>
        ''' Week 2 starts the second block of 25 properties; each later week starts exactly 25
        ''' properties further on, e.g. week 6 at property 126 and week 10 at property 226.
        ''' </summary>
        Public Property childCcsPercentWeek2Mon As Decimal
        Public Property childWithholdingPercentWeek2Mon As Decimal
        Public Property childCcsHoursCoveredWeek2Mon As Decimal
        Public Property childTotalFeeWeek2Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Mon As Decimal
        Public Property childCcsPercentWeek2Tue As Decimal
        Public Property childWithholdingPercentWeek2Tue As Decimal
        Public Property childCcsHoursCoveredWeek2Tue As Decimal
        Public Property childTotalFeeWeek2Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Tue As Decimal
        Public Property childCcsPercentWeek2Wed As Decimal
        Public Property childWithholdingPercentWeek2Wed As Decimal
        Public Property childCcsHoursCoveredWeek2Wed As Decimal
        Public Property childTotalFeeWeek2Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Wed As Decimal
        Public Property childCcsPercentWeek2Thu As Decimal
        Public Property childWithholdingPercentWeek2Thu As Decimal
        Public Property childCcsHoursCoveredWeek2Thu As Decimal
        Public Property childTotalFeeWeek2Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Thu As Decimal
        Public Property childCcsPercentWeek2Fri As Decimal
        Public Property childWithholdingPercentWeek2Fri As Decimal
        Public Property childCcsHoursCoveredWeek2Fri As Decimal
        Public Property childTotalFeeWeek2Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Fri As Decimal
        Public Property childCcsPercentWeek3Mon As Decimal
        Public Property childWithholdingPercentWeek3Mon As Decimal
        Public Property childCcsHoursCoveredWeek3Mon As Decimal
        Public Property childTotalFeeWeek3Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Mon As Decimal
        Public Property childCcsPercentWeek3Tue As Decimal
        Public Property childWithholdingPercentWeek3Tue As Decimal
        Public Property childCcsHoursCoveredWeek3Tue As Decimal
        Public Property childTotalFeeWeek3Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Tue As Decimal
        Public Property childCcsPercentWeek3Wed As Decimal
        Public Property childWithholdingPercentWeek3Wed As Decimal
        Public Property childCcsHoursCoveredWeek3Wed As Decimal
        Public Property childTotalFeeWeek3Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Wed As Decimal
        Public Property childCcsPercentWeek3Thu As Decimal
        Public Property childWithholdingPercentWeek3Thu As Decimal
        Public Property childCcsHoursCoveredWeek3Thu As Decimal
        Public Property childTotalFeeWeek3Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Thu As Decimal
        Public Property childCcsPercentWeek3Fri As Decimal
        Public Property childWithholdingPercentWeek3Fri As Decimal
        Public Property childCcsHoursCoveredWeek3Fri As Decimal
        Public Property childTotalFeeWeek3Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Fri As Decimal
        Public Property childCcsPercentWeek4Mon As Decimal
        Public Property childWithholdingPercentWeek4Mon As Decimal
        Public Property childCcsHoursCoveredWeek4Mon As Decimal
        Public Property childTotalFeeWeek4Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Mon As Decimal
        Public Property childCcsPercentWeek4Tue As Decimal
        Public Property childWithholdingPercentWeek4Tue As Decimal
        Public Property childCcsHoursCoveredWeek4Tue As Decimal
        Public Property childTotalFeeWeek4Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Tue As Decimal
        Public Property childCcsPercentWeek4Wed As Decimal
        Public Property childWithholdingPercentWeek4Wed As Decimal
        Public Property childCcsHoursCoveredWeek4Wed As Decimal
        Public Property childTotalFeeWeek4Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Wed As Decimal
        Public Property childCcsPercentWeek4Thu As Decimal
        Public Property childWithholdingPercentWeek4Thu As Decimal
        Public Property childCcsHoursCoveredWeek4Thu As Decimal
        Public Property childTotalFeeWeek4Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Thu As Decimal
        Public Property childCcsPercentWeek4Fri As Decimal
        Public Property childWithholdingPercentWeek4Fri As Decimal
        Public Property childCcsHoursCoveredWeek4Fri As Decimal
        Public Property childTotalFeeWeek4Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Fri As Decimal
        Public Property childCcsPercentWeek5Mon As Decimal
        Public Property childWithholdingPercentWeek5Mon As Decimal
        Public Property childCcsHoursCoveredWeek5Mon As Decimal
        Public Property childTotalFeeWeek5Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Mon As Decimal
        Public Property childCcsPercentWeek5Tue As Decimal
        Public Property childWithholdingPercentWeek5Tue As Decimal
        Public Property childCcsHoursCoveredWeek5Tue As Decimal
        Public Property childTotalFeeWeek5Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Tue As Decimal
        Public Property childCcsPercentWeek5Wed As Decimal
        Public Property childWithholdingPercentWeek5Wed As Decimal
        Public Property childCcsHoursCoveredWeek5Wed As Decimal
        Public Property childTotalFeeWeek5Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Wed As Decimal
        Public Property childCcsPercentWeek5Thu As Decimal
        Public Property childWithholdingPercentWeek5Thu As Decimal
        Public Property childCcsHoursCoveredWeek5Thu As Decimal
        Public Property childTotalFeeWeek5Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Thu As Decimal
        Public Property childCcsPercentWeek5Fri As Decimal
        Public Property childWithholdingPercentWeek5Fri As Decimal
        Public Property childCcsHoursCoveredWeek5Fri As Decimal
        Public Property childTotalFeeWeek5Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Fri As Decimal
        ''' <summary>
        ''' Week 6 begins at property 126; its Friday block ends at property 150, halfway through
        ''' the 13-week span of 325.
        ''' </summary>
        Public Property childCcsPercentWeek6Mon As Decimal
        Public Property childWithholdingPercentWeek6Mon As Decimal
        Public Property childCcsHoursCoveredWeek6Mon As Decimal
        Public Property childTotalFeeWeek6Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Mon As Decimal
        Public Property childCcsPercentWeek6Tue As Decimal
        Public Property childWithholdingPercentWeek6Tue As Decimal
        Public Property childCcsHoursCoveredWeek6Tue As Decimal
        Public Property childTotalFeeWeek6Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Tue As Decimal
        Public Property childCcsPercentWeek6Wed As Decimal
        Public Property childWithholdingPercentWeek6Wed As Decimal
        Public Property childCcsHoursCoveredWeek6Wed As Decimal
        Public Property childTotalFeeWeek6Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Wed As Decimal
        Public Property childCcsPercentWeek6Thu As Decimal
        Public Property childWithholdingPercentWeek6Thu As Decimal
        Public Property childCcsHoursCoveredWeek6Thu As Decimal
        Public Property childTotalFeeWeek6Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Thu As Decimal
        Public Property childCcsPercentWeek6Fri As Decimal
        Public Property childWithholdingPercentWeek6Fri As Decimal
        Public Property childCcsHoursCoveredWeek6Fri As Decimal
        Public Property childTotalFeeWeek6Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Fri As Decimal
        Public Property childCcsPercentWeek7Mon As Decimal
        Public Property childWithholdingPercentWeek7Mon As Decimal
        Public Property childCcsHoursCoveredWeek7Mon As Decimal
        Public Property childTotalFeeWeek7Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Mon As Decimal
        Public Property childCcsPercentWeek7Tue As Decimal
        Public Property childWithholdingPercentWeek7Tue As Decimal
        Public Property childCcsHoursCoveredWeek7Tue As Decimal
        Public Property childTotalFeeWeek7Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Tue As Decimal
        Public Property childCcsPercentWeek7Wed As Decimal
        Public Property childWithholdingPercentWeek7Wed As Decimal
        Public Property childCcsHoursCoveredWeek7Wed As Decimal
        Public Property childTotalFeeWeek7Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Wed As Decimal
        Public Property childCcsPercentWeek7Thu As Decimal
        Public Property childWithholdingPercentWeek7Thu As Decimal
        Public Property childCcsHoursCoveredWeek7Thu As Decimal
        Public Property childTotalFeeWeek7Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Thu As Decimal
        Public Property childCcsPercentWeek7Fri As Decimal
        Public Property childWithholdingPercentWeek7Fri As Decimal
        Public Property childCcsHoursCoveredWeek7Fri As Decimal
        Public Property childTotalFeeWeek7Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Fri As Decimal
        Public Property childCcsPercentWeek8Mon As Decimal
        Public Property childWithholdingPercentWeek8Mon As Decimal
        Public Property childCcsHoursCoveredWeek8Mon As Decimal
        Public Property childTotalFeeWeek8Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Mon As Decimal
        Public Property childCcsPercentWeek8Tue As Decimal
        Public Property childWithholdingPercentWeek8Tue As Decimal
        Public Property childCcsHoursCoveredWeek8Tue As Decimal
        Public Property childTotalFeeWeek8Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Tue As Decimal
        Public Property childCcsPercentWeek8Wed As Decimal
        Public Property childWithholdingPercentWeek8Wed As Decimal
        Public Property childCcsHoursCoveredWeek8Wed As Decimal
        Public Property childTotalFeeWeek8Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Wed As Decimal
        Public Property childCcsPercentWeek8Thu As Decimal
        Public Property childWithholdingPercentWeek8Thu As Decimal
        Public Property childCcsHoursCoveredWeek8Thu As Decimal
        Public Property childTotalFeeWeek8Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Thu As Decimal
        Public Property childCcsPercentWeek8Fri As Decimal
        Public Property childWithholdingPercentWeek8Fri As Decimal
        Public Property childCcsHoursCoveredWeek8Fri As Decimal
        Public Property childTotalFeeWeek8Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Fri As Decimal
        Public Property childCcsPercentWeek9Mon As Decimal
        Public Property childWithholdingPercentWeek9Mon As Decimal
        Public Property childCcsHoursCoveredWeek9Mon As Decimal
        Public Property childTotalFeeWeek9Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Mon As Decimal
        Public Property childCcsPercentWeek9Tue As Decimal
        Public Property childWithholdingPercentWeek9Tue As Decimal
        Public Property childCcsHoursCoveredWeek9Tue As Decimal
        Public Property childTotalFeeWeek9Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Tue As Decimal
        Public Property childCcsPercentWeek9Wed As Decimal
        Public Property childWithholdingPercentWeek9Wed As Decimal
        Public Property childCcsHoursCoveredWeek9Wed As Decimal
        Public Property childTotalFeeWeek9Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Wed As Decimal
        Public Property childCcsPercentWeek9Thu As Decimal
        Public Property childWithholdingPercentWeek9Thu As Decimal
        Public Property childCcsHoursCoveredWeek9Thu As Decimal
        Public Property childTotalFeeWeek9Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Thu As Decimal
        Public Property childCcsPercentWeek9Fri As Decimal
        Public Property childWithholdingPercentWeek9Fri As Decimal
        Public Property childCcsHoursCoveredWeek9Fri As Decimal
        Public Property childTotalFeeWeek9Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Fri As Decimal
        Public Property childCcsPercentWeek10Mon As Decimal
        Public Property childWithholdingPercentWeek10Mon As Decimal
        Public Property childCcsHoursCoveredWeek10Mon As Decimal
        Public Property childTotalFeeWeek10Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Mon As Decimal
        Public Property childCcsPercentWeek10Tue As Decimal
        Public Property childWithholdingPercentWeek10Tue As Decimal
        Public Property childCcsHoursCoveredWeek10Tue As Decimal
        Public Property childTotalFeeWeek10Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Tue As Decimal
        Public Property childCcsPercentWeek10Wed As Decimal
        Public Property childWithholdingPercentWeek10Wed As Decimal
        Public Property childCcsHoursCoveredWeek10Wed As Decimal
        Public Property childTotalFeeWeek10Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Wed As Decimal
        Public Property childCcsPercentWeek10Thu As Decimal
        Public Property childWithholdingPercentWeek10Thu As Decimal
        Public Property childCcsHoursCoveredWeek10Thu As Decimal
        Public Property childTotalFeeWeek10Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Thu As Decimal
        Public Property childCcsPercentWeek10Fri As Decimal
        Public Property childWithholdingPercentWeek10Fri As Decimal
        Public Property childCcsHoursCoveredWeek10Fri As Decimal
        Public Property childTotalFeeWeek10Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Fri As Decimal
        Public Property childCcsPercentWeek11Mon As Decimal
        Public Property childWithholdingPercentWeek11Mon As Decimal
        Public Property childCcsHoursCoveredWeek11Mon As Decimal
        Public Property childTotalFeeWeek11Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Mon As Decimal
        Public Property childCcsPercentWeek11Tue As Decimal
        Public Property childWithholdingPercentWeek11Tue As Decimal
        Public Property childCcsHoursCoveredWeek11Tue As Decimal
        Public Property childTotalFeeWeek11Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Tue As Decimal
        Public Property childCcsPercentWeek11Wed As Decimal
        Public Property childWithholdingPercentWeek11Wed As Decimal
        Public Property childCcsHoursCoveredWeek11Wed As Decimal
        Public Property childTotalFeeWeek11Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Wed As Decimal
        Public Property childCcsPercentWeek11Thu As Decimal
        Public Property childWithholdingPercentWeek11Thu As Decimal
        Public Property childCcsHoursCoveredWeek11Thu As Decimal
        Public Property childTotalFeeWeek11Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Thu As Decimal
        Public Property childCcsPercentWeek11Fri As Decimal
        Public Property childWithholdingPercentWeek11Fri As Decimal
        Public Property childCcsHoursCoveredWeek11Fri As Decimal
        Public Property childTotalFeeWeek11Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Fri As Decimal
        Public Property childCcsPercentWeek12Mon As Decimal
        Public Property childWithholdingPercentWeek12Mon As Decimal
        Public Property childCcsHoursCoveredWeek12Mon As Decimal
        Public Property childTotalFeeWeek12Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Mon As Decimal
        Public Property childCcsPercentWeek12Tue As Decimal
        Public Property childWithholdingPercentWeek12Tue As Decimal
        Public Property childCcsHoursCoveredWeek12Tue As Decimal
        Public Property childTotalFeeWeek12Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Tue As Decimal
        Public Property childCcsPercentWeek12Wed As Decimal
        Public Property childWithholdingPercentWeek12Wed As Decimal
        Public Property childCcsHoursCoveredWeek12Wed As Decimal
        Public Property childTotalFeeWeek12Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Wed As Decimal
        Public Property childCcsPercentWeek12Thu As Decimal
        Public Property childWithholdingPercentWeek12Thu As Decimal
        Public Property childCcsHoursCoveredWeek12Thu As Decimal
        Public Property childTotalFeeWeek12Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Thu As Decimal
        Public Property childCcsPercentWeek12Fri As Decimal
        Public Property childWithholdingPercentWeek12Fri As Decimal
        Public Property childCcsHoursCoveredWeek12Fri As Decimal
        Public Property childTotalFeeWeek12Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Fri As Decimal
        ''' <summary>
        ''' Final week, properties 301 to 325; as with EnroledHours there is no week 14 and no
        ''' weekend day, so every figure outside this range has no place in the model.
        ''' </summary>
        Public Property childCcsPercentWeek13Mon As Decimal
        Public Property childWithholdingPercentWeek13Mon As Decimal
        Public Property childCcsHoursCoveredWeek13Mon As Decimal
        Public Property childTotalFeeWeek13Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Mon As Decimal
        Public Property childCcsPercentWeek13Tue As Decimal
        Public Property childWithholdingPercentWeek13Tue As Decimal
        Public Property childCcsHoursCoveredWeek13Tue As Decimal
        Public Property childTotalFeeWeek13Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Tue As Decimal
        Public Property childCcsPercentWeek13Wed As Decimal
        Public Property childWithholdingPercentWeek13Wed As Decimal
        Public Property childCcsHoursCoveredWeek13Wed As Decimal
        Public Property childTotalFeeWeek13Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Wed As Decimal
        Public Property childCcsPercentWeek13Thu As Decimal
        Public Property childWithholdingPercentWeek13Thu As Decimal
        Public Property childCcsHoursCoveredWeek13Thu As Decimal
        Public Property childTotalFeeWeek13Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Thu As Decimal
        Public Property childCcsPercentWeek13Fri As Decimal
        Public Property childWithholdingPercentWeek13Fri As Decimal
        Public Property childCcsHoursCoveredWeek13Fri As Decimal
        Public Property childTotalFeeWeek13Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Fri As Decimal
    End Class


    ''' <summary>
    ''' Square brackets escape the VB keyword Error so it can serve as a class name. Its code,
    ''' message and target fields follow the shape of the OData JSON error object, and each is
    ''' Nothing if the body leaves it out.
    ''' </summary>
    Public Class [Error]
        Public Property code As String
        Public Property message As String
        Public Property target As String
        ''' <summary>
        ''' The JSON key contains "@" and ".", which a VB identifier cannot hold, so the attribute
        ''' binds it here; without it Newtonsoft would look for a key named "CommonnumericSeverity"
        ''' and leave the value at 0.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("@Common.numericSeverity")>
        Public Property CommonnumericSeverity As Integer
    End Class
    ''' <summary>
    ''' Outer wrapper for an error body whose JSON is an object with an "error" key; [error] is
    ''' bracketed for the same keyword reason. If the body holds no such key the property stays
    ''' Nothing, so it has to be checked before code or message is read.
    ''' </summary>
    Public Class CustomMessageBody
        Public Property [error] As [Error]
    End Class

    ' Forecast Submission Json model
    Public Class ForecastResponse
        <Newtonsoft.Json.JsonProperty("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' The OData collection array. An empty JSON array yields an empty list while a missing key
        ''' leaves Nothing, so a loop over it has to handle both cases.
        ''' </summary>
        Public Property value As List(Of Value)
    End Class

    ''' <summary>
    ''' One entry of the submission response. year and period are Strings, so they compare as text,
    ''' e.g. "2" and "02" are different values and "10" sorts before "9".
    ''' </summary>
    Public Class Value
        Public Property ID As String
        Public Property softwareType As String
        Public Property type As String
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        ''' <summary>
        ''' Defaults to False when the key is absent, which reads the same as an explicit false in
        ''' the JSON.
        ''' </summary>
        Public Property simulate As Boolean
        Public Property status As String
        ''' <summary>
        ''' Newtonsoft parses the JSON date text into a Date; Date is a value type, so a missing key
        ''' leaves Date.MinValue rather than Nothing, and a check for "not set" has to compare
        ''' against that value.
        ''' </summary>
        Public Property createdAt As Date
        Public Property createdBy As String
        Public Property modifiedAt As Date
    End Class

    ' Forecast Json Cases for Populating Result List
    Public Class ForecastResultJson
        ''' <summary>
        ''' Written with the full attribute class name here and the short JsonProperty form
        ''' elsewhere; VB treats both as the same attribute, so the binding works the same way.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("@odata.context")>
        Public Property odatacontext As String
        Public Property value As List(Of ResultList)
    End Class

    ''' <summary>
    ''' Same header fields as Value plus modifiedBy, but with no status, softwareType or simulate
    ''' fields; instead it holds programs whose children are full ChildDetailsFields records.
    ''' </summary>
    Public Class ResultList
        Public Property ID As String
        Public Property createdAt As Date
        Public Property createdBy As String
        Public Property modifiedAt As Date
        Public Property modifiedBy As String
        Public Property type As String
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        ''' <summary>
        ''' Gives the path result → programs → Children → enrolment and cgsd; any level may be
        ''' Nothing if the JSON left it out, so each step has to be checked on the way down.
        ''' </summary>
        Public Property programs As List(Of Program)
    End Class

    ''' <summary>
    ''' up__ID, ID and programId are plain Strings bound to keys spelled exactly the same; nothing
    ''' in this class relates their values to each other.
    ''' </summary>
    Public Class Program
        Public Property up__ID As String
        Public Property ID As String
        Public Property programId As String
        ''' <summary>
        ''' Reuses the outer ChildDetailsFields type, so every child here carries the whole input
        ''' model, addresses and the 325 per-day figures included, and any property added to the
        ''' outer class also appears in this JSON.
        ''' </summary>
        Public Property Children As List(Of ChildDetailsFields)
    End Class

    ''' <summary>
    ''' Compact per-child record: childIdentifier plus four value fields. It uses Double for
    ''' childFullTimeEquivalent while childSummariesFields uses Decimal, so the same figure can
    ''' differ in its last digits, e.g. 0.1 + 0.2 in Double is not exactly 0.3.
    ''' </summary>
    Public Class ChildDetails
        ''' <summary>
        ''' Keys with double underscores need no attribute, since the property name already matches
        ''' the JSON key letter for letter.
        ''' </summary>
        Public Property up__up__ID As String
        Public Property up__ID As String
        Public Property ID As String
        Public Property childIdentifier As String
        Public Property childFullTimeEquivalent As Double
        Public Property childKfsEligible As Boolean
        Public Property childAffordabilityKindyPlusForecast As Double
        Public Property childAffordabilityFtbForecast As Double
    End Class

    'Forecast Result Classes
    Public Class ForecastResultJsonFields
        <Newtonsoft.Json.JsonPropertyAttribute("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' Each item is a ResultListFields, so this wrapper reads the summary shape rather than the
        ''' ResultList shape with its full child records.
        ''' </summary>
        Public Property value As List(Of ResultListFields)
    End Class

    ''' <summary>
    ''' Same header as ResultList, but in place of full child records it holds one serviceSummary
    ''' object and programs whose entries are childSummariesFields.
    ''' </summary>
    Public Class ResultListFields
        Public Property ID As String
        Public Property createdAt As Date
        Public Property createdBy As String
        Public Property modifiedAt As Date
        Public Property modifiedBy As String
        Public Property type As String
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        ''' <summary>
        ''' A single object, not a list, so the JSON holds one summary per result item; a missing
        ''' key leaves it Nothing.
        ''' </summary>
        Public Property serviceSummary As ServiceSummaryFields
        Public Property programs As List(Of ProgramResultFields)
    End Class

    ''' <summary>
    ''' Mixes numeric types: Decimal for most amounts, Double for serviceTotalPayment and
    ''' serviceAffordability, and Integer for counts and serviceStandardSubsidy. Adding a Decimal to
    ''' a Double gives a Double, so storing that sum back into a Decimal needs CDec under Option
    ''' Strict On.
    ''' </summary>
    Public Class ServiceSummaryFields
        Public Property up__ID As String
        Public Property ID As String
        Public Property serviceAriaRating As String
        Public Property serviceFullTimeEquivalent As Decimal
        Public Property serviceTotalPayment As Double
        ''' <summary>
        ''' Counts are Integers that default to 0, so an absent key reads as zero rather than
        ''' unknown.
        ''' </summary>
        Public Property serviceNoOfUnknownKindyPlus As Integer
        Public Property serviceNoOfUnknownFtb As Integer
        Public Property serviceNoOfKnownEnrolments As Integer
        Public Property seviceNoOfUnknownEnrolments As Integer
        Public Property serviceAffordability As Double
        Public Property serviceStandardSubsidy As Integer
        Public Property serviceUniversalInclusion As Decimal
        Public Property serviceAriaTeacher As Decimal
        Public Property serviceAriaViability As Decimal
        Public Property serviceBaseSubsidy As Decimal
        Public Property serviceFreeKindy As Decimal

    End Class
    ''' <summary>
    ''' Result counterpart of Program with the same three String keys, but its children are reported
    ''' as childSummariesFields instead of full input records.
    ''' </summary>
    Public Class ProgramResultFields
        Public Property up__ID As String
        Public Property ID As String
        Public Property programId As String
        ''' <summary>
        ''' The element type's lowercase name is accepted because VB identifiers are not
        ''' case-sensitive; the JSON key must still be "childSummaries", apart from letter case.
        ''' </summary>
        Public Property childSummaries As List(Of childSummariesFields)
    End Class

    ''' <summary>
    ''' Per-child summary keyed by childIdentifier. The full-time-equivalent and forecast amounts
    ''' are Decimal so they stay exact, while childEligibleWeeks is a whole-number Integer.
    ''' </summary>
    Public Class childSummariesFields
        Public Property childIdentifier As String
        Public Property childFullTimeEquivalent As Decimal
        Public Property childKfsEligible As Boolean
        Public Property childEligibleWeeks As Integer
        Public Property childEstimatedFreeKindyForecast As Decimal
    End Class

    ''' <summary>
    ''' Per-day estimates on the same 13-week by five-weekday layout as EnroledHours, 65 Decimal
    ''' properties, with blank lines separating the weeks. A day's estimate lines up with its
    ''' enrolment by swapping the prefix, e.g. childEnrolmentWeek4Tue and childEstFreeKindyWeek4Tue.
    ''' </summary>
    Public Class childWeeklyFields
        ''' <summary>
        ''' Like every slot in this grid it defaults to 0 when unset, so an absent day and a zero
        ''' estimate look the same.
        ''' </summary>
        Public Property childEstFreeKindyWeek1Mon As Decimal
        Public Property childEstFreeKindyWeek1Tue As Decimal
        Public Property childEstFreeKindyWeek1Wed As Decimal
        Public Property childEstFreeKindyWeek1Thu As Decimal
        Public Property childEstFreeKindyWeek1Fri As Decimal

        Public Property childEstFreeKindyWeek2Mon As Decimal
        Public Property childEstFreeKindyWeek2Tue As Decimal
        Public Property childEstFreeKindyWeek2Wed As Decimal
        Public Property childEstFreeKindyWeek2Thu As Decimal
        Public Property childEstFreeKindyWeek2Fri As Decimal

        Public Property childEstFreeKindyWeek3Mon As Decimal
        Public Property childEstFreeKindyWeek3Tue As Decimal
        Public Property childEstFreeKindyWeek3Wed As Decimal
        Public Property childEstFreeKindyWeek3Thu As Decimal
        Public Property childEstFreeKindyWeek3Fri As Decimal

        Public Property childEstFreeKindyWeek4Mon As Decimal
        Public Property childEstFreeKindyWeek4Tue As Decimal
        Public Property childEstFreeKindyWeek4Wed As Decimal
        Public Property childEstFreeKindyWeek4Thu As Decimal
        Public Property childEstFreeKindyWeek4Fri As Decimal

        Public Property childEstFreeKindyWeek5Mon As Decimal
        Public Property childEstFreeKindyWeek5Tue As Decimal
        Public Property childEstFreeKindyWeek5Wed As Decimal
        Public Property childEstFreeKindyWeek5Thu As Decimal
        Public Property childEstFreeKindyWeek5Fri As Decimal

        Public Property childEstFreeKindyWeek6Mon As Decimal
        Public Property childEstFreeKindyWeek6Tue As Decimal
        Public Property childEstFreeKindyWeek6Wed As Decimal
        Public Property childEstFreeKindyWeek6Thu As Decimal
        Public Property childEstFreeKindyWeek6Fri As Decimal

        ''' <summary>
        ''' Week 7 starts slot 31 here as in the enrolment grid, so slot positions match between the
        ''' two classes.
        ''' </summary>
        Public Property childEstFreeKindyWeek7Mon As Decimal
        Public Property childEstFreeKindyWeek7Tue As Decimal
        Public Property childEstFreeKindyWeek7Wed As Decimal
        Public Property childEstFreeKindyWeek7Thu As Decimal
        Public Property childEstFreeKindyWeek7Fri As Decimal

        Public Property childEstFreeKindyWeek8Mon As Decimal
        Public Property childEstFreeKindyWeek8Tue As Decimal
        Public Property childEstFreeKindyWeek8Wed As Decimal
        Public Property childEstFreeKindyWeek8Thu As Decimal
        Public Property childEstFreeKindyWeek8Fri As Decimal

        Public Property childEstFreeKindyWeek9Mon As Decimal
        Public Property childEstFreeKindyWeek9Tue As Decimal
        Public Property childEstFreeKindyWeek9Wed As Decimal
        Public Property childEstFreeKindyWeek9Thu As Decimal
        Public Property childEstFreeKindyWeek9Fri As Decimal

        Public Property childEstFreeKindyWeek10Mon As Decimal
        Public Property childEstFreeKindyWeek10Tue As Decimal
        Public Property childEstFreeKindyWeek10Wed As Decimal
        Public Property childEstFreeKindyWeek10Thu As Decimal
        Public Property childEstFreeKindyWeek10Fri As Decimal

        Public Property childEstFreeKindyWeek11Mon As Decimal
        Public Property childEstFreeKindyWeek11Tue As Decimal
        Public Property childEstFreeKindyWeek11Wed As Decimal
        Public Property childEstFreeKindyWeek11Thu As Decimal
        Public Property childEstFreeKindyWeek11Fri As Decimal

        Public Property childEstFreeKindyWeek12Mon As Decimal
        Public Property childEstFreeKindyWeek12Tue As Decimal
        Public Property childEstFreeKindyWeek12Wed As Decimal
        Public Property childEstFreeKindyWeek12Thu As Decimal
        Public Property childEstFreeKindyWeek12Fri As Decimal

        ''' <summary>
        ''' Last week of the grid; as in the other two grids there is no week 14 and no weekend
        ''' slot.
        ''' </summary>
        Public Property childEstFreeKindyWeek13Mon As Decimal
        Public Property childEstFreeKindyWeek13Tue As Decimal
        Public Property childEstFreeKindyWeek13Wed As Decimal
        Public Property childEstFreeKindyWeek13Thu As Decimal
        Public Property childEstFreeKindyWeek13Fri As Decimal
    End Class

End Class
