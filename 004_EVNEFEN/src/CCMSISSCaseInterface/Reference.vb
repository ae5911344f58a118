' Defines the XML shapes used to ask a remote service for case records and to read its paged
' answers, plus a SOAP client that fetches messages. A caller fills QueryISCases_Input with
' optional filters and paging values. The answer comes back as QueryISCases_Output or
' QueryISInnovativeSolutionsCase_Output, each with outcome strings, a last-page marker and an
' array of case records; an ISCase record nests further arrays such as its Day list. The two
' completed-event-args classes rethrow an asynchronous call's error and otherwise cast slot 0 of
' its result array to the typed output. FaCSIAMessageInterface calls RetrieveMessages
' synchronously or asynchronously, and its Url and UseDefaultCredentials setters share a flag that
' decides whether moving to another address switches default credentials off.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISSCaseInterface
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Day
        
        ''' <summary>
        ''' Day is the item type of ISCase.ListOfDays. All four of its values are plain strings, so
        ''' no number, date or code in them is parsed or checked here. A member left as Nothing is
        ''' simply left out when the object is written to XML.
        ''' </summary>
        Private faHCSIAChildIdField As String
        
        ''' <summary>
        ''' Kept as text rather than Date, so its format is exactly what arrives in the XML; a
        ''' caller that needs a real date must parse it and handle a blank or Nothing value first.
        ''' </summary>
        Private dayOfCareField As String
        
        ''' <summary>
        ''' Free text with no enumeration behind it; matching it against known payment codes is left
        ''' to the caller.
        ''' </summary>
        Private paymentTypeField As String
        
        ''' <summary>
        ''' Stored on its own; nothing in Day ties it to DayOfCare or PaymentType, so the three can
        ''' be set in any order or not at all.
        ''' </summary>
        Private variableWeekField As String
        
        '''<remarks/>
        Public Property FaHCSIAChildId() As String
            Get
                ' Returns the stored string as received; Nothing when the element was missing from
                ' the response.
                Return Me.faHCSIAChildIdField
            End Get
            Set
                Me.faHCSIAChildIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set
                Me.dayOfCareField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VariableWeek() As String
            Get
                Return Me.variableWeekField
            End Get
            Set
                Me.variableWeekField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISCase
        
        ''' <summary>
        ''' ISCase is one record in QueryISCases_Output.ListOfISCases. The primary carer and up to
        ''' three backup carers are flattened into numbered field groups, while ListOfCarers also
        ''' carries carers as an array. Nothing in this class keeps the flattened fields and the
        ''' array in step with each other.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' Each backup slot 1 to 3 has a first name, id, last name and post code. Nothing marks a
        ''' slot as unused except its strings being Nothing or empty, so test the id before treating
        ''' a slot as filled.
        ''' </summary>
        Private backup1CarerFirstNameField As String
        
        ''' <summary>
        ''' Ids are strings, so they compare as text: a value of "007" differs from "7" here.
        ''' </summary>
        Private backup1CarerIdField As String
        
        Private backup1CarerLastNameField As String
        
        ''' <summary>
        ''' Post codes are strings, which keeps any leading zero that a numeric type would drop; for
        ''' example "0800" stays four characters.
        ''' </summary>
        Private backup1CarerPostCodeField As String
        
        Private backup2CarerFirstNameField As String
        
        Private backup2CarerIdField As String
        
        Private backup2CarerLastNameField As String
        
        Private backup2CarerPostCodeField As String
        
        Private backup3CarerFirstNameField As String
        
        Private backup3CarerIdField As String
        
        Private backup3CarerLastNameField As String
        
        Private backup3CarerPostCodeField As String
        
        ''' <summary>
        ''' Type and Status are free text with no enumeration behind them, so branching on them
        ''' needs exact string comparison at the caller.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' EndDate is a value type and cannot be Nothing, so an unset end date reads as
        ''' Date.MinValue. Only EndDateSpecified tells a real date apart from that default.
        ''' </summary>
        Private endDateField As Date
        
        ''' <summary>
        ''' XmlSerializer writes EndDate only while this flag is True, and sets the flag to True
        ''' when the element is present on input. Setting EndDate without the flag therefore leaves
        ''' the element out of the XML.
        ''' </summary>
        Private endDateFieldSpecified As Boolean
        
        Private iSAOrgNameField As String
        
        Private iSARegionField As String
        
        Private iSCaseIdField As String
        
        Private iSFFirstNameField As String
        
        Private iSFLastNameField As String
        
        ''' <summary>
        ''' Hour balances and allowances are strings, so comparing the balance with
        ''' TotalISNonFaceToFaceHrsAllowed needs parsing by the caller, with a blank or Nothing
        ''' value handled before arithmetic.
        ''' </summary>
        Private iSNonFaceToFaceHrsBalanceField As String
        
        Private primaryCarerFirstNameField As String
        
        Private primaryCarerIdField As String
        
        Private primaryCarerLastNameField As String
        
        Private primaryCarerPostCodeField As String
        
        ''' <summary>
        ''' Works the same way as EndDate: a value field plus a Specified flag, with Date.MinValue
        ''' and a False flag when the element was absent.
        ''' </summary>
        Private reviewDateField As Date
        
        Private reviewDateFieldSpecified As Boolean
        
        Private settingField As String
        
        ''' <summary>
        ''' Works the same way as EndDate; the flag below must be True for the start date to reach
        ''' the XML.
        ''' </summary>
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private statusField As String
        
        ''' <summary>
        ''' This total is a string like the balance above it, so no check here keeps the balance at
        ''' or below the total.
        ''' </summary>
        Private totalISNonFaceToFaceHrsAllowedField As String
        
        ''' <summary>
        ''' Each of the three DateLast fields has its own Specified flag, so a record can carry any
        ''' subset of them. A False flag only means that element was absent from the XML.
        ''' </summary>
        Private dateLastInactivatedField As Date
        
        Private dateLastInactivatedFieldSpecified As Boolean
        
        Private dateLastWithdrawnField As Date
        
        Private dateLastWithdrawnFieldSpecified As Boolean
        
        Private dateLastReactivatedField As Date
        
        Private dateLastReactivatedFieldSpecified As Boolean
        
        ''' <summary>
        ''' CareProvision and CareEnvironmentName are opaque text passed through unchanged.
        ''' </summary>
        Private careProvisionField As String
        
        Private careEnvironmentNameField As String
        
        Private iARegionField As String
        
        Private iPFirstNameField As String
        
        Private iPLastNameField As String
        
        Private iAOrgNameField As String
        
        ''' <summary>
        ''' The five arrays stay Nothing when their wrapper element is missing, and an empty wrapper
        ''' gives a zero-length array. Loops must test for Nothing before reading Length.
        ''' </summary>
        Private listOfDaysField() As Day
        
        Private listOfCareHoursField() As CareHours
        
        Private listOfSupportHoursField() As SupportHours
        
        Private listOfISEnrolmentsField() As ISEnrolment
        
        Private listOfCarersField() As Carer
        
        '''<remarks/>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup1CarerFirstName() As String
            Get
                Return Me.backup1CarerFirstNameField
            End Get
            Set
                Me.backup1CarerFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup1CarerId() As String
            Get
                Return Me.backup1CarerIdField
            End Get
            Set
                Me.backup1CarerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup1CarerLastName() As String
            Get
                Return Me.backup1CarerLastNameField
            End Get
            Set
                Me.backup1CarerLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup1CarerPostCode() As String
            Get
                Return Me.backup1CarerPostCodeField
            End Get
            Set
                Me.backup1CarerPostCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup2CarerFirstName() As String
            Get
                Return Me.backup2CarerFirstNameField
            End Get
            Set
                Me.backup2CarerFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup2CarerId() As String
            Get
                Return Me.backup2CarerIdField
            End Get
            Set
                Me.backup2CarerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup2CarerLastName() As String
            Get
                Return Me.backup2CarerLastNameField
            End Get
            Set
                Me.backup2CarerLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup2CarerPostCode() As String
            Get
                Return Me.backup2CarerPostCodeField
            End Get
            Set
                Me.backup2CarerPostCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup3CarerFirstName() As String
            Get
                Return Me.backup3CarerFirstNameField
            End Get
            Set
                Me.backup3CarerFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup3CarerId() As String
            Get
                Return Me.backup3CarerIdField
            End Get
            Set
                Me.backup3CarerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup3CarerLastName() As String
            Get
                Return Me.backup3CarerLastNameField
            End Get
            Set
                Me.backup3CarerLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Backup3CarerPostCode() As String
            Get
                Return Me.backup3CarerPostCodeField
            End Get
            Set
                Me.backup3CarerPostCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                ' The element is typed as an XML date, so only the calendar day is written and
                ' read; any time of day on the assigned value is dropped in the XML.
                Return Me.endDateField
            End Get
            Set
                ' Assigning here does not touch EndDateSpecified; set that flag too or the new
                ' value will not be serialized.
                Me.endDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; it only steers whether EndDate is
                ' written and records whether EndDate was read.
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISAOrgName() As String
            Get
                Return Me.iSAOrgNameField
            End Get
            Set
                Me.iSAOrgNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISARegion() As String
            Get
                Return Me.iSARegionField
            End Get
            Set
                Me.iSARegionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISFFirstName() As String
            Get
                Return Me.iSFFirstNameField
            End Get
            Set
                Me.iSFFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISFLastName() As String
            Get
                Return Me.iSFLastNameField
            End Get
            Set
                Me.iSFLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISNonFaceToFaceHrsBalance() As String
            Get
                Return Me.iSNonFaceToFaceHrsBalanceField
            End Get
            Set
                Me.iSNonFaceToFaceHrsBalanceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrimaryCarerFirstName() As String
            Get
                Return Me.primaryCarerFirstNameField
            End Get
            Set
                Me.primaryCarerFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrimaryCarerId() As String
            Get
                Return Me.primaryCarerIdField
            End Get
            Set
                Me.primaryCarerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrimaryCarerLastName() As String
            Get
                Return Me.primaryCarerLastNameField
            End Get
            Set
                Me.primaryCarerLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrimaryCarerPostCode() As String
            Get
                Return Me.primaryCarerPostCodeField
            End Get
            Set
                Me.primaryCarerPostCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ReviewDate() As Date
            Get
                Return Me.reviewDateField
            End Get
            Set
                ' As with EndDate, set ReviewDateSpecified to True alongside this value, or the
                ' review date is omitted from the XML.
                Me.reviewDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ReviewDateSpecified() As Boolean
            Get
                Return Me.reviewDateFieldSpecified
            End Get
            Set
                Me.reviewDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Setting() As String
            Get
                Return Me.settingField
            End Get
            Set
                Me.settingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                ' Only the day part survives serialization, and only while StartDateSpecified is
                ' True.
                Me.startDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalISNonFaceToFaceHrsAllowed() As String
            Get
                Return Me.totalISNonFaceToFaceHrsAllowedField
            End Get
            Set
                Me.totalISNonFaceToFaceHrsAllowedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastInactivated() As Date
            Get
                Return Me.dateLastInactivatedField
            End Get
            Set
                ' Each DateLast value needs its matching Specified flag set before it is sent; the
                ' three flags are independent of one another.
                Me.dateLastInactivatedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastInactivatedSpecified() As Boolean
            Get
                Return Me.dateLastInactivatedFieldSpecified
            End Get
            Set
                Me.dateLastInactivatedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastWithdrawn() As Date
            Get
                Return Me.dateLastWithdrawnField
            End Get
            Set
                Me.dateLastWithdrawnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastWithdrawnSpecified() As Boolean
            Get
                Return Me.dateLastWithdrawnFieldSpecified
            End Get
            Set
                Me.dateLastWithdrawnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastReactivated() As Date
            Get
                Return Me.dateLastReactivatedField
            End Get
            Set
                Me.dateLastReactivatedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastReactivatedSpecified() As Boolean
            Get
                Return Me.dateLastReactivatedFieldSpecified
            End Get
            Set
                Me.dateLastReactivatedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CareProvision() As String
            Get
                Return Me.careProvisionField
            End Get
            Set
                Me.careProvisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set
                Me.careEnvironmentNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set
                Me.iARegionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set
                Me.iPFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set
                Me.iPLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set
                Me.iAOrgNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfDays() As Day()
            Get
                ' Returns the stored array itself, not a copy, so changes a caller makes to its
                ' elements are seen by any later serialization of this record.
                Return Me.listOfDaysField
            End Get
            Set
                ' Because the items are declared non-nullable, Nothing entries in an assigned
                ' array are skipped when writing, so the XML can hold fewer Day elements than the
                ' array's Length.
                Me.listOfDaysField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCareHours() As CareHours()
            Get
                Return Me.listOfCareHoursField
            End Get
            Set
                Me.listOfCareHoursField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfSupportHours() As SupportHours()
            Get
                Return Me.listOfSupportHoursField
            End Get
            Set
                Me.listOfSupportHoursField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfISEnrolments() As ISEnrolment()
            Get
                Return Me.listOfISEnrolmentsField
            End Get
            Set
                Me.listOfISEnrolmentsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCarers() As Carer()
            Get
                ' Nothing when the response had no carer list. This array and the numbered carer
                ' fields above come from separate elements and may disagree.
                Return Me.listOfCarersField
            End Get
            Set
                Me.listOfCarersField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISInnovativeSolutionsCase
        
        ''' <summary>
        ''' One record in QueryISInnovativeSolutionsCase_Output. It shares CCBApprovalId, the dates,
        ''' Type, Status and the IP and IA fields with ISCase, but has no carer or day arrays. Code
        ''' that handles both record kinds needs a separate mapping for each.
        ''' </summary>
        Private innovationCaseIdField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' StartDate and EndDate follow the value-plus-Specified pattern: Date.MinValue with a
        ''' False flag means the element was absent.
        ''' </summary>
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private typeField As String
        
        Private statusField As String
        
        ''' <summary>
        ''' Executed is typed String, not Boolean, so no conversion happens here; callers compare
        ''' the text themselves.
        ''' </summary>
        Private executedField As String
        
        ''' <summary>
        ''' Free text, passed through as received.
        ''' </summary>
        Private acquittalStatusField As String
        
        Private iPFirstNameField As String
        
        Private iPLastNameField As String
        
        Private careEnvironmentNameField As String
        
        Private iARegionField As String
        
        Private iAOrgNameField As String
        
        ''' <summary>
        ''' A short text value stored as given; no length limit is applied here.
        ''' </summary>
        Private shortDescriptionField As String
        
        ''' <summary>
        ''' Decimal keeps the amount exact in base ten, free of binary floating-point rounding.
        ''' Being a value type, it reads 0 both for a real zero and for a missing element, unless
        ''' ApprovedFundingAmountSpecified is checked.
        ''' </summary>
        Private approvedFundingAmountField As Decimal
        
        ''' <summary>
        ''' Controls output: an amount of 0 with this flag False writes no element, while 0 with the
        ''' flag True writes a zero amount.
        ''' </summary>
        Private approvedFundingAmountFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property InnovationCaseId() As String
            Get
                Return Me.innovationCaseIdField
            End Get
            Set
                Me.innovationCaseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Executed() As String
            Get
                Return Me.executedField
            End Get
            Set
                Me.executedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AcquittalStatus() As String
            Get
                Return Me.acquittalStatusField
            End Get
            Set
                Me.acquittalStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set
                Me.iPFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set
                Me.iPLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set
                Me.careEnvironmentNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set
                Me.iARegionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set
                Me.iAOrgNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShortDescription() As String
            Get
                Return Me.shortDescriptionField
            End Get
            Set
                Me.shortDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ApprovedFundingAmount() As Decimal
            Get
                Return Me.approvedFundingAmountField
            End Get
            Set
                ' Setting the amount does not set ApprovedFundingAmountSpecified; a request built
                ' with only this assignment omits the amount.
                Me.approvedFundingAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApprovedFundingAmountSpecified() As Boolean
            Get
                Return Me.approvedFundingAmountFieldSpecified
            End Get
            Set
                Me.approvedFundingAmountFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISInnovativeSolutionsCase_Output
        
        ''' <summary>
        ''' Response wrapper for innovative-solution cases. AnonymousType maps it to an element's
        ''' inline type rather than to a named schema type. The outcome fields, LastPage and the
        ''' case array are all independent members, so a caller checks ReturnCode or ReturnError
        ''' before trusting the list.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' ReturnCode is declared as an XML integer but held as a string. No numeric parsing
        ''' happens here, so parse or compare it at the caller and expect Nothing when the element
        ''' is absent.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' LastPage is text, not Boolean; a caller paging through results decides when to stop by
        ''' reading this value, then asks for the next PageNumber if more remain.
        ''' </summary>
        Private lastPageField As String
        
        ''' <summary>
        ''' Holds the records for the requested page only; Nothing when no list element came back.
        ''' </summary>
        Private listOfISInnovativeSolutionsCasesField() As ISInnovativeSolutionsCase
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                ' Returns the raw text; for example "0" and "00" stay different strings here even
                ' though both are the integer zero.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfISInnovativeSolutionsCases() As ISInnovativeSolutionsCase()
            Get
                Return Me.listOfISInnovativeSolutionsCasesField
            End Get
            Set
                Me.listOfISInnovativeSolutionsCasesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISCases_Input
        
        ''' <summary>
        ''' Request filter for a case query. Start and end dates each have a From and To bound, and
        ''' each bound is sent only when its Specified flag is True. String filters left as Nothing
        ''' are omitted, so a fresh instance with only PageNumber set sends just that one element.
        ''' </summary>
        Private pageNumberField As String
        
        Private statusField As String
        
        ''' <summary>
        ''' UpdatedSince has no date DataType, so unlike the IS date filters it is written as a full
        ''' date and time. A value at noon keeps its 12:00 time, whereas ISStartDateFrom would send
        ''' only the day.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' Must be True for UpdatedSince to be sent; the default False means no change-date filter.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' A string, not a Boolean; any flag value is passed through exactly as text.
        ''' </summary>
        Private iSEndDateEmptyField As String
        
        ''' <summary>
        ''' Nothing here checks that a From bound precedes its To bound; a reversed pair is sent as
        ''' given.
        ''' </summary>
        Private iSStartDateFromField As Date
        
        Private iSStartDateFromFieldSpecified As Boolean
        
        ''' <summary>
        ''' PageNumber and PageSize are typed as XML integers but held as strings. For example,
        ''' PageNumber "2" with PageSize "50" is sent as those two texts, and nothing here checks
        ''' that they are numeric or positive.
        ''' </summary>
        Private pageSizeField As String
        
        Private iSEndDateToField As Date
        
        Private iSEndDateToFieldSpecified As Boolean
        
        ''' <summary>
        ''' Passed through as text, with no check against a list of codes.
        ''' </summary>
        Private sourceSystemCodeField As String
        
        Private iSCaseTypeField As String
        
        Private cCBApprovalIdField As String
        
        Private iSCaseIdField As String
        
        ''' <summary>
        ''' Pairs with ISEndDateTo to bound the end date; either bound can be sent alone by setting
        ''' only its flag.
        ''' </summary>
        Private iSEndDateFromField As Date
        
        Private iSEndDateFromFieldSpecified As Boolean
        
        Private iSStartDateToField As Date
        
        Private iSStartDateToFieldSpecified As Boolean
        
        ''' <summary>
        ''' TransactionId appears in the input and in both outputs; nothing in these classes copies
        ''' it across, so any matching of a request to its response is up to the caller.
        ''' </summary>
        Private transactionIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISEndDateEmpty() As String
            Get
                Return Me.iSEndDateEmptyField
            End Get
            Set
                Me.iSEndDateEmptyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ISStartDateFrom() As Date
            Get
                Return Me.iSStartDateFromField
            End Get
            Set
                ' Only the calendar day is sent, and only once ISStartDateFromSpecified is set to
                ' True.
                Me.iSStartDateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISStartDateFromSpecified() As Boolean
            Get
                Return Me.iSStartDateFromFieldSpecified
            End Get
            Set
                Me.iSStartDateFromFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ISEndDateTo() As Date
            Get
                Return Me.iSEndDateToField
            End Get
            Set
                Me.iSEndDateToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISEndDateToSpecified() As Boolean
            Get
                Return Me.iSEndDateToFieldSpecified
            End Get
            Set
                Me.iSEndDateToFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseType() As String
            Get
                Return Me.iSCaseTypeField
            End Get
            Set
                Me.iSCaseTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ISEndDateFrom() As Date
            Get
                Return Me.iSEndDateFromField
            End Get
            Set
                Me.iSEndDateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISEndDateFromSpecified() As Boolean
            Get
                Return Me.iSEndDateFromFieldSpecified
            End Get
            Set
                Me.iSEndDateFromFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ISStartDateTo() As Date
            Get
                Return Me.iSStartDateToField
            End Get
            Set
                Me.iSStartDateToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISStartDateToSpecified() As Boolean
            Get
                Return Me.iSStartDateToFieldSpecified
            End Get
            Set
                Me.iSStartDateToFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISCases_Output
        
        ''' <summary>
        ''' Has the same outcome and paging fields as QueryISInnovativeSolutionsCase_Output, but
        ''' carries ISCase records in ListOfISCases.
        ''' </summary>
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private listOfISCasesField() As ISCase
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                ' Declared as an XML integer but held as a string; convert it at the caller before
                ' any numeric comparison.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfISCases() As ISCase()
            Get
                ' Nothing when the response carries no list element; an empty wrapper gives a
                ' zero-length array, so test both before indexing.
                Return Me.listOfISCasesField
            End Get
            Set
                Me.listOfISCasesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryISInnovativeSolutionsCaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the asynchronous call; slot 0 holds the service's output object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds it, from an invocation's completion data.
        ''' The exception, cancelled flag and userState go to the base class, which exposes them as
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As QueryISInnovativeSolutionsCase_Output
            Get
                ' Throws before any cast when the call failed (the error wrapped in a
                ' TargetInvocationException) or was cancelled (InvalidOperationException).
                ' Handlers should check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to the output type; a Nothing in that slot comes back as Nothing.
                Return CType(Me.results(0),QueryISInnovativeSolutionsCase_Output)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryISCasesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the innovative-solutions args: slot 0 of this array is the QueryISCases
        ''' response.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As QueryISCases_Output
            Get
                ' Same rule as the other Result property: a failed or cancelled call throws here
                ' instead of returning a partial output.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),QueryISCases_Output)
            End Get
        End Property
    End Class
    
End Namespace

Namespace CCMSMessageInterface
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIAMessageInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIAMessageInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync. It is created on the first asynchronous call and reused
        ''' for every later one.
        ''' </summary>
        Private RetrieveMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once a caller assigns UseDefaultCredentials, or when construction finds the
        ''' address not local. While it stays False, the Url setter can switch default credentials
        ''' off when moving from a local address to a remote one.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter below, so the credential check
            ' there applies even during construction.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' A localhost address on port 1024 or above gets the process's default credentials
            ' automatically; any other address leaves credentials to the caller.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the previous line: the shadowed UseDefaultCredentials setter
                ' marks the choice explicit, and this line resets the flag so a later move to a
                ' remote Url can still turn the credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address the choice counts as already made, so later Url changes
                ' never alter UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that every assignment through this class, including the
        ''' constructor's, passes through the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, no caller has
                ' chosen credentials, and the new address is not local. Moving from localhost port
                ' 8080 to another host on port 80 clears default credentials; moving between two
                ' local ports keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False; going
                    ' through the shadowed setter would mark the choice as the caller's.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is replaced only after the check, because the check must inspect
                ' the previous address.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, marks the choice explicit and
                ' disables the automatic switch in the Url setter.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event RetrieveMessagesCompleted As RetrieveMessagesCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:RetrieveMessages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function RetrieveMessages(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal RetrieveMessages_Input As RetrieveMessages_Input) As <System.Xml.Serialization.XmlElementAttribute("RetrieveMessages_Output", [Namespace]:="http://facsia.gov.au/interfaces")> RetrieveMessages_Output
            ' Invoke writes the input object as the bare SOAP body element under the given action,
            ' sends it to Url and returns the deserialized response parts. SOAP faults and
            ' transport failures come out of this call as exceptions.
            Dim results() As Object = Me.Invoke("RetrieveMessages", New Object() {RetrieveMessages_Input})
            ' The single response part is in slot 0.
            Return CType(results(0),RetrieveMessages_Output)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RetrieveMessagesAsync(ByVal RetrieveMessages_Input As RetrieveMessages_Input)
            ' Passes Nothing as userState, so the completed handler sees Nothing as UserState for
            ' calls started through this overload.
            Me.RetrieveMessagesAsync(RetrieveMessages_Input, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RetrieveMessagesAsync(ByVal RetrieveMessages_Input As RetrieveMessages_Input, ByVal userState As Object)
            ' The callback is created only once, so repeated asynchronous calls share one
            ' delegate.
            If (Me.RetrieveMessagesOperationCompleted Is Nothing) Then
                Me.RetrieveMessagesOperationCompleted = AddressOf Me.OnRetrieveMessagesOperationCompleted
            End If
            ' Returns at once. When the call finishes, the base class invokes the callback through
            ' the synchronization context captured when the call started, and that callback raises
            ' RetrieveMessagesCompleted.
            Me.InvokeAsync("RetrieveMessages", New Object() {RetrieveMessages_Input}, Me.RetrieveMessagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetrieveMessagesOperationCompleted(ByVal arg As Object)
            ' RetrieveMessagesCompletedEvent is the event's backing delegate; with no handler
            ' attached, the result is dropped without building event args.
            If (Not (Me.RetrieveMessagesCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs, which carries the results
                ' array, any error, the cancelled flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetrieveMessagesCompleted(Me, New RetrieveMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Makes the base method public; it targets the pending call that was started with the
            ' same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Counts an address as a local service only when it parses as an absolute URI whose host
        ''' equals localhost, ignoring case, and whose port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address is treated as not local and returns early, before any Uri is
            ' built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which then propagates out of the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port or the scheme's default. So localhost over http with no
            ' port gives 80 and is not local, localhost with port 8080 is local, and a numeric
            ' loopback host is not, because the host text is compared rather than resolved.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
