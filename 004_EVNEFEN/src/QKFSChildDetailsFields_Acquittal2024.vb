' Holds data only: every member is an auto-implemented property and there are no methods, so
' values pass between callers and Newtonsoft.Json with no logic in between. The outer class
' carries one child's details, branching into an address list and four 13-week blocks: enrolled
' hours, actual hours, weekly ineligibility, and per-day fee and subsidy figures. The reply side
' has an error envelope, two envelopes that pair an "@odata.context" string with a "value" array,
' a submission record, and a result record that nests a service summary and programs holding child
' summaries. Nothing here fills or checks a member, so defaults come only from the .NET types.
Imports Newtonsoft.Json
Imports System.Net.Http
Imports DordaNia.Services
Imports EVNEFEN.QKFS_Models_Acquittal
Imports EVNEFEN.QKFS_Models_Enrolment
Imports EVNEFEN.QKFS_Models

''' <summary>
''' Request and response shapes for the acquittal, serialized with Newtonsoft.Json. Every other
''' class in this file is nested inside this one. Code elsewhere therefore reaches them through this
''' class, as in QKFSChildDetailsFields_Acquittal2024.ResultList2024. Only the "@" keys carry a
''' JsonProperty name, so every other property name is its JSON key as written, and renaming one
''' changes the field on the wire.
''' </summary>
Public Class QKFSChildDetailsFields_Acquittal2024
    ''' <summary>
    ''' ChildSummary2024 carries a property with this same name and spelling.
    ''' </summary>
    Public Property childIdentifier As String
    ''' <summary>
    ''' First and last names are separate keys, and nothing here trims them or checks their length.
    ''' An empty string goes out as "" while an unset name goes out as null, so the receiver can
    ''' tell the two apart.
    ''' </summary>
    Public Property childNameFirst As String
    ''' <summary>
    ''' Together with childIdentifier and childDateOfBirth, the two name parts are the only personal
    ''' identity fields on this record.
    ''' </summary>
    Public Property childNameLast As String
    ''' <summary>
    ''' Held as a string, so no date parsing or formatting happens in this class. The text goes out
    ''' exactly as the caller set it.
    ''' </summary>
    Public Property childDateOfBirth As String
    ''' <summary>
    ''' Gender is free text. No enumeration or check here limits which strings are accepted, so any
    ''' restriction on its values lies with whoever fills it.
    ''' </summary>
    Public Property childGender As String
    ''' <summary>
    ''' These flags are plain Boolean, not nullable. A flag that is never set is sent as false, and
    ''' a JSON null in one of them fails deserialization rather than reading as false.
    ''' </summary>
    Public Property childNonEnglishSpeakingBackground As Boolean
    ''' <summary>
    ''' childDisability, childRepeating and the other flags down to childFormalProtectionCare are
    ''' independent of one another. Any combination may be set, and no flag implies or clears
    ''' another.
    ''' </summary>
    Public Property childDisability As Boolean
    Public Property childRepeating As Boolean
    ''' <summary>
    ''' childKfs on this record and childKfsEligible on ChildSummary2024 are separate properties.
    ''' Nothing in these classes copies one into the other or checks that they agree.
    ''' </summary>
    Public Property childKfs As Boolean
    Public Property childHealthCareCard As Boolean
    Public Property childDeptVeteranAffairsCard As Boolean
    Public Property childKinshipCare As Boolean
    ''' <summary>
    ''' A single Boolean, so the record says only whether the birth was multiple, not how many
    ''' children were involved.
    ''' </summary>
    Public Property childMultiBirth As Boolean
    Public Property childFormalProtectionCare As Boolean
    ''' <summary>
    ''' Unlike the flags around it, this is a String, so its value goes out as JSON text rather than
    ''' true or false. Changing it to Boolean would change the JSON type of the field as well.
    ''' </summary>
    Public Property childIsAboriginalOrTorresStraitIslander As String  'Per 2021 Acq change, child must be Not at all [string] to be true (else it is false) 
    ''' <summary>
    ''' The two visa-status flags are independent Booleans, so both may be true at once. Nothing
    ''' here makes them mutually exclusive.
    ''' </summary>
    Public Property childIsRefugeeOrHumanitarianVisaHolder As Boolean
    Public Property childIsTemporaryResidentVisaHolder As Boolean
    ''' <summary>
    ''' childVisaType is set separately from the two flags above, and no property links them. It can
    ''' be filled while both flags are false, or left Nothing while one is true.
    ''' </summary>
    Public Property childVisaType As String
    ''' <summary>
    ''' The list and object members here start as Nothing. Under default serializer settings an
    ''' unassigned member is written as JSON null, so an address list left unset goes out as null
    ''' rather than as an empty array.
    ''' </summary>
    Public Property childAddresses As List(Of ChildsAddress_2024)
    ''' <summary>
    ''' enrolment, attendance and cgsd each hold one entry per weekday, Monday to Friday, for weeks
    ''' 1 to 13. childIneligibility holds one entry per week for the same 13 weeks.
    ''' </summary>
    Public Property enrolment As EnroledHours2024
    ''' <summary>
    ''' attendance matches enrolment slot by slot through the shared WeekNDay suffix, so
    ''' childEnrolmentWeek3Wed and childActualHoursWeek3Wed describe the same day. Neither class
    ''' offers an index, so code comparing enrolled with actual hours has to pair fields by that
    ''' suffix.
    ''' </summary>
    Public Property attendance As attendance2024
    ''' <summary>
    ''' Each childIneligibility flag covers a whole week. The Wk4 flag therefore lines up with the
    ''' five Week4 day slots in enrolment, attendance and cgsd, for example childEnrolmentWeek4Mon
    ''' through childEnrolmentWeek4Fri.
    ''' </summary>
    Public Property childIneligibility As Ineligibility2024
    ''' <summary>
    ''' Like the three blocks above it, cgsd starts as Nothing. A caller has to create it before
    ''' setting any of its day fields, or the assignment throws a NullReferenceException.
    ''' </summary>
    Public Property cgsd As Child_CGSD2024
    ''' <summary>
    ''' Every address line, the postcode included, is a string. Leading zeros and any spacing
    ''' survive unchanged.
    ''' </summary>
    Public Class ChildsAddress_2024
        ''' <summary>
        ''' Each list element is one address, and the list keeps its order as the JSON array order.
        ''' No property marks one entry as current or primary.
        ''' </summary>
        Public Property childAddressLine1 As String
        Public Property childAddressLine2 As String
        Public Property childAddressSuburb As String
        ''' <summary>
        ''' State is a free string rather than a fixed set, so abbreviations and full names both
        ''' pass through unchanged.
        ''' </summary>
        Public Property childAddressState As String
        Public Property childAddressPostcode As String
    End Class
    ''' <summary>
    ''' 13 weeks times 5 weekdays gives 65 hour fields, with no Saturday or Sunday. Decimal keeps
    ''' fractional hours exact, so 7.5 stays 7.5 rather than becoming a binary approximation. A
    ''' field never set is sent as 0, so an unenrolled day and a day left unfilled look the same on
    ''' the wire.
    ''' </summary>
    Public Class EnroledHours2024
        ''' <summary>
        ''' Week and day live in the property name, with no array or indexer, so code that walks the
        ''' weeks has to name each field. Counting week 1 Monday as slot 1, a slot is (week - 1) x 5
        ''' + weekday, so Week3Wed is (3 - 1) x 5 + 3 = 13.
        ''' </summary>
        Public Property childEnrolmentWeek1Mon As Decimal
        Public Property childEnrolmentWeek1Tue As Decimal
        Public Property childEnrolmentWeek1Wed As Decimal
        Public Property childEnrolmentWeek1Thu As Decimal
        Public Property childEnrolmentWeek1Fri As Decimal

        ''' <summary>
        ''' Week 2 is the second block of five, slots 6 to 10. The blank lines between weeks only
        ''' group the source and have no effect on the JSON.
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

        Public Property childEnrolmentWeek7Mon As Decimal
        Public Property childEnrolmentWeek7Tue As Decimal
        Public Property childEnrolmentWeek7Wed As Decimal
        Public Property childEnrolmentWeek7Thu As Decimal
        Public Property childEnrolmentWeek7Fri As Decimal

        ''' <summary>
        ''' Week 8 covers slots 36 to 40: Monday is (8 - 1) x 5 + 1 = 36, and Friday is 36 + 4 = 40.
        ''' </summary>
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
        ''' Week 13 closes the class at slots 61 to 65. There is no week 14, so a fourteenth week of
        ''' days has no field to hold it.
        ''' </summary>
        Public Property childEnrolmentWeek13Mon As Decimal
        Public Property childEnrolmentWeek13Tue As Decimal
        Public Property childEnrolmentWeek13Wed As Decimal
        Public Property childEnrolmentWeek13Thu As Decimal
        Public Property childEnrolmentWeek13Fri As Decimal
    End Class
    ''' <summary>
    ''' Six fields per weekday across 13 weeks gives 6 x 65 = 390 properties. Each day block runs in
    ''' the same order: CCS percent, withholding percent, CCS hours covered, total fee, the free
    ''' kindy figure, then the QCA string. Adding or renaming one of them means repeating the change
    ''' in all 65 blocks.
    ''' </summary>
    Public Class Child_CGSD2024
        ''' <summary>
        ''' Day blocks are numbered the same way as hour slots, and the six fields inside a block
        ''' follow a fixed order. Field k of day block d is therefore property (d - 1) x 6 + k, and
        ''' week 1 Monday, block 1, covers properties 1 to 6.
        ''' </summary>
        Public Property childCcsPercentWeek1Mon As Decimal
        ''' <summary>
        ''' The two percentages are Decimal with no range check. Nothing here stops values above 100
        ''' or below 0, and nothing fixes whether 50 or 0.5 stands for half.
        ''' </summary>
        Public Property childWithholdingPercentWeek1Mon As Decimal
        ''' <summary>
        ''' Hours covered are set independently of the enrolled hours for the same slot. Nothing
        ''' checks that they stay at or below childEnrolmentWeek1Mon.
        ''' </summary>
        Public Property childCcsHoursCoveredWeek1Mon As Decimal
        ''' <summary>
        ''' Fees here are Decimal, so an amount such as 12.35 stays exact, unlike the Double money
        ''' figures in ChildSummary2024 and ServiceSummary2024.
        ''' </summary>
        Public Property childTotalFeeWeek1Mon As Decimal
        ''' <summary>
        ''' Like the other fields in the block, this is a plain Decimal set on its own. Nothing here
        ''' derives it from the fee or the percentages beside it.
        ''' </summary>
        Public Property childCcmsCalcFreeKindyWeek1Mon As Decimal
        ''' <summary>
        ''' This is the only String in each day block. The five Decimal fields beside it send 0 when
        ''' unset, while this one sends null.
        ''' </summary>
        Public Property childQcaWeek1Mon As String

        ''' <summary>
        ''' Week 1 Tuesday is day block 2, so its six fields are properties 7 to 12, starting at (2
        ''' - 1) x 6 + 1 = 7.
        ''' </summary>
        Public Property childCcsPercentWeek1Tue As Decimal
        Public Property childWithholdingPercentWeek1Tue As Decimal
        Public Property childCcsHoursCoveredWeek1Tue As Decimal
        Public Property childTotalFeeWeek1Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Tue As Decimal
        Public Property childQcaWeek1Tue As String

        Public Property childCcsPercentWeek1Wed As Decimal
        Public Property childWithholdingPercentWeek1Wed As Decimal
        Public Property childCcsHoursCoveredWeek1Wed As Decimal
        Public Property childTotalFeeWeek1Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Wed As Decimal
        Public Property childQcaWeek1Wed As String

        Public Property childCcsPercentWeek1Thu As Decimal
        Public Property childWithholdingPercentWeek1Thu As Decimal
        Public Property childCcsHoursCoveredWeek1Thu As Decimal
        Public Property childTotalFeeWeek1Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Thu As Decimal
        Public Property childQcaWeek1Thu As String

        Public Property childCcsPercentWeek1Fri As Decimal
        Public Property childWithholdingPercentWeek1Fri As Decimal
        Public Property childCcsHoursCoveredWeek1Fri As Decimal
        Public Property childTotalFeeWeek1Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek1Fri As Decimal
        Public Property childQcaWeek1Fri As String

        ''' <summary>
        ''' Week 2 Monday is day block (2 - 1) x 5 + 1 = 6, so its fields are properties 31 to 36.
        ''' </summary>
        Public Property childCcsPercentWeek2Mon As Decimal
        Public Property childWithholdingPercentWeek2Mon As Decimal
        Public Property childCcsHoursCoveredWeek2Mon As Decimal
        Public Property childTotalFeeWeek2Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Mon As Decimal
        Public Property childQcaWeek2Mon As String

        Public Property childCcsPercentWeek2Tue As Decimal
        Public Property childWithholdingPercentWeek2Tue As Decimal
        Public Property childCcsHoursCoveredWeek2Tue As Decimal
        Public Property childTotalFeeWeek2Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Tue As Decimal
        Public Property childQcaWeek2Tue As String

        Public Property childCcsPercentWeek2Wed As Decimal
        Public Property childWithholdingPercentWeek2Wed As Decimal
        Public Property childCcsHoursCoveredWeek2Wed As Decimal
        Public Property childTotalFeeWeek2Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Wed As Decimal
        Public Property childQcaWeek2Wed As String

        Public Property childCcsPercentWeek2Thu As Decimal
        Public Property childWithholdingPercentWeek2Thu As Decimal
        Public Property childCcsHoursCoveredWeek2Thu As Decimal
        Public Property childTotalFeeWeek2Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Thu As Decimal
        Public Property childQcaWeek2Thu As String

        Public Property childCcsPercentWeek2Fri As Decimal
        Public Property childWithholdingPercentWeek2Fri As Decimal
        Public Property childCcsHoursCoveredWeek2Fri As Decimal
        Public Property childTotalFeeWeek2Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek2Fri As Decimal
        Public Property childQcaWeek2Fri As String

        Public Property childCcsPercentWeek3Mon As Decimal
        Public Property childWithholdingPercentWeek3Mon As Decimal
        Public Property childCcsHoursCoveredWeek3Mon As Decimal
        Public Property childTotalFeeWeek3Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Mon As Decimal
        Public Property childQcaWeek3Mon As String

        Public Property childCcsPercentWeek3Tue As Decimal
        Public Property childWithholdingPercentWeek3Tue As Decimal
        Public Property childCcsHoursCoveredWeek3Tue As Decimal
        Public Property childTotalFeeWeek3Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Tue As Decimal
        Public Property childQcaWeek3Tue As String

        Public Property childCcsPercentWeek3Wed As Decimal
        Public Property childWithholdingPercentWeek3Wed As Decimal
        Public Property childCcsHoursCoveredWeek3Wed As Decimal
        Public Property childTotalFeeWeek3Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Wed As Decimal
        Public Property childQcaWeek3Wed As String

        Public Property childCcsPercentWeek3Thu As Decimal
        Public Property childWithholdingPercentWeek3Thu As Decimal
        Public Property childCcsHoursCoveredWeek3Thu As Decimal
        Public Property childTotalFeeWeek3Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Thu As Decimal
        Public Property childQcaWeek3Thu As String

        Public Property childCcsPercentWeek3Fri As Decimal
        Public Property childWithholdingPercentWeek3Fri As Decimal
        Public Property childCcsHoursCoveredWeek3Fri As Decimal
        Public Property childTotalFeeWeek3Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek3Fri As Decimal
        Public Property childQcaWeek3Fri As String

        Public Property childCcsPercentWeek4Mon As Decimal
        Public Property childWithholdingPercentWeek4Mon As Decimal
        Public Property childCcsHoursCoveredWeek4Mon As Decimal
        Public Property childTotalFeeWeek4Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Mon As Decimal
        Public Property childQcaWeek4Mon As String

        Public Property childCcsPercentWeek4Tue As Decimal
        Public Property childWithholdingPercentWeek4Tue As Decimal
        Public Property childCcsHoursCoveredWeek4Tue As Decimal
        Public Property childTotalFeeWeek4Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Tue As Decimal
        Public Property childQcaWeek4Tue As String

        Public Property childCcsPercentWeek4Wed As Decimal
        Public Property childWithholdingPercentWeek4Wed As Decimal
        Public Property childCcsHoursCoveredWeek4Wed As Decimal
        Public Property childTotalFeeWeek4Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Wed As Decimal
        Public Property childQcaWeek4Wed As String

        Public Property childCcsPercentWeek4Thu As Decimal
        Public Property childWithholdingPercentWeek4Thu As Decimal
        Public Property childCcsHoursCoveredWeek4Thu As Decimal
        Public Property childTotalFeeWeek4Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Thu As Decimal
        Public Property childQcaWeek4Thu As String

        Public Property childCcsPercentWeek4Fri As Decimal
        Public Property childWithholdingPercentWeek4Fri As Decimal
        Public Property childCcsHoursCoveredWeek4Fri As Decimal
        Public Property childTotalFeeWeek4Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek4Fri As Decimal
        Public Property childQcaWeek4Fri As String

        Public Property childCcsPercentWeek5Mon As Decimal
        Public Property childWithholdingPercentWeek5Mon As Decimal
        Public Property childCcsHoursCoveredWeek5Mon As Decimal
        Public Property childTotalFeeWeek5Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Mon As Decimal
        Public Property childQcaWeek5Mon As String

        Public Property childCcsPercentWeek5Tue As Decimal
        Public Property childWithholdingPercentWeek5Tue As Decimal
        Public Property childCcsHoursCoveredWeek5Tue As Decimal
        Public Property childTotalFeeWeek5Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Tue As Decimal
        Public Property childQcaWeek5Tue As String

        Public Property childCcsPercentWeek5Wed As Decimal
        Public Property childWithholdingPercentWeek5Wed As Decimal
        Public Property childCcsHoursCoveredWeek5Wed As Decimal
        Public Property childTotalFeeWeek5Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Wed As Decimal
        Public Property childQcaWeek5Wed As String

        Public Property childCcsPercentWeek5Thu As Decimal
        Public Property childWithholdingPercentWeek5Thu As Decimal
        Public Property childCcsHoursCoveredWeek5Thu As Decimal
        Public Property childTotalFeeWeek5Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Thu As Decimal
        Public Property childQcaWeek5Thu As String

        Public Property childCcsPercentWeek5Fri As Decimal
        Public Property childWithholdingPercentWeek5Fri As Decimal
        Public Property childCcsHoursCoveredWeek5Fri As Decimal
        Public Property childTotalFeeWeek5Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek5Fri As Decimal
        Public Property childQcaWeek5Fri As String

        ''' <summary>
        ''' Week 6 Monday is day block 26, so its fields start at property (26 - 1) x 6 + 1 = 151
        ''' and run to 156.
        ''' </summary>
        Public Property childCcsPercentWeek6Mon As Decimal
        Public Property childWithholdingPercentWeek6Mon As Decimal
        Public Property childCcsHoursCoveredWeek6Mon As Decimal
        Public Property childTotalFeeWeek6Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Mon As Decimal
        Public Property childQcaWeek6Mon As String

        Public Property childCcsPercentWeek6Tue As Decimal
        Public Property childWithholdingPercentWeek6Tue As Decimal
        Public Property childCcsHoursCoveredWeek6Tue As Decimal
        Public Property childTotalFeeWeek6Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Tue As Decimal
        Public Property childQcaWeek6Tue As String

        Public Property childCcsPercentWeek6Wed As Decimal
        Public Property childWithholdingPercentWeek6Wed As Decimal
        Public Property childCcsHoursCoveredWeek6Wed As Decimal
        Public Property childTotalFeeWeek6Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Wed As Decimal
        Public Property childQcaWeek6Wed As String

        Public Property childCcsPercentWeek6Thu As Decimal
        Public Property childWithholdingPercentWeek6Thu As Decimal
        Public Property childCcsHoursCoveredWeek6Thu As Decimal
        Public Property childTotalFeeWeek6Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Thu As Decimal
        Public Property childQcaWeek6Thu As String

        Public Property childCcsPercentWeek6Fri As Decimal
        Public Property childWithholdingPercentWeek6Fri As Decimal
        Public Property childCcsHoursCoveredWeek6Fri As Decimal
        Public Property childTotalFeeWeek6Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek6Fri As Decimal
        Public Property childQcaWeek6Fri As String

        Public Property childCcsPercentWeek7Mon As Decimal
        Public Property childWithholdingPercentWeek7Mon As Decimal
        Public Property childCcsHoursCoveredWeek7Mon As Decimal
        Public Property childTotalFeeWeek7Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Mon As Decimal
        Public Property childQcaWeek7Mon As String

        Public Property childCcsPercentWeek7Tue As Decimal
        Public Property childWithholdingPercentWeek7Tue As Decimal
        Public Property childCcsHoursCoveredWeek7Tue As Decimal
        Public Property childTotalFeeWeek7Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Tue As Decimal
        Public Property childQcaWeek7Tue As String

        Public Property childCcsPercentWeek7Wed As Decimal
        Public Property childWithholdingPercentWeek7Wed As Decimal
        Public Property childCcsHoursCoveredWeek7Wed As Decimal
        Public Property childTotalFeeWeek7Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Wed As Decimal
        Public Property childQcaWeek7Wed As String

        Public Property childCcsPercentWeek7Thu As Decimal
        Public Property childWithholdingPercentWeek7Thu As Decimal
        Public Property childCcsHoursCoveredWeek7Thu As Decimal
        Public Property childTotalFeeWeek7Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Thu As Decimal
        Public Property childQcaWeek7Thu As String

        Public Property childCcsPercentWeek7Fri As Decimal
        Public Property childWithholdingPercentWeek7Fri As Decimal
        Public Property childCcsHoursCoveredWeek7Fri As Decimal
        Public Property childTotalFeeWeek7Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek7Fri As Decimal
        Public Property childQcaWeek7Fri As String

        Public Property childCcsPercentWeek8Mon As Decimal
        Public Property childWithholdingPercentWeek8Mon As Decimal
        Public Property childCcsHoursCoveredWeek8Mon As Decimal
        Public Property childTotalFeeWeek8Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Mon As Decimal
        Public Property childQcaWeek8Mon As String

        Public Property childCcsPercentWeek8Tue As Decimal
        Public Property childWithholdingPercentWeek8Tue As Decimal
        Public Property childCcsHoursCoveredWeek8Tue As Decimal
        Public Property childTotalFeeWeek8Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Tue As Decimal
        Public Property childQcaWeek8Tue As String

        Public Property childCcsPercentWeek8Wed As Decimal
        Public Property childWithholdingPercentWeek8Wed As Decimal
        Public Property childCcsHoursCoveredWeek8Wed As Decimal
        Public Property childTotalFeeWeek8Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Wed As Decimal
        Public Property childQcaWeek8Wed As String

        Public Property childCcsPercentWeek8Thu As Decimal
        Public Property childWithholdingPercentWeek8Thu As Decimal
        Public Property childCcsHoursCoveredWeek8Thu As Decimal
        Public Property childTotalFeeWeek8Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Thu As Decimal
        Public Property childQcaWeek8Thu As String

        Public Property childCcsPercentWeek8Fri As Decimal
        Public Property childWithholdingPercentWeek8Fri As Decimal
        Public Property childCcsHoursCoveredWeek8Fri As Decimal
        Public Property childTotalFeeWeek8Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek8Fri As Decimal
        Public Property childQcaWeek8Fri As String

        Public Property childCcsPercentWeek9Mon As Decimal
        Public Property childWithholdingPercentWeek9Mon As Decimal
        Public Property childCcsHoursCoveredWeek9Mon As Decimal
        Public Property childTotalFeeWeek9Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Mon As Decimal
        Public Property childQcaWeek9Mon As String

        Public Property childCcsPercentWeek9Tue As Decimal
        Public Property childWithholdingPercentWeek9Tue As Decimal
        Public Property childCcsHoursCoveredWeek9Tue As Decimal
        Public Property childTotalFeeWeek9Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Tue As Decimal
        Public Property childQcaWeek9Tue As String

        Public Property childCcsPercentWeek9Wed As Decimal
        Public Property childWithholdingPercentWeek9Wed As Decimal
        Public Property childCcsHoursCoveredWeek9Wed As Decimal
        Public Property childTotalFeeWeek9Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Wed As Decimal
        Public Property childQcaWeek9Wed As String

        Public Property childCcsPercentWeek9Thu As Decimal
        Public Property childWithholdingPercentWeek9Thu As Decimal
        Public Property childCcsHoursCoveredWeek9Thu As Decimal
        Public Property childTotalFeeWeek9Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Thu As Decimal
        Public Property childQcaWeek9Thu As String

        Public Property childCcsPercentWeek9Fri As Decimal
        Public Property childWithholdingPercentWeek9Fri As Decimal
        Public Property childCcsHoursCoveredWeek9Fri As Decimal
        Public Property childTotalFeeWeek9Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek9Fri As Decimal
        Public Property childQcaWeek9Fri As String

        Public Property childCcsPercentWeek10Mon As Decimal
        Public Property childWithholdingPercentWeek10Mon As Decimal
        Public Property childCcsHoursCoveredWeek10Mon As Decimal
        Public Property childTotalFeeWeek10Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Mon As Decimal
        Public Property childQcaWeek10Mon As String

        Public Property childCcsPercentWeek10Tue As Decimal
        Public Property childWithholdingPercentWeek10Tue As Decimal
        Public Property childCcsHoursCoveredWeek10Tue As Decimal
        Public Property childTotalFeeWeek10Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Tue As Decimal
        Public Property childQcaWeek10Tue As String

        Public Property childCcsPercentWeek10Wed As Decimal
        Public Property childWithholdingPercentWeek10Wed As Decimal
        Public Property childCcsHoursCoveredWeek10Wed As Decimal
        Public Property childTotalFeeWeek10Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Wed As Decimal
        Public Property childQcaWeek10Wed As String

        Public Property childCcsPercentWeek10Thu As Decimal
        Public Property childWithholdingPercentWeek10Thu As Decimal
        Public Property childCcsHoursCoveredWeek10Thu As Decimal
        Public Property childTotalFeeWeek10Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Thu As Decimal
        Public Property childQcaWeek10Thu As String

        Public Property childCcsPercentWeek10Fri As Decimal
        Public Property childWithholdingPercentWeek10Fri As Decimal
        Public Property childCcsHoursCoveredWeek10Fri As Decimal
        Public Property childTotalFeeWeek10Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek10Fri As Decimal
        Public Property childQcaWeek10Fri As String

        Public Property childCcsPercentWeek11Mon As Decimal
        Public Property childWithholdingPercentWeek11Mon As Decimal
        Public Property childCcsHoursCoveredWeek11Mon As Decimal
        Public Property childTotalFeeWeek11Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Mon As Decimal
        Public Property childQcaWeek11Mon As String

        Public Property childCcsPercentWeek11Tue As Decimal
        Public Property childWithholdingPercentWeek11Tue As Decimal
        Public Property childCcsHoursCoveredWeek11Tue As Decimal
        Public Property childTotalFeeWeek11Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Tue As Decimal
        Public Property childQcaWeek11Tue As String

        Public Property childCcsPercentWeek11Wed As Decimal
        Public Property childWithholdingPercentWeek11Wed As Decimal
        Public Property childCcsHoursCoveredWeek11Wed As Decimal
        Public Property childTotalFeeWeek11Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Wed As Decimal
        Public Property childQcaWeek11Wed As String

        Public Property childCcsPercentWeek11Thu As Decimal
        Public Property childWithholdingPercentWeek11Thu As Decimal
        Public Property childCcsHoursCoveredWeek11Thu As Decimal
        Public Property childTotalFeeWeek11Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Thu As Decimal
        Public Property childQcaWeek11Thu As String

        Public Property childCcsPercentWeek11Fri As Decimal
        Public Property childWithholdingPercentWeek11Fri As Decimal
        Public Property childCcsHoursCoveredWeek11Fri As Decimal
        Public Property childTotalFeeWeek11Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek11Fri As Decimal
        Public Property childQcaWeek11Fri As String

        Public Property childCcsPercentWeek12Mon As Decimal
        Public Property childWithholdingPercentWeek12Mon As Decimal
        Public Property childCcsHoursCoveredWeek12Mon As Decimal
        Public Property childTotalFeeWeek12Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Mon As Decimal
        Public Property childQcaWeek12Mon As String

        Public Property childCcsPercentWeek12Tue As Decimal
        Public Property childWithholdingPercentWeek12Tue As Decimal
        Public Property childCcsHoursCoveredWeek12Tue As Decimal
        Public Property childTotalFeeWeek12Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Tue As Decimal
        Public Property childQcaWeek12Tue As String

        Public Property childCcsPercentWeek12Wed As Decimal
        Public Property childWithholdingPercentWeek12Wed As Decimal
        Public Property childCcsHoursCoveredWeek12Wed As Decimal
        Public Property childTotalFeeWeek12Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Wed As Decimal
        Public Property childQcaWeek12Wed As String

        Public Property childCcsPercentWeek12Thu As Decimal
        Public Property childWithholdingPercentWeek12Thu As Decimal
        Public Property childCcsHoursCoveredWeek12Thu As Decimal
        Public Property childTotalFeeWeek12Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Thu As Decimal
        Public Property childQcaWeek12Thu As String

        Public Property childCcsPercentWeek12Fri As Decimal
        Public Property childWithholdingPercentWeek12Fri As Decimal
        Public Property childCcsHoursCoveredWeek12Fri As Decimal
        Public Property childTotalFeeWeek12Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek12Fri As Decimal
        Public Property childQcaWeek12Fri As String

        ''' <summary>
        ''' Week 13 Monday is day block 61, covering properties 361 to 366.
        ''' </summary>
        Public Property childCcsPercentWeek13Mon As Decimal
        Public Property childWithholdingPercentWeek13Mon As Decimal
        Public Property childCcsHoursCoveredWeek13Mon As Decimal
        Public Property childTotalFeeWeek13Mon As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Mon As Decimal
        Public Property childQcaWeek13Mon As String

        Public Property childCcsPercentWeek13Tue As Decimal
        Public Property childWithholdingPercentWeek13Tue As Decimal
        Public Property childCcsHoursCoveredWeek13Tue As Decimal
        Public Property childTotalFeeWeek13Tue As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Tue As Decimal
        Public Property childQcaWeek13Tue As String

        Public Property childCcsPercentWeek13Wed As Decimal
        Public Property childWithholdingPercentWeek13Wed As Decimal
        Public Property childCcsHoursCoveredWeek13Wed As Decimal
        Public Property childTotalFeeWeek13Wed As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Wed As Decimal
        Public Property childQcaWeek13Wed As String

        Public Property childCcsPercentWeek13Thu As Decimal
        Public Property childWithholdingPercentWeek13Thu As Decimal
        Public Property childCcsHoursCoveredWeek13Thu As Decimal
        Public Property childTotalFeeWeek13Thu As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Thu As Decimal
        Public Property childQcaWeek13Thu As String

        ''' <summary>
        ''' Week 13 Friday is day block 65 and covers properties 385 to 390, the last of the class,
        ''' which matches the 390 total.
        ''' </summary>
        Public Property childCcsPercentWeek13Fri As Decimal
        Public Property childWithholdingPercentWeek13Fri As Decimal
        Public Property childCcsHoursCoveredWeek13Fri As Decimal
        Public Property childTotalFeeWeek13Fri As Decimal
        Public Property childCcmsCalcFreeKindyWeek13Fri As Decimal
        Public Property childQcaWeek13Fri As String

    End Class
    ''' <summary>
    ''' These are the same 65 week-and-day slots as EnroledHours2024, keyed childActualHours instead
    ''' of childEnrolment. A slot never set goes out as 0 hours.
    ''' </summary>
    Public Class attendance2024
        ''' <summary>
        ''' Actual hours are set independently of enrolment, and neither class checks the other. A
        ''' slot may hold more actual than enrolled hours, or actual hours on a day with no
        ''' enrolment.
        ''' </summary>
        Public Property childActualHoursWeek1Mon As Decimal
        Public Property childActualHoursWeek1Tue As Decimal
        Public Property childActualHoursWeek1Wed As Decimal
        Public Property childActualHoursWeek1Thu As Decimal
        Public Property childActualHoursWeek1Fri As Decimal
        ''' <summary>
        ''' Unlike EnroledHours2024, the weeks here run on without blank lines. The order is still
        ''' Monday to Friday within each week, from week 1 to week 13.
        ''' </summary>
        Public Property childActualHoursWeek2Mon As Decimal
        Public Property childActualHoursWeek2Tue As Decimal
        Public Property childActualHoursWeek2Wed As Decimal
        Public Property childActualHoursWeek2Thu As Decimal
        Public Property childActualHoursWeek2Fri As Decimal
        Public Property childActualHoursWeek3Mon As Decimal
        Public Property childActualHoursWeek3Tue As Decimal
        Public Property childActualHoursWeek3Wed As Decimal
        Public Property childActualHoursWeek3Thu As Decimal
        Public Property childActualHoursWeek3Fri As Decimal
        Public Property childActualHoursWeek4Mon As Decimal
        Public Property childActualHoursWeek4Tue As Decimal
        Public Property childActualHoursWeek4Wed As Decimal
        Public Property childActualHoursWeek4Thu As Decimal
        Public Property childActualHoursWeek4Fri As Decimal
        Public Property childActualHoursWeek5Mon As Decimal
        Public Property childActualHoursWeek5Tue As Decimal
        Public Property childActualHoursWeek5Wed As Decimal
        Public Property childActualHoursWeek5Thu As Decimal
        Public Property childActualHoursWeek5Fri As Decimal
        Public Property childActualHoursWeek6Mon As Decimal
        Public Property childActualHoursWeek6Tue As Decimal
        Public Property childActualHoursWeek6Wed As Decimal
        Public Property childActualHoursWeek6Thu As Decimal
        Public Property childActualHoursWeek6Fri As Decimal
        Public Property childActualHoursWeek7Mon As Decimal
        Public Property childActualHoursWeek7Tue As Decimal
        Public Property childActualHoursWeek7Wed As Decimal
        Public Property childActualHoursWeek7Thu As Decimal
        Public Property childActualHoursWeek7Fri As Decimal
        Public Property childActualHoursWeek8Mon As Decimal
        Public Property childActualHoursWeek8Tue As Decimal
        Public Property childActualHoursWeek8Wed As Decimal
        Public Property childActualHoursWeek8Thu As Decimal
        Public Property childActualHoursWeek8Fri As Decimal
        Public Property childActualHoursWeek9Mon As Decimal
        Public Property childActualHoursWeek9Tue As Decimal
        Public Property childActualHoursWeek9Wed As Decimal
        Public Property childActualHoursWeek9Thu As Decimal
        Public Property childActualHoursWeek9Fri As Decimal
        Public Property childActualHoursWeek10Mon As Decimal
        Public Property childActualHoursWeek10Tue As Decimal
        Public Property childActualHoursWeek10Wed As Decimal
        Public Property childActualHoursWeek10Thu As Decimal
        Public Property childActualHoursWeek10Fri As Decimal
        Public Property childActualHoursWeek11Mon As Decimal
        Public Property childActualHoursWeek11Tue As Decimal
        Public Property childActualHoursWeek11Wed As Decimal
        Public Property childActualHoursWeek11Thu As Decimal
        Public Property childActualHoursWeek11Fri As Decimal
        Public Property childActualHoursWeek12Mon As Decimal
        Public Property childActualHoursWeek12Tue As Decimal
        Public Property childActualHoursWeek12Wed As Decimal
        Public Property childActualHoursWeek12Thu As Decimal
        Public Property childActualHoursWeek12Fri As Decimal
        ''' <summary>
        ''' Week 13 ends the class at slot 65, the same limit as enrolment.
        ''' </summary>
        Public Property childActualHoursWeek13Mon As Decimal
        Public Property childActualHoursWeek13Tue As Decimal
        Public Property childActualHoursWeek13Wed As Decimal
        Public Property childActualHoursWeek13Thu As Decimal
        Public Property childActualHoursWeek13Fri As Decimal
    End Class
    ''' <summary>
    ''' Flags here are per week rather than per day. The names use Wk where the other classes spell
    ''' out Week, and the JSON keys follow that spelling.
    ''' </summary>
    Public Class Ineligibility2024
        ''' <summary>
        ''' Each weekly flag starts false, so a week never set reads as not ineligible. The receiver
        ''' cannot tell an unset week from one deliberately marked false.
        ''' </summary>
        Public Property childIneligibleWk1 As Boolean
        Public Property childIneligibleWk2 As Boolean
        Public Property childIneligibleWk3 As Boolean
        Public Property childIneligibleWk4 As Boolean
        Public Property childIneligibleWk5 As Boolean
        Public Property childIneligibleWk6 As Boolean
        Public Property childIneligibleWk7 As Boolean
        Public Property childIneligibleWk8 As Boolean
        Public Property childIneligibleWk9 As Boolean
        Public Property childIneligibleWk10 As Boolean
        Public Property childIneligibleWk11 As Boolean
        Public Property childIneligibleWk12 As Boolean
        ''' <summary>
        ''' Week 13 is the last of the thirteen weekly flags, matching the final week of the hour
        ''' and fee blocks.
        ''' </summary>
        Public Property childIneligibleWk13 As Boolean
    End Class
    ''' <summary>
    ''' Error is a Visual Basic keyword, so the class name needs the square brackets. The brackets
    ''' are not part of the name and never reach the JSON.
    ''' </summary>
    Public Class [Error] 'Do Not Delete: this is part of the CustomMessageBody Class
        ''' <summary>
        ''' code is a String, so codes are compared as text, and a numeric-looking code keeps any
        ''' leading zeros.
        ''' </summary>
        Public Property code As String
        Public Property message As String
        ''' <summary>
        ''' target is a plain String and stays Nothing when the reply omits it, so code that
        ''' displays it needs to allow for that.
        ''' </summary>
        Public Property target As String
        ''' <summary>
        ''' The JSON key contains "@" and a dot, which a VB identifier cannot, so the attribute
        ''' binds it to CommonnumericSeverity. As an Integer it reads 0 when the key is absent.
        ''' </summary>
        <JsonProperty("@Common.numericSeverity")>
        Public Property CommonnumericSeverity As Integer
    End Class
    ''' <summary>
    ''' Error reply body: a single object under the key "error", whose fields fill the nested
    ''' [Error].
    ''' </summary>
    Public Class CustomMessageBody_Acquittal2024
        ''' <summary>
        ''' VB is case-insensitive, so this lowercase name clashes with both the keyword and the
        ''' [Error] type, and the brackets let all three coexist. The lowercase spelling is what
        ''' gets written as the JSON key.
        ''' </summary>
        Public Property [error] As [Error]
    End Class

    Public Class ForecastResponse_Acquittal2024
        ''' <summary>
        ''' The attribute is needed here for the same reason as on the severity key: "@" and "."
        ''' cannot appear in a property name.
        ''' </summary>
        <JsonProperty("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' A reply without a "value" key leaves this list as Nothing rather than empty, so code
        ''' that loops over it should test for Nothing first.
        ''' </summary>
        Public Property value As List(Of [Value])
    End Class

    ''' <summary>
    ''' Submission record. createdAt and modifiedAt are Date, not nullable: a JSON null in either
    ''' fails deserialization, and a missing key leaves Date.MinValue.
    ''' </summary>
    Public Class Value2024
        ''' <summary>
        ''' ID is text, not a numeric or Guid type, so it is matched as a string and any format
        ''' passes through unchanged.
        ''' </summary>
        Public Property ID As String
        Public Property softwareType As String
        Public Property type As String
        ''' <summary>
        ''' period and year are strings, so "2024" and " 2024" are different values and comparisons
        ''' are by text. They need converting before any arithmetic.
        ''' </summary>
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        ''' <summary>
        ''' simulate is a plain Boolean, so a reply that lacks the key reads as false.
        ''' </summary>
        Public Property simulate As Boolean
        ''' <summary>
        ''' status is free text with no enumeration here, so any check on it is a string comparison.
        ''' </summary>
        Public Property status As String
        Public Property createdAt As Date
        Public Property createdBy As String
        Public Property modifiedAt As Date
        Public Property modifiedBy As String
    End Class

    '##############################################################################'
    'UPDATED FOR 2024 Acquittal (02022)

    Public Class AcquittalResultJson2024
        <JsonProperty("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' Each array element becomes one ResultList2024. An empty JSON array gives an empty list,
        ''' while a missing key gives Nothing.
        ''' </summary>
        Public Property value As List(Of ResultList2024)
    End Class

    ''' <summary>
    ''' One acquittal result: a single serviceSummary plus a list of programs, each program holding
    ''' its own list of child summaries. Its createdAt and modifiedAt follow the same Date rules as
    ''' Value2024, so a null in either fails on read.
    ''' </summary>
    Public Class ResultList2024
        ''' <summary>
        ''' Repeats most of Value2024's header fields but has no softwareType, simulate or status.
        ''' Under Newtonsoft's default handling, those keys are ignored when a reply is read into
        ''' this class.
        ''' </summary>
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
        ''' serviceSummary is a single object, not a list, so one result carries at most one service
        ''' summary, and it is Nothing when the key is absent.
        ''' </summary>
        Public Property serviceSummary As ServiceSummary
        ''' <summary>
        ''' programs nests two levels, since each program carries its own childSummaries. Reaching a
        ''' child means looping over the programs and then over each program's list, and either
        ''' level may be Nothing.
        ''' </summary>
        Public Property programs As List(Of Program)
    End Class

    ''' <summary>
    ''' A program record holds its own ID, a separate programId and an up__ID, all strings. Nothing
    ''' in the class fills or compares them.
    ''' </summary>
    Public Class Program2024
        ''' <summary>
        ''' up__ID is read and written under exactly this name, double underscore included. Renaming
        ''' the property to something tidier breaks the binding.
        ''' </summary>
        Public Property up__ID As String
        Public Property ID As String
        ''' <summary>
        ''' programId and ID are distinct keys, so a match on one says nothing about the other.
        ''' </summary>
        Public Property programId As String
        ''' <summary>
        ''' childSummaries starts as Nothing and is filled only by deserialization or by a caller.
        ''' </summary>
        Public Property childSummaries As List(Of ChildSummary)
    End Class

    ''' <summary>
    ''' A child summary carries IDs, eligibility and payment figures only, with no hours, addresses
    ''' or personal details.
    ''' </summary>
    Public Class ChildSummary2024
        ''' <summary>
        ''' Besides its own ID, each child summary carries up__ID and up__up__ID, with names taken
        ''' from the JSON as they stand.
        ''' </summary>
        Public Property up__up__ID As String
        ''' <summary>
        ''' These up__ strings are kept exactly as received. Nothing here compares them with any
        ''' other ID in this file.
        ''' </summary>
        Public Property up__ID As String
        Public Property ID As String
        ''' <summary>
        ''' The summary holds no names or date of birth, so childIdentifier is the only field it
        ''' shares by name with the outer request record.
        ''' </summary>
        Public Property childIdentifier As String
        ''' <summary>
        ''' Integer fields here hold whole numbers only. A value that is never set, or a key that is
        ''' missing, reads as 0.
        ''' </summary>
        Public Property childFullTimeEquivalent As Integer
        ''' <summary>
        ''' childKfsEligible is a plain Boolean, so a summary without the key reads as false.
        ''' </summary>
        Public Property childKfsEligible As Boolean
        ''' <summary>
        ''' Money figures in the summaries are Double, not Decimal, so sums of them can show binary
        ''' rounding. For example, 0.1 + 0.2 does not come out as exactly 0.3 in Double.
        ''' </summary>
        Public Property childAffordabilityPaymentRecoup As Double
        ''' <summary>
        ''' The recoup figure above is Double and this one is Integer, so adding them mixes types,
        ''' and in VB Double + Integer gives a Double.
        ''' </summary>
        Public Property childNotRecouped As Integer
        ''' <summary>
        ''' Types differ within the KindyPlus set: Prior is Integer, while Actual and Acquittal are
        ''' Double. The Ftb set that follows is Integer throughout.
        ''' </summary>
        Public Property childAffordabilityKindyPlusPrior As Integer
        Public Property childAffordabilityKindyPlusActual As Double
        Public Property childAffordabilityKindyPlusAcquittal As Double
        ''' <summary>
        ''' Prior, Actual and Acquittal are three separate keys. Nothing here computes the Acquittal
        ''' figure from the other two.
        ''' </summary>
        Public Property childAffordabilityFtbPrior As Integer
        Public Property childAffordabilityFtbActual As Integer
        Public Property childAffordabilityFtbAcquittal As Integer
    End Class

    ''' <summary>
    ''' Service-level totals. The Prior, Actual and Acquittal sets mix Integer and Double in the
    ''' same way as ChildSummary2024, and the BaseSubsidy and AffordabilityKindyPlus sets hold Prior
    ''' as Integer and the other two as Double.
    ''' </summary>
    Public Class ServiceSummary2024
        ''' <summary>
        ''' Like the program and child records, the service summary carries its own ID and an up__ID
        ''' as plain strings.
        ''' </summary>
        Public Property up__ID As String
        Public Property ID As String
        ''' <summary>
        ''' serviceAriaRating is a string, so it is compared as text rather than as a number.
        ''' </summary>
        Public Property serviceAriaRating As String
        ''' <summary>
        ''' Integer, like childFullTimeEquivalent, and nothing here sums the child values into it.
        ''' </summary>
        Public Property serviceFullTimeEquivalent As Integer
        ''' <summary>
        ''' serviceTotalPayment is Double, while serviceTotalOwing is Integer. A total read into one
        ''' and compared with the other crosses a floating and a whole-number type.
        ''' </summary>
        Public Property serviceTotalPayment As Double
        ''' <summary>
        ''' The counts of unknowns and enrolments are Integer and default to 0 when missing, so a
        ''' missing count and a true zero look the same.
        ''' </summary>
        Public Property serviceNoOfUnknownKindyPlus As Integer
        Public Property serviceNoOfUnknownFtb As Integer
        Public Property serviceNoOfKnownEnrolments As Integer
        ''' <summary>
        ''' Its prefix is seviceNo rather than serviceNo. Since the property name is the JSON key,
        ''' code reading this count has to use that exact spelling.
        ''' </summary>
        Public Property seviceNoOfUnknownEnrolments As Integer
        Public Property serviceNotRecouped As Integer
        ''' <summary>
        ''' Six headings each carry Prior, Actual and Acquittal, giving 6 x 3 = 18 fields from here
        ''' to serviceAffordabilityFtbAcquittal. The headings are BaseSubsidy, UniversalInclusion,
        ''' AriaTeacher, AriaViability, AffordabilityKindyPlus and AffordabilityFtb.
        ''' </summary>
        Public Property serviceBaseSubsidyPrior As Integer
        Public Property serviceBaseSubsidyActual As Double
        Public Property serviceBaseSubsidyAcquittal As Double
        ''' <summary>
        ''' UniversalInclusion, AriaTeacher and AriaViability are Integer in all three positions,
        ''' unlike BaseSubsidy just above.
        ''' </summary>
        Public Property serviceUniversalInclusionPrior As Integer
        Public Property serviceUniversalInclusionActual As Integer
        Public Property serviceUniversalInclusionAcquittal As Integer
        Public Property serviceAriaTeacherPrior As Integer
        Public Property serviceAriaTeacherActual As Integer
        Public Property serviceAriaTeacherAcquittal As Integer
        Public Property serviceAriaViabilityPrior As Integer
        Public Property serviceAriaViabilityActual As Integer
        Public Property serviceAriaViabilityAcquittal As Integer
        Public Property serviceAffordabilityKindyPlusPrior As Integer
        Public Property serviceAffordabilityKindyPlusActual As Double
        Public Property serviceAffordabilityKindyPlusAcquittal As Double
        Public Property serviceAffordabilityFtbPrior As Integer
        Public Property serviceAffordabilityFtbActual As Integer
        Public Property serviceAffordabilityFtbAcquittal As Integer
        ''' <summary>
        ''' serviceTotalOwing is read as its own key. Nothing in the class derives it from
        ''' serviceTotalPayment or from the Acquittal figures.
        ''' </summary>
        Public Property serviceTotalOwing As Integer
    End Class

End Class
