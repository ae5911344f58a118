' Option Strict and Option Explicit make every property assignment type-checked at compile time,
' which matters here because numeric and date values are kept as String or Date. The file defines
' the XML message shapes for creating, querying and describing case claims, and XmlSerializer maps
' them to elements through the attributes on each class and property. A create request wraps one
' NewISCaseClaim with its additional-educator and enrolment lists. A query request carries filters
' and paging values, and the query response returns a page of ISInnovationCaseClaim records, each
' with its own Payment list. ISCaseClaim, ReceivedISCaseClaim, CancelledISCaseClaim and
' ISCaseClaimCancellation describe a claim at other stages and reuse the same Payment,
' AdditionalEducators and Enrolment types. No class holds logic: each property reads or writes one
' private field, and optional dates and amounts are written only when their paired Specified flag
' is True.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Xml.Serialization

Namespace CCMSISSCaseClaimInterface
    
    ''' <summary>
    ''' Request body for the case-claim query. AnonymousType marks it as the content of an element
    ''' declaration rather than a named schema type. Its child elements are written in the class's
    ''' XML namespace and in the order the properties are declared. Moving a property therefore
    ''' changes the element order a receiver sees, even though no code here depends on that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISInnovativeSolutionsCaseClaim_Input
        
        ''' <summary>
        ''' Every String field in these classes stays Nothing until it is set. The serializer writes
        ''' no element for a Nothing string, so an unset filter such as this status is simply absent
        ''' from the request rather than sent as an empty value.
        ''' </summary>
        Private caseClaimStatusField As String
        
        Private caseIdField As String
        
        ''' <summary>
        ''' Kept as String even though the element is typed integer. The serializer's integer data
        ''' type maps to text, so the stored value is written as it stands. A caller must put
        ''' whole-number text here, for example "2", and arithmetic on it needs a parse first.
        ''' </summary>
        Private pageNumberField As String
        
        ''' <summary>
        ''' A Date with no DataType, so it is written as a full date-time including the time of day.
        ''' A Date cannot be Nothing, so the paired flag below is the only way to leave this filter
        ''' out.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' False by default, so UpdatedSince is left out of the message unless a caller sets this
        ''' to True as well as assigning the date. When the serializer reads a message that contains
        ''' the element, it sets this flag to True itself.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Also integer-typed text, like PageNumber, and read with it as the paging pair for the
        ''' query. The response class returns a LastPage value that callers paging through results
        ''' can inspect. No code here checks the two page values against each other.
        ''' </summary>
        Private pageSizeField As String
        
        ''' <summary>
        ''' Filter on a single claim's identifier, stored as free text with no format check. Leaving
        ''' it Nothing leaves the element out, so the query is not narrowed by claim.
        ''' </summary>
        Private caseClaimIdField As String
        
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' The same approval identifier appears on most classes in this file. Each copy is its own
        ''' field, and nothing keeps them consistent across objects.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' The query output class also has a TransactionId element. Nothing in these classes copies
        ''' one value to the other, so any echo or matching of the two happens in the calling code.
        ''' </summary>
        Private transactionIdField As String
        
        '''<remarks/>
        Public Property CaseClaimStatus() As String
            Get
                Return Me.caseClaimStatusField
            End Get
            Set
                Me.caseClaimStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                ' The setter stores the text without parsing it. A value such as "abc" is accepted
                ' here and only fails wherever the receiver reads the integer element.
                Me.pageNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                ' Assigning the date does not touch UpdatedSinceSpecified. Setting only the date
                ' sends no filter, and setting only the flag sends the default Date.MinValue.
                Me.updatedSinceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with
                ' UpdatedSince by the "Specified" suffix on the property name, so renaming either
                ' property breaks the pairing without any compile error.
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                ' Stored as given, with no check on range or sign. A value of "0" or a negative
                ' number passes through unchanged.
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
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
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelledISCaseClaim
        
        ''' <summary>
        ''' Describes a claim after it has been cancelled, using four text fields. Unlike the
        ''' request and response wrappers, it is a named schema type, because AnonymousType is not
        ''' set on it.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        ''' <summary>
        ''' The status arrives as free text, and no code here restricts it to particular values or
        ''' interprets it.
        ''' </summary>
        Private iSCaseClaimStatusField As String
        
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
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseClaimStatus() As String
            Get
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISCaseClaimCancellation
        
        ''' <summary>
        ''' Carries the details needed to cancel one claim: the case and claim identifiers, the
        ''' approval identifier, and the authorised person acting. Elements are written in
        ''' declaration order, which puts last name before person ID and first name. Reordering the
        ''' fields changes the XML.
        ''' </summary>
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' The three authorised-person fields are independent strings. None of them is required by
        ''' this class, so a cancellation can be serialized with any of them missing.
        ''' </summary>
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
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
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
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
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISCaseClaim
        
        ''' <summary>
        ''' The fullest description of a claim. It combines the claim's own values with creation and
        ''' cancellation details, calculation text and three child lists. Optional dates and the
        ''' amount use Specified flags, while hours and identifiers are text that is omitted when
        ''' Nothing.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        ''' <summary>
        ''' Holds the provider's own reference for the claim, kept apart from ISCaseClaimId. Nothing
        ''' here relates one to the other or checks that the reference is unique.
        ''' </summary>
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' The property's date DataType means only the calendar date is written and any time of day
        ''' is dropped. A value holding 14:30 on some day goes out as that day alone and reads back
        ''' as midnight.
        ''' </summary>
        Private weekEndingField As Date
        
        ''' <summary>
        ''' False by default, so WeekEnding is omitted until a caller sets this flag. When reading,
        ''' it shows whether the element was present, because an absent WeekEnding would otherwise
        ''' be indistinguishable from Date.MinValue.
        ''' </summary>
        Private weekEndingFieldSpecified As Boolean
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        ''' <summary>
        ''' Hours claimed and hours paid are both kept as text. Nothing here compares them or
        ''' converts them to numbers, so a paid value above the claimed value is not rejected.
        ''' </summary>
        Private hoursClaimedField As String
        
        Private hoursPaidField As String
        
        ''' <summary>
        ''' Decimal keeps cents exact. Its default is 0, and the paired flag separates a real zero
        ''' amount (flag True, written as 0) from no amount at all (flag False, element omitted).
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private iSCaseClaimStatusField As String
        
        Private createAuthorisedPersonFirstNameField As String
        
        Private createAuthorisedPersonLastNameField As String
        
        Private createAuthorisedPersonIdField As String
        
        ''' <summary>
        ''' Unlike WeekEnding, this date carries no DataType, so it is written as a full date-time
        ''' and keeps the time of day.
        ''' </summary>
        Private createDateField As Date
        
        Private createDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The cancel fields mirror the create fields. They are filled separately, and nothing ties
        ''' them to ISCaseClaimStatus.
        ''' </summary>
        Private cancelAuthorisedPersonFirstNameField As String
        
        Private cancelAuthorisedPersonLastNameField As String
        
        Private cancelAuthorisedPersonIdField As String
        
        Private cancelDateField As Date
        
        ''' <summary>
        ''' A claim that has not been cancelled can leave this False, so no CancelDate element is
        ''' written instead of a meaningless Date.MinValue.
        ''' </summary>
        Private cancelDateFieldSpecified As Boolean
        
        Private additionalEducatorDeclarationField As String
        
        Private iSCaseTypeField As String
        
        ''' <summary>
        ''' Free text with no structure imposed here. Any parsing of its content is left to the
        ''' caller.
        ''' </summary>
        Private calculationDetailsField As String
        
        ''' <summary>
        ''' Serialized as a ListOfPayments wrapper element with one Payment child per array entry. A
        ''' Nothing array writes no wrapper, an empty array writes an empty wrapper, and Nothing
        ''' entries are skipped because items are not nullable. A message without the wrapper reads
        ''' back as Nothing, so check it before looping.
        ''' </summary>
        Private listOfPaymentsField() As Payment
        
        ''' <summary>
        ''' Follows the same wrapper rules as the payment list. Each AdditionalEducators entry is
        ''' one educator on one care date, despite the plural class name.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators
        
        ''' <summary>
        ''' A list of Enrolment elements, each holding one identifier. It follows the same rules for
        ''' Nothing and empty arrays as the other lists.
        ''' </summary>
        Private listOfEnrolmentsField() As Enrolment
        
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
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' The setter keeps the full Date, including any time part. The time is only lost
                ' when the value is written as a date-only element.
                Me.weekEndingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                ' This flag must be set to True alongside WeekEnding for the week to be sent at
                ' all.
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISPaymentType() As String
            Get
                Return Me.iSPaymentTypeField
            End Get
            Set
                Me.iSPaymentTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProvision() As String
            Get
                Return Me.serviceProvisionField
            End Get
            Set
                Me.serviceProvisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HoursClaimed() As String
            Get
                Return Me.hoursClaimedField
            End Get
            Set
                Me.hoursClaimedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HoursPaid() As String
            Get
                Return Me.hoursPaidField
            End Get
            Set
                Me.hoursPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                ' Setting the amount does not set GSTExclusiveAmountSpecified. Without the flag,
                ' even a non-zero amount is not written.
                Me.gSTExclusiveAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTExclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTExclusiveAmountFieldSpecified
            End Get
            Set
                ' The serializer finds this flag by its name, so it must stay exactly the amount
                ' property's name followed by "Specified".
                Me.gSTExclusiveAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseClaimStatus() As String
            Get
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreateAuthorisedPersonFirstName() As String
            Get
                Return Me.createAuthorisedPersonFirstNameField
            End Get
            Set
                Me.createAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreateAuthorisedPersonLastName() As String
            Get
                Return Me.createAuthorisedPersonLastNameField
            End Get
            Set
                Me.createAuthorisedPersonLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreateAuthorisedPersonId() As String
            Get
                Return Me.createAuthorisedPersonIdField
            End Get
            Set
                Me.createAuthorisedPersonIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreateDate() As Date
            Get
                Return Me.createDateField
            End Get
            Set
                Me.createDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreateDateSpecified() As Boolean
            Get
                Return Me.createDateFieldSpecified
            End Get
            Set
                Me.createDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CancelAuthorisedPersonFirstName() As String
            Get
                Return Me.cancelAuthorisedPersonFirstNameField
            End Get
            Set
                Me.cancelAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CancelAuthorisedPersonLastName() As String
            Get
                Return Me.cancelAuthorisedPersonLastNameField
            End Get
            Set
                Me.cancelAuthorisedPersonLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CancelAuthorisedPersonId() As String
            Get
                Return Me.cancelAuthorisedPersonIdField
            End Get
            Set
                Me.cancelAuthorisedPersonIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CancelDate() As Date
            Get
                Return Me.cancelDateField
            End Get
            Set
                ' Assigning a cancel date leaves CancelDateSpecified False, so set both together
                ' when recording a cancellation.
                Me.cancelDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalEducatorDeclaration() As String
            Get
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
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
        Public Property CalculationDetails() As String
            Get
                Return Me.calculationDetailsField
            End Get
            Set
                Me.calculationDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
            Get
                Return Me.listOfPaymentsField
            End Get
            Set
                ' The array is stored by reference and not copied. Changes a caller makes to its
                ' elements after assignment are therefore visible through this property.
                Me.listOfPaymentsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators()
            Get
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                Me.listOfAdditionalEducatorsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Payment
        
        ''' <summary>
        ''' One payment line. It carries its own identifiers for the approval, case, claim,
        ''' enrolment and attendance it belongs to, so it can be read on its own. Payment lists
        ''' appear in both ISCaseClaim and ISInnovationCaseClaim.
        ''' </summary>
        Private paymentLineItemIdField As String
        
        Private clearingNumberField As String
        
        Private payeeIdField As String
        
        ''' <summary>
        ''' This is independent of the CCBApprovalId on any parent claim. Nothing checks that a
        ''' payment's identifiers match the claim it is listed under.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' Written as a date only, like ProcessingDate, so any time part is dropped. Each of the
        ''' two dates has its own flag and is omitted until that flag is True.
        ''' </summary>
        Private datePaidField As Date
        
        Private datePaidFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain text with no format enforced here. Values are passed through as received.
        ''' </summary>
        Private financialYearField As String
        
        Private invoiceNumberField As String
        
        Private organisationInvoiceNumberField As String
        
        Private paymentTypeField As String
        
        Private remittanceDescriptionField As String
        
        Private processingDateField As Date
        
        Private processingDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The exclusive and inclusive amounts are stored separately, and neither is computed from
        ''' the other. A payment sent with only one of them set and flagged carries only that one
        ''' element.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' PaymentOrRefund and OffsetIndicator are text codes. This class neither validates nor
        ''' interprets them, and a refund amount's sign is not adjusted here.
        ''' </summary>
        Private paymentOrRefundField As String
        
        Private offsetIndicatorField As String
        
        ''' <summary>
        ''' The enrolment, attendance, case and claim identifiers are all optional text. Any of them
        ''' may be Nothing and simply absent from the message.
        ''' </summary>
        Private enrolmentIdField As String
        
        Private attendanceIdField As String
        
        Private caseIdField As String
        
        Private caseClaimIdField As String
        
        ''' <summary>
        ''' A Decimal defaulting to 0, written only when GSTInclusiveAmountSpecified is True.
        ''' </summary>
        Private gSTInclusiveAmountField As Decimal
        
        Private gSTInclusiveAmountFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PayeeId() As String
            Get
                Return Me.payeeIdField
            End Get
            Set
                Me.payeeIdField = value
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
        Public Property DatePaid() As Date
            Get
                Return Me.datePaidField
            End Get
            Set
                ' As with the other date-only elements, the stored Date keeps any time of day
                ' until it is serialized.
                Me.datePaidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidSpecified() As Boolean
            Get
                Return Me.datePaidFieldSpecified
            End Get
            Set
                Me.datePaidFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FinancialYear() As String
            Get
                Return Me.financialYearField
            End Get
            Set
                Me.financialYearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InvoiceNumber() As String
            Get
                Return Me.invoiceNumberField
            End Get
            Set
                Me.invoiceNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrganisationInvoiceNumber() As String
            Get
                Return Me.organisationInvoiceNumberField
            End Get
            Set
                Me.organisationInvoiceNumberField = value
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
        Public Property RemittanceDescription() As String
            Get
                Return Me.remittanceDescriptionField
            End Get
            Set
                Me.remittanceDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ProcessingDate() As Date
            Get
                Return Me.processingDateField
            End Get
            Set
                Me.processingDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProcessingDateSpecified() As Boolean
            Get
                Return Me.processingDateFieldSpecified
            End Get
            Set
                Me.processingDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                Me.gSTExclusiveAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTExclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTExclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTExclusiveAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentOrRefund() As String
            Get
                Return Me.paymentOrRefundField
            End Get
            Set
                Me.paymentOrRefundField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OffsetIndicator() As String
            Get
                Return Me.offsetIndicatorField
            End Get
            Set
                Me.offsetIndicatorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSTInclusiveAmount() As Decimal
            Get
                Return Me.gSTInclusiveAmountField
            End Get
            Set
                ' Setting this amount does not change GSTExclusiveAmount. Callers keep the pair
                ' consistent themselves.
                Me.gSTInclusiveAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTInclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTInclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTInclusiveAmountFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class AdditionalEducators
        
        ''' <summary>
        ''' Hours are kept as text, so fractional hours are written exactly as the caller supplies
        ''' them, with no rounding.
        ''' </summary>
        Private additionalEducatorHoursField As String
        
        ''' <summary>
        ''' Identifies the educator in free text. Nothing here prevents the same educator appearing
        ''' twice on one claim.
        ''' </summary>
        Private cCMSPersonnelIdField As String
        
        ''' <summary>
        ''' Written date-only. It is omitted unless CareDateSpecified is True, so an entry can name
        ''' an educator and hours without giving a care date.
        ''' </summary>
        Private careDateField As Date
        
        Private careDateFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property AdditionalEducatorHours() As String
            Get
                Return Me.additionalEducatorHoursField
            End Get
            Set
                Me.additionalEducatorHoursField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CCMSPersonnelId() As String
            Get
                Return Me.cCMSPersonnelIdField
            End Get
            Set
                Me.cCMSPersonnelIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property CareDate() As Date
            Get
                Return Me.careDateField
            End Get
            Set
                Me.careDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CareDateSpecified() As Boolean
            Get
                Return Me.careDateFieldSpecified
            End Get
            Set
                Me.careDateFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Enrolment
        
        ''' <summary>
        ''' The class's only member. It gives each list entry its own element holding one enrolment
        ''' identifier. A Nothing value writes an empty Enrolment element with no child.
        ''' </summary>
        Private faCSIAEnrolmentIdField As String
        
        '''<remarks/>
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ReceivedISCaseClaim
        
        ''' <summary>
        ''' A subset of ISCaseClaim with the same names and types for the shared fields. It has no
        ''' payment list, no creation or cancellation details and no case type. Values can be copied
        ''' across field by field, but no conversion between the two classes exists here.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' Date-only, and written only when WeekEndingSpecified is True, as in ISCaseClaim.
        ''' </summary>
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        Private hoursClaimedField As String
        
        Private hoursPaidField As String
        
        ''' <summary>
        ''' Optional exact amount. It is written only when GSTExclusiveAmountSpecified is True, so a
        ''' claim received without an amount reads back as 0 with the flag False.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private iSCaseClaimStatusField As String
        
        Private additionalEducatorDeclarationField As String
        
        Private calculationDetailsField As String
        
        ''' <summary>
        ''' Both lists follow the same wrapper rules as in ISCaseClaim. A received claim with no
        ''' educators may have either a Nothing list or an empty one, depending on whether the
        ''' wrapper element was present.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators
        
        Private listOfEnrolmentsField() As Enrolment
        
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
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISPaymentType() As String
            Get
                Return Me.iSPaymentTypeField
            End Get
            Set
                Me.iSPaymentTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProvision() As String
            Get
                Return Me.serviceProvisionField
            End Get
            Set
                Me.serviceProvisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HoursClaimed() As String
            Get
                Return Me.hoursClaimedField
            End Get
            Set
                Me.hoursClaimedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HoursPaid() As String
            Get
                Return Me.hoursPaidField
            End Get
            Set
                Me.hoursPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                Me.gSTExclusiveAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTExclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTExclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTExclusiveAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISCaseClaimStatus() As String
            Get
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalEducatorDeclaration() As String
            Get
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalculationDetails() As String
            Get
                Return Me.calculationDetailsField
            End Get
            Set
                Me.calculationDetailsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators()
            Get
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                Me.listOfAdditionalEducatorsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class NewISCaseClaim
        
        ''' <summary>
        ''' The claim data a caller supplies in a create request. It has no claim identifier,
        ''' status, amount or hours-paid field, so none of those can be sent. Its declaration order
        ''' differs from the other claim classes, and the XML follows that order.
        ''' </summary>
        Private additionalEducatorDeclarationField As String
        
        ''' <summary>
        ''' Has no Specified companion, so the element is always written. If a caller never sets it,
        ''' the default Date.MinValue goes out as 0001-01-01.
        ''' </summary>
        Private weekEndingField As Date
        
        Private serviceProvisionField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        Private iSPaymentTypeField As String
        
        Private iSCaseIdField As String
        
        ''' <summary>
        ''' Text like every other hours field. Whatever the caller supplies is sent unchanged.
        ''' </summary>
        Private hoursClaimedField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' The authorised person is written in the order last name, ID, first name, matching
        ''' ISCaseClaimCancellation.
        ''' </summary>
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        ''' <summary>
        ''' Serialized under a ListOfAdditionalEducators wrapper. Leaving it Nothing sends no
        ''' educators, while an empty array sends an empty wrapper.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators
        
        Private listOfEnrolmentsField() As Enrolment
        
        '''<remarks/>
        Public Property AdditionalEducatorDeclaration() As String
            Get
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' The setter keeps any time of day, but only the date part reaches the XML.
                Me.weekEndingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProvision() As String
            Get
                Return Me.serviceProvisionField
            End Get
            Set
                Me.serviceProvisionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ISPaymentType() As String
            Get
                Return Me.iSPaymentTypeField
            End Get
            Set
                Me.iSPaymentTypeField = value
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
        Public Property HoursClaimed() As String
            Get
                Return Me.hoursClaimedField
            End Get
            Set
                Me.hoursClaimedField = value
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
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators()
            Get
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                Me.listOfAdditionalEducatorsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISInnovationCaseClaim
        
        ''' <summary>
        ''' A claim record returned by the query. It uses InnovationCaseId and InnovationCaseClaimId
        ''' where the other claim classes use ISCaseId and ISCaseClaimId, so copying between them
        ''' means mapping those names explicitly.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private innovationCaseIdField As String
        
        Private innovationCaseClaimIdField As String
        
        Private caseTypeField As String
        
        Private paymentTypeField As String
        
        ''' <summary>
        ''' Written only when ApprovedPaymentAmountSpecified is True, so a missing approved amount
        ''' reads as 0 with the flag False.
        ''' </summary>
        Private approvedPaymentAmountField As Decimal
        
        Private approvedPaymentAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Shares its name with the query input's CaseClaimStatus filter. Nothing here checks that
        ''' returned records match the filter that was sent.
        ''' </summary>
        Private caseClaimStatusField As String
        
        ''' <summary>
        ''' Create and cancel dates carry no DataType, so both are full date-times. Each one is
        ''' written only when its own flag is set.
        ''' </summary>
        Private createDateField As Date
        
        Private createDateFieldSpecified As Boolean
        
        Private cancelDateField As Date
        
        Private cancelDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' This is the only list on this class. Each query result carries its payments inside a
        ''' ListOfPayments wrapper, which is absent when the array is Nothing.
        ''' </summary>
        Private listOfPaymentsField() As Payment
        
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
        Public Property InnovationCaseId() As String
            Get
                Return Me.innovationCaseIdField
            End Get
            Set
                Me.innovationCaseIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InnovationCaseClaimId() As String
            Get
                Return Me.innovationCaseClaimIdField
            End Get
            Set
                Me.innovationCaseClaimIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseType() As String
            Get
                Return Me.caseTypeField
            End Get
            Set
                Me.caseTypeField = value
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
        Public Property ApprovedPaymentAmount() As Decimal
            Get
                Return Me.approvedPaymentAmountField
            End Get
            Set
                ' Setting the approved amount leaves ApprovedPaymentAmountSpecified unchanged, so
                ' a caller building this object must set both.
                Me.approvedPaymentAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApprovedPaymentAmountSpecified() As Boolean
            Get
                Return Me.approvedPaymentAmountFieldSpecified
            End Get
            Set
                Me.approvedPaymentAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CaseClaimStatus() As String
            Get
                Return Me.caseClaimStatusField
            End Get
            Set
                Me.caseClaimStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreateDate() As Date
            Get
                Return Me.createDateField
            End Get
            Set
                Me.createDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreateDateSpecified() As Boolean
            Get
                Return Me.createDateFieldSpecified
            End Get
            Set
                Me.createDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CancelDate() As Date
            Get
                Return Me.cancelDateField
            End Get
            Set
                ' A claim that has not been cancelled reads back with CancelDateSpecified False
                ' and CancelDate left at Date.MinValue.
                Me.cancelDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
            Get
                Return Me.listOfPaymentsField
            End Get
            Set
                Me.listOfPaymentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISInnovativeSolutionsCaseClaim_Output
        
        ''' <summary>
        ''' Response body for the case-claim query. It is anonymous like the request and holds the
        ''' outcome fields followed by the page of results.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' An integer element held as text. The status codes are not interpreted anywhere in these
        ''' classes, so callers parse and compare it themselves.
        ''' </summary>
        Private returnCodeField As String
        
        ''' <summary>
        ''' ReturnError and ReturnMessage are independent free-text fields. Either, both or neither
        ''' may be present in a response.
        ''' </summary>
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Plain String with no DataType, so it holds whatever text the sender writes. Its values
        ''' are not interpreted here, and a paging caller has to decide for itself how to read it.
        ''' </summary>
        Private lastPageField As String
        
        ''' <summary>
        ''' The page of results, each entry written inside the ListOfISInnovativeSolutionsCaseClaims
        ''' wrapper. A response with no wrapper reads back as Nothing rather than as an empty array.
        ''' </summary>
        Private listOfISInnovativeSolutionsCaseClaimsField() As ISInnovationCaseClaim
        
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
                ' Reads the code exactly as received. Leading zeros or spaces are kept because no
                ' parsing happens here.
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
        Public Property ListOfISInnovativeSolutionsCaseClaims() As ISInnovationCaseClaim()
            Get
                Return Me.listOfISInnovativeSolutionsCaseClaimsField
            End Get
            Set
                Me.listOfISInnovativeSolutionsCaseClaimsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CreateISCaseClaim_Input
        
        ''' <summary>
        ''' Request body for creating a claim. It carries the source system, one NewISCaseClaim and
        ''' a transaction identifier, written in that order.
        ''' </summary>
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' Only one claim per request, since this is a single object and not an array. If it is
        ''' left Nothing, the request carries no claim element at all.
        ''' </summary>
        Private newISCaseClaimField As NewISCaseClaim
        
        Private transactionIdField As String
        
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
        Public Property NewISCaseClaim() As NewISCaseClaim
            Get
                Return Me.newISCaseClaimField
            End Get
            Set
                ' Stores the reference without copying it, so later changes to the assigned
                ' NewISCaseClaim show up when the request is serialized.
                Me.newISCaseClaimField = value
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
    
End Namespace
