Public Class QKFSChildDetailsFields
    ''' <summary>
    ''' Each entry in childAddresses is one of these, so a child can carry several addresses or
    ''' none. Every part is plain text and nothing here checks it.
    ''' </summary>
    Public Class ChildsAddress
        Public Property childAddressLine1 As String
        Public Property childAddressLine2 As String
        Public Property childAddressSuburb As String
        Public Property childAddressState As String
        Public Property childAddressPostcode As String
    End Class
    ''' <summary>
    ''' Holds 13 weeks of five weekdays each, 65 Decimal slots in all, with no Saturday or Sunday
    ''' slot. Each day is its own named property, so code that fills or totals the grid must name
    ''' all 65 properties rather than loop over them.
    ''' </summary>
    Public Class EnroledHours
        ''' <summary>
        ''' An unset day stays at the Decimal default of 0. A value such as 7.5 keeps its exact
        ''' decimal fraction because the type is Decimal.
        ''' </summary>
        Public Property childEnrolmentWeek1Mon As Decimal
        Public Property childEnrolmentWeek1Tue As Decimal
        Public Property childEnrolmentWeek1Wed As Decimal
        Public Property childEnrolmentWeek1Thu As Decimal
        Public Property childEnrolmentWeek1Fri As Decimal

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

        Public Property childEnrolmentWeek13Mon As Decimal
        Public Property childEnrolmentWeek13Tue As Decimal
        Public Property childEnrolmentWeek13Wed As Decimal
        Public Property childEnrolmentWeek13Thu As Decimal
        Public Property childEnrolmentWeek13Fri As Decimal
    End Class


    ''' <summary>
    ''' ChildSummary in the reply also has a property named childIdentifier. Matching a summary back
    ''' to this record has to go through that value.
    ''' </summary>
    Public Property childIdentifier As String
    Public Property childNameFirst As String
    Public Property childNameLast As String
    ''' <summary>
    ''' Kept as a String, so no date parsing or format check happens here, and whatever text is
    ''' assigned is what gets serialized.
    ''' </summary>
    Public Property childDateOfBirth As String
    Public Property childGender As String
    ''' <summary>
    ''' The Boolean flags from here down default to False, so an unset flag cannot be told apart
    ''' from an explicit no.
    ''' </summary>
    Public Property childNonEnglishSpeakingBackground As Boolean
    Public Property childFamilyTaxBenefitA As Boolean
    Public Property childFamilyTaxBenefitB As Boolean
    Public Property childDiscretionary As Boolean
    Public Property childDisability As Boolean
    Public Property childRepeating As Boolean
    Public Property childAccs As Boolean
    ''' <summary>
    ''' Defaults to 0 when not assigned.
    ''' </summary>
    Public Property childOutOfPocketFee As Decimal
    Public Property childKfs As Boolean
    Public Property childHealthCareCard As Boolean
    Public Property childDeptVeteranAffairsCard As Boolean
    Public Property childKinshipCare As Boolean
    Public Property childMultiBirth As Boolean
    Public Property childFormalProtectionCare As Boolean
    ''' <summary>
    ''' This one is a String, unlike the Boolean flags around it, so it can hold more than two
    ''' answers and defaults to Nothing.
    ''' </summary>
    Public Property childIsAboriginalOrTorresStraitIslander As String
    Public Property childIsRefugeeOrHumanitarianVisaHolder As Boolean
    Public Property childVisaType As String
    ''' <summary>
    ''' Starts as Nothing, not an empty list, so callers must create it before adding addresses.
    ''' </summary>
    Public Property childAddresses As List(Of ChildsAddress)
    ''' <summary>
    ''' Also Nothing until assigned. Newtonsoft writes an unset value as null by default rather than
    ''' as a grid of zeros.
    ''' </summary>
    Public Property enrolment As EnroledHours

    '//RESPONSE PAYLOAD==============================
    Class [Error]
        ''' <summary>
        ''' Error carries code, message and target as text, plus a numeric severity read from a key
        ''' that VB cannot use as a name.
        ''' </summary>
        Public Property code As String
        Public Property message As String
        Public Property target As String
        <Newtonsoft.Json.JsonPropertyAttribute("@Common.numericSeverity")>
        Public Property CommonnumericSeverity As Integer
    End Class
    ''' <summary>
    ''' Wraps the Error so that a body of the form {"error": {...}} deserializes. The brackets let
    ''' the keyword-like name be used as a property.
    ''' </summary>
    Class CustomMessageBody
        Public Property [error] As [Error]
    End Class
    Public Class ForecastResponse
        <Newtonsoft.Json.JsonPropertyAttribute("@odata.context")>
        Public Property odatacontext As String
        Public Property value As List(Of Value)
    End Class
    Public Class Value
        Public Property ID As String
        Public Property softwareType As String
        Public Property type As String
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        Public Property simulate As Boolean
        Public Property status As String
        ''' <summary>
        ''' Deserialized into DateTime, so a timestamp Newtonsoft cannot parse makes deserialization
        ''' throw.
        ''' </summary>
        Public Property createdAt As DateTime
        Public Property createdBy As String
        Public Property modifiedAt As DateTime
        ''' <summary>
        ''' Unlike ResultList.programs, these two stay as raw text. Any nested structure inside them
        ''' is not parsed into objects here.
        ''' </summary>
        Public Property enrolments As String
        Public Property programs As String

    End Class

    ''' <summary>
    ''' The second envelope, whose entries are ResultList objects with structured summaries instead
    ''' of strings.
    ''' </summary>
    Public Class ForecastResultJson
        <Newtonsoft.Json.JsonPropertyAttribute("@odata.context")>
        Public Property odatacontext As String
        Public Property value As List(Of ResultList)
    End Class
    Public Class ResultList
        Public Property ID As String
        Public Property createdAt As DateTime
        Public Property createdBy As String
        Public Property modifiedAt As DateTime
        Public Property modifiedBy As String
        Public Property type As String
        Public Property period As String
        Public Property year As String
        Public Property agreementNumber As String
        Public Property yourDescription As String
        Public Property beneficiaryAccountNumber As String
        ''' <summary>
        ''' A single nested object per result, while programs below is a list. Either one is Nothing
        ''' if its key is absent from the JSON.
        ''' </summary>
        Public Property serviceSummary As ServiceSummary
        Public Property programs As List(Of Program)
    End Class

    Public Class Program
        ''' <summary>
        ''' The double-underscore names are kept exactly as written, so they bind to JSON keys
        ''' spelled the same way.
        ''' </summary>
        Public Property up__ID As String
        Public Property ID As String
        Public Property programId As String
        Public Property childSummaries As List(Of ChildSummary)
    End Class
    Public Class ChildSummary
        ''' <summary>
        ''' ChildSummary carries both up__up__ID and up__ID, one more of these keys than Program
        ''' has.
        ''' </summary>
        Public Property up__up__ID As String
        Public Property up__ID As String
        Public Property ID As String
        Public Property childIdentifier As String
        ''' <summary>
        ''' The forecast figures in this class are Double rather than Decimal, so they hold binary
        ''' floating-point values.
        ''' </summary>
        Public Property childFullTimeEquivalent As Double
        Public Property childKfsEligible As Boolean
        Public Property childAffordabilityKindyPlusForecast As Double
        Public Property childAffordabilityFtbForecast As Double
    End Class
    Public Class ServiceSummary
        Public Property up__ID As String
        Public Property ID As String
        Public Property serviceAriaRating As String
        Public Property serviceFullTimeEquivalent As Double
        Public Property serviceTotalPayment As Double
        ''' <summary>
        ''' Count fields are Integer, so a fractional value in the JSON would not fit them.
        ''' </summary>
        Public Property serviceNoOfUnknownKindyPlus As Integer
        Public Property serviceNoOfUnknownFtb As Integer
        Public Property serviceNoOfKnownEnrolments As Integer
        ''' <summary>
        ''' Binding depends on this exact spelling. Renaming the property to match its neighbours
        ''' would stop it picking up its current JSON key, and it would stay 0.
        ''' </summary>
        Public Property seviceNoOfUnknownEnrolments As Integer
        Public Property serviceAffordability As Double
        Public Property serviceStandardSubsidy As Integer
        Public Property serviceUniversalInclusion As Integer
        Public Property serviceAriaTeacher As Integer
        Public Property serviceAriaViability As Integer
    End Class



End Class
