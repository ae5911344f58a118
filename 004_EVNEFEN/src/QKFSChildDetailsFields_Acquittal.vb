''' <summary>
''' Serialised into the body sent for one child's acquittal. The nested types live inside this
''' class, so outside code names them as QKFSChildDetailsFields_Acquittal.EnroledHours and so on.
''' </summary>
Public Class QKFSChildDetailsFields_Acquittal

    Public Property childIdentifier As String 'Child’s PRODAID (or NDIS if known, e.g. Backup Care). This is the only field required for service requests.
    Public Property childNameFirst As String 'Legal first name
    Public Property childNameLast As String 'Legal last name
    ''' <summary>
    ''' The class does not check this format. Callers should format the date with
    ''' ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), because a non-Gregorian current
    ''' culture can change the year digits.
    ''' </summary>
    Public Property childDateOfBirth As String 'Date of birth – must be in date format CCYY-MM-DD
    Public Property childGender As String 'Code for the gender of the child. Male, Female, Other, Prefer not to say, Unknown.
    Public Property childNonEnglishSpeakingBackground As Boolean       ''Y/N. If the child speaks English at home as well as another language they are not considered to be from a NESB. If all family members including the child speak a language other than English it is a NESB.
    Public Property childFamilyTaxBenefitA As Boolean ' Y/N Family Tax Benefit Part A
    Public Property childFamilyTaxBenefitB As Boolean ' Y/N. Family Tax Benefit Part B
    Public Property childDiscretionary As Boolean ' If the child is eligible for the Discretionary 20% Subsidy
    Public Property childDiscretionaryStartDate As String 'Date the child became eligible for the Discretionary 20% Subsidy – must be in date format CCYY-MM-DD
    Public Property childDisability As Boolean 'Y/N Is the child recorded as having a disability - if Child Care Subsidy is paid as a ‘Disability Support Subsidy’, enter Y
    Public Property childRepeating As Boolean 'Y/N Is the child recorded as repeating the year due to a developmental concern – if Child Care Subsidy is paid as a ‘Disability Support Subsidy’, enter Y
    Public Property childAccs As Boolean 'Y/N Is child part of the Additional Childcare Subsidy (ACCS) – if Additional Child Care Subsidy (ACCS) is paid as ‘Health & Wellbeing’ on the child, enter Y
    Public Property childAccsChangedDate As String 'Date ACCS related to this child was changed – must be in date format CCYY-MM-DD
    ''' <summary>
    ''' Decimal keeps cents exact, so a rate such as 12.35 is sent as entered, with no binary
    ''' rounding.
    ''' </summary>
    Public Property childOutOfPocketFee As Decimal '$ amount of the 'out of pocket' charge which is charged to parents – as a fixed daily rate
    Public Property childKfs As Boolean 'Y/N Is the child recorded as eligible for the Kindy Funding Supplement from the State or Territory
    Public Property childHealthCareCard As Boolean 'Y/N If the child holds a Health Care Card
    Public Property childHealthCareCardStartDate As String 'Date child became eligible for Centrelink Health Care Card- must be in date format CCYY-MM-DD
    Public Property childDeptVeteranAffairsCard As Boolean 'Y/N If the child holds a Department of Veteran Affairs Card
    Public Property childDeptVeteranAffairsCardStartDate As String 'Date child became eligible for Department of Veteran Affairs Card- must be in date format CCYY-MM-DD
    '***future use if passed by parent at enrolment
    Public Property childKinshipCare As Boolean 'Y/N Child's care is provided under a Kinship care arrangement
    Public Property childKinshipCareStartDate As String 'Date child's care started under a Kinship arrangement - must be in date format CCYY-MM-DD
    Public Property childMultiBirth As Boolean 'Y/N Is the child part of a multi-births arrangement
    Public Property childMultiBirthStartDate As String 'Date child's care into a multi-births arrangement - must be in date format CCYY-MM-DD
    Public Property childFormalProtectionCare As Boolean 'Y/N Child's care is provided under a Formal Protection arrangement
    Public Property childFormalProtectionCareStartDate As String 'Date child's care started under Formal Protection arrangement - must be in date format CCYY-MM-DD
    ''' <summary>
    ''' Kept as a String rather than a Boolean because there are three possible answers, including
    ''' declining to state.
    ''' </summary>
    Public Property childIsAboriginalOrTorresStraitIslander As String 'Indicates if the child’s origins are Aboriginal or a Torres Strait Islander. NO, YES or Declined to state
    Public Property childIsRefugeeOrHumanitarianVisaHolder As Boolean 'Y/N If the child holds a permanent humanitarian visa or is a refugee
    Public Property childVisaType As String 'If the child is an eligible humanitarian visa holder, what type it is.
    ''' <summary>
    ''' Starts as Nothing because no list is created here. Assign a new List before adding
    ''' addresses, or Add will throw.
    ''' </summary>
    Public Property childAddresses As List(Of ChildsAddress)
    ''' <summary>
    ''' Starts as Nothing, as do attendance, childIneligibility and transitionStatement. Each must
    ''' be created before its fields can be set.
    ''' </summary>
    Public Property enrolment As EnroledHours
    Public Property attendance As ActualHours
    Public Property childIneligibility As Ineligibility
    Public Property transitionStatement As TransStatement
    ''' <summary>
    ''' The three codes are plain Integers, so any code left unset is sent as 0. A real code of 0
    ''' cannot be told apart from an unset one.
    ''' </summary>
    Public Class TransStatement
        Public Property transStatementCatholic As Integer 'Code to identify Catholic Centre
        Public Property transStatementIndependent As Integer 'Code to identify Independent Centre
        Public Property transStatementState As Integer 'Code to identify State Centre
        End Class
    Public Class ChildsAddress
        Public Property childAddressLine1 As String 'Address line 1
        Public Property childAddressLine2 As String 'Address line 2
        Public Property childAddressSuburb As String 'Address suburb
        Public Property childAddressState As String 'Address state
        Public Property childAddressPostcode As String 'Address postcode
    End Class

    ''' <summary>
    ''' Holds 13 weeks of 5 weekdays, which is 65 properties, and there are no weekend fields. Any
    ''' unset day holds 0, so a day with no hours and a day never filled in look the same to the
    ''' receiver. For example, 7.5 hours each weekday gives 37.5 for the week and 487.5 across all
    ''' 13 weeks.
    ''' </summary>
    Public Class EnroledHours
        ''' <summary>
        ''' Decimal holds fractional hours exactly, so 7.5 and 0.25 are sent as written.
        ''' </summary>
        Public Property childEnrolmentWeek1Mon As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek1Tue As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek1Wed As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek1Thu As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek1Fri As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek2Mon As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek2Tue As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek2Wed As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek2Thu As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek2Fri As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek3Mon As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek3Tue As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek3Wed As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek3Thu As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek3Fri As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek4Mon As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek4Tue As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek4Wed As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek4Thu As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek4Fri As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek5Mon As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek5Tue As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek5Wed As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek5Thu As Decimal 'Number of hours the child is enrolled for this day
        Public Property childEnrolmentWeek5Fri As Decimal 'Number of hours the child is enrolled for this day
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
    ''' Follows the same week and day layout as EnroledHours, so WeekN and day names line up one for
    ''' one when comparing enrolled and actual hours. Unset days are also 0 here.
    ''' </summary>
    Public Class ActualHours
        Public Property childActualHoursWeek1Mon As Decimal
        Public Property childActualHoursWeek1Tue As Decimal
        Public Property childActualHoursWeek1Wed As Decimal
        Public Property childActualHoursWeek1Thu As Decimal
        Public Property childActualHoursWeek1Fri As Decimal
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
        Public Property childActualHoursWeek13Mon As Decimal
        Public Property childActualHoursWeek13Tue As Decimal
        Public Property childActualHoursWeek13Wed As Decimal
        Public Property childActualHoursWeek13Thu As Decimal
        Public Property childActualHoursWeek13Fri As Decimal
        End Class
    ''' <summary>
    ''' Holds one flag per week, and the week numbers match those in EnroledHours and ActualHours.
    ''' Any week left unset is False.
    ''' </summary>
    Public Class Ineligibility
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
        Public Property childIneligibleWk13 As Boolean


    End Class
    ''' <summary>
    ''' Error is a VB keyword, so the brackets are needed to use it as a class name. The brackets
    ''' are not part of the name Newtonsoft sees.
    ''' </summary>
    Public Class [Error]
        Public Property code As String
        Public Property message As String
        Public Property target As String
        <Newtonsoft.Json.JsonProperty("@Common.numericSeverity")>
        Public Property CommonnumericSeverity As Integer
    End Class
    ''' <summary>
    ''' Models an error body whose only top-level key is "error". Any other keys in the response are
    ''' dropped when this is the target type.
    ''' </summary>
    Public Class CustomMessageBody_Acquittal
        Public Property [error] As [Error]
    End Class
    Public Class ForecastResponse_Acquittal
        <Newtonsoft.Json.JsonProperty("@odata.context")>
        Public Property odatacontext As String
        ''' <summary>
        ''' OData returns collections under the key "value". The property name must stay lower-case
        ''' "value" unless a JsonProperty attribute is added to keep it.
        ''' </summary>
        Public Property value As List(Of Value)
    End Class
    ''' <summary>
    ''' One entry of the returned collection. The class name is not tied to JSON, but other code
    ''' refers to it as QKFSChildDetailsFields_Acquittal.Value.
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
        Public Property simulate As Boolean
        Public Property status As String
        ''' <summary>
        ''' Newtonsoft parses these from the JSON date string. The Kind of the resulting DateTime
        ''' depends on the serializer settings in use, so compare them with that in mind.
        ''' </summary>
        Public Property createdAt As DateTime
        Public Property createdBy As String
        Public Property modifiedAt As DateTime
        Public Property modifiedBy As String
    End Class

End Class
