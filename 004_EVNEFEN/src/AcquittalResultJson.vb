' Defines the shape of an OData JSON response for deserialising with Newtonsoft.Json.
' AcquittalResultJson is the root and holds a list of Value records. Each Value holds one
' ServiceSummary and a list of Program, and each Program holds a list of ChildSummary. Properties
' without an attribute bind to JSON keys of the same name, and any key that is absent leaves the
' property at its default (Nothing, 0, False).
Imports System.Collections.Generic
Imports Newtonsoft.Json

Public Class AcquittalResultJson
        <JsonProperty("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' Holds the records of the "value" array. If the response has no such key, this stays
        ''' Nothing rather than an empty list.
        ''' </summary>
        Public Property value As List(Of Value)
    End Class

    Public Class Value
        Public Property ID As String
        ''' <summary>
        ''' An absent timestamp leaves this at DateTime.MinValue, because DateTime is a value type.
        ''' </summary>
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
        Public Property serviceSummary As ServiceSummary
        Public Property programs As List(Of Program)
    End Class

    Public Class Program
        Public Property up__ID As String
        Public Property ID As String
        Public Property programId As String
        Public Property childSummaries As List(Of ChildSummary)
    End Class

    Public Class ChildSummary
        Public Property up__up__ID As String
        Public Property up__ID As String
        Public Property ID As String
        Public Property childIdentifier As String
        ''' <summary>
        ''' The numeric properties are not Nullable, so a JSON null for any of them makes
        ''' deserialisation fail. A whole number fits a Double property, but a number with a
        ''' fraction such as 1.5 cannot bind to an Integer one.
        ''' </summary>
        Public Property childFullTimeEquivalent As Integer
        Public Property childKfsEligible As Boolean
        Public Property childAffordabilityPaymentRecoup As Double
        Public Property childNotRecouped As Integer
        Public Property childAffordabilityKindyPlusPrior As Integer
        Public Property childAffordabilityKindyPlusActual As Double
        Public Property childAffordabilityKindyPlusAcquittal As Double
        Public Property childAffordabilityFtbPrior As Integer
        Public Property childAffordabilityFtbActual As Integer
        Public Property childAffordabilityFtbAcquittal As Integer
    End Class

    Public Class ServiceSummary
        Public Property up__ID As String
        Public Property ID As String
        Public Property serviceAriaRating As String
        Public Property serviceFullTimeEquivalent As Integer
        Public Property serviceTotalPayment As Double
        Public Property serviceNoOfUnknownKindyPlus As Integer
        Public Property serviceNoOfUnknownFtb As Integer
        Public Property serviceNoOfKnownEnrolments As Integer
        ''' <summary>
        ''' With no attribute, this binds only to a key spelled "seviceNoOfUnknownEnrolments". The
        ''' match ignores case, so "SeviceNoOfUnknownEnrolments" also binds.
        ''' </summary>
        Public Property seviceNoOfUnknownEnrolments As Integer
        Public Property serviceNotRecouped As Integer
        Public Property serviceBaseSubsidyPrior As Integer
        Public Property serviceBaseSubsidyActual As Double
        Public Property serviceBaseSubsidyAcquittal As Double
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
        Public Property serviceTotalOwing As Integer
    End Class
