' Defines the XML data shapes for cancelling and querying case claims, for use with XmlSerializer.
' CancelISCaseClaim_Input is a request that carries a transaction id, a source system code and one
' cancellation object. QueryISCaseClaim_Output is a response that holds return fields and an array
' of ISCaseClaim2_0, and each claim in turn holds an array of Payment2_0. CancelISCaseClaim_Input
' and QueryISCaseClaim_Output share one XML namespace, while ISCaseClaim2_0 and Payment2_0 share
' another. Every class stores each value in a private field, raises PropertyChanged from each
' setter, and fixes the XML element sequence with Order values.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2
''' <summary>
''' Request body for a cancellation call. XmlSerializer writes its three properties as child
''' elements in Order 0, 1, 2. Element names default to the property names. Since Order is set on
''' one member, every serialized member in the class must carry one, so any new property needs the
''' next Order value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
Public Class CancelISCaseClaim_Input
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Starts as Nothing. A string element left null is left out of the XML entirely rather than
    ''' written empty, so an unset TransactionId produces no TransactionId element.
    ''' </summary>
    Private transactionIdField As String
    
    Private sourceSystemCodeField As String
    
    Private iSCaseClaimCancellationField As ISCaseClaimCancellation
    
    ''' <summary>
    ''' Order pins this element first; reordering the numbers changes the wire sequence that a
    ''' schema-validating receiver expects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property TransactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
            ' The event fires after the field is assigned, so a handler that reads TransactionId
            ' sees the new value. It fires even when the new value equals the old one.
            Me.RaisePropertyChanged("TransactionId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SourceSystemCode() As String
        Get
            Return Me.sourceSystemCodeField
        End Get
        Set
            Me.sourceSystemCodeField = value
            Me.RaisePropertyChanged("SourceSystemCode")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as a nested element holding that object's own members; a null reference omits the
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ISCaseClaimCancellation() As ISCaseClaimCancellation
        Get
            Return Me.iSCaseClaimCancellationField
        End Get
        Set
            Me.iSCaseClaimCancellationField = value
            Me.RaisePropertyChanged("ISCaseClaimCancellation")
        End Set
    End Property
    
    ''' <summary>
    ''' Lets bindings and observers learn of property changes. XmlSerializer assigns through the
    ''' same setters, so reading XML into one of these objects also raises this event once per
    ''' element read.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared by all setters in this class; the name passed must match the property name exactly,
    ''' or listeners keyed on the name miss the change.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null check
        ' is needed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One case claim record, serialized in the second XML namespace. It appears as an item of
''' QueryISCaseClaim_Output.ListOfISCaseClaims. It nests three arrays, including the payments made
''' against it. Value-type members (dates, the amount and the declaration) each pair with a
''' Specified flag, because a Date or Decimal cannot be null and so cannot by itself signal absence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
Public Class ISCaseClaim2_0
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private approvalIdField As String
    
    Private iSCaseIdField As String
    
    Private iSCaseClaimIdField As String
    
    Private serviceProviderISCaseClaimReferenceField As String
    
    ''' <summary>
    ''' Holds Date's default until set; that default cannot be told apart from a real value without
    ''' weekEndingFieldSpecified.
    ''' </summary>
    Private weekEndingField As Date
    
    ''' <summary>
    ''' False by default. XmlSerializer emits WeekEnding only when this is True, and sets it to True
    ''' when it reads a WeekEnding element.
    ''' </summary>
    Private weekEndingFieldSpecified As Boolean
    
    Private iSPaymentTypeField As String
    
    Private serviceProvisionField As String
    
    Private hoursClaimedField As String
    
    Private hoursPaidField As String
    
    ''' <summary>
    ''' Defaults to 0. An absent amount and a zero amount are only told apart through
    ''' gSTExclusiveAmountFieldSpecified.
    ''' </summary>
    Private gSTExclusiveAmountField As Decimal
    
    Private gSTExclusiveAmountFieldSpecified As Boolean
    
    Private iSCaseClaimStatusField As String
    
    Private createAuthorisedPersonFirstNameField As String
    
    Private createAuthorisedPersonLastNameField As String
    
    Private createAuthorisedPersonIdField As String
    
    Private createDateField As Date
    
    Private createDateFieldSpecified As Boolean
    
    Private cancelAuthorisedPersonFirstNameField As String
    
    Private cancelAuthorisedPersonLastNameField As String
    
    Private cancelAuthorisedPersonIdField As String
    
    Private cancelDateField As Date
    
    Private cancelDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has its own Specified flag, so the declaration element is written only when that flag is
    ''' set.
    ''' </summary>
    Private additionalEducatorDeclarationField As stringBYN
    
    Private additionalEducatorDeclarationFieldSpecified As Boolean
    
    Private iSCaseTypeField As String
    
    Private calculationDetailsField As String
    
    ''' <summary>
    ''' Null and empty behave differently here. A null array omits the wrapper element, while an
    ''' empty array writes an empty wrapper with no items.
    ''' </summary>
    Private listOfAdditionalEducatorsField() As AdditionalEducators_Output
    
    Private listOfEnrolmentsField() As Enrolment
    
    Private listOfPaymentsField() As Payment2_0
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ApprovalId() As String
        Get
            Return Me.approvalIdField
        End Get
        Set
            Me.approvalIdField = value
            Me.RaisePropertyChanged("ApprovalId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ISCaseId() As String
        Get
            Return Me.iSCaseIdField
        End Get
        Set
            Me.iSCaseIdField = value
            Me.RaisePropertyChanged("ISCaseId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ISCaseClaimId() As String
        Get
            Return Me.iSCaseClaimIdField
        End Get
        Set
            Me.iSCaseClaimIdField = value
            Me.RaisePropertyChanged("ISCaseClaimId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ServiceProviderISCaseClaimReference() As String
        Get
            Return Me.serviceProviderISCaseClaimReferenceField
        End Get
        Set
            Me.serviceProviderISCaseClaimReferenceField = value
            Me.RaisePropertyChanged("ServiceProviderISCaseClaimReference")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date writes only the year, month and day, so any time-of-day on the assigned Date
    ''' is dropped. Reading it back gives midnight of that day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
    Public Property WeekEnding() As Date
        Get
            Return Me.weekEndingField
        End Get
        Set
            Me.weekEndingField = value
            Me.RaisePropertyChanged("WeekEnding")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. XmlSerializer still finds it by the name
    ''' WeekEnding plus Specified, so renaming either property breaks the pairing and changes what
    ''' is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WeekEndingSpecified() As Boolean
        Get
            Return Me.weekEndingFieldSpecified
        End Get
        Set
            Me.weekEndingFieldSpecified = value
            Me.RaisePropertyChanged("WeekEndingSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property ISPaymentType() As String
        Get
            Return Me.iSPaymentTypeField
        End Get
        Set
            Me.iSPaymentTypeField = value
            Me.RaisePropertyChanged("ISPaymentType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ServiceProvision() As String
        Get
            Return Me.serviceProvisionField
        End Get
        Set
            Me.serviceProvisionField = value
            Me.RaisePropertyChanged("ServiceProvision")
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as text, so the value is passed through as received with no numeric parsing or range
    ''' check; callers must convert it themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property HoursClaimed() As String
        Get
            Return Me.hoursClaimedField
        End Get
        Set
            Me.hoursClaimedField = value
            Me.RaisePropertyChanged("HoursClaimed")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property HoursPaid() As String
        Get
            Return Me.hoursPaidField
        End Get
        Set
            Me.hoursPaidField = value
            Me.RaisePropertyChanged("HoursPaid")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting 12.50 alone does not emit an element while GSTExclusiveAmountSpecified is False.
    ''' Both must be set, and setting only the flag writes 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property GSTExclusiveAmount() As Decimal
        Get
            Return Me.gSTExclusiveAmountField
        End Get
        Set
            Me.gSTExclusiveAmountField = value
            Me.RaisePropertyChanged("GSTExclusiveAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GSTExclusiveAmountSpecified() As Boolean
        Get
            Return Me.gSTExclusiveAmountFieldSpecified
        End Get
        Set
            Me.gSTExclusiveAmountFieldSpecified = value
            Me.RaisePropertyChanged("GSTExclusiveAmountSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no enumeration in this class, so any value received is accepted as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property ISCaseClaimStatus() As String
        Get
            Return Me.iSCaseClaimStatusField
        End Get
        Set
            Me.iSCaseClaimStatusField = value
            Me.RaisePropertyChanged("ISCaseClaimStatus")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property CreateAuthorisedPersonFirstName() As String
        Get
            Return Me.createAuthorisedPersonFirstNameField
        End Get
        Set
            Me.createAuthorisedPersonFirstNameField = value
            Me.RaisePropertyChanged("CreateAuthorisedPersonFirstName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property CreateAuthorisedPersonLastName() As String
        Get
            Return Me.createAuthorisedPersonLastNameField
        End Get
        Set
            Me.createAuthorisedPersonLastNameField = value
            Me.RaisePropertyChanged("CreateAuthorisedPersonLastName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property CreateAuthorisedPersonId() As String
        Get
            Return Me.createAuthorisedPersonIdField
        End Get
        Set
            Me.createAuthorisedPersonIdField = value
            Me.RaisePropertyChanged("CreateAuthorisedPersonId")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike WeekEnding, no date DataType is given, so this is written as a full date-time
    ''' including the time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property CreateDate() As Date
        Get
            Return Me.createDateField
        End Get
        Set
            Me.createDateField = value
            Me.RaisePropertyChanged("CreateDate")
        End Set
    End Property
    
    ''' <summary>
    ''' Same pairing as WeekEndingSpecified: CreateDate is emitted only while this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreateDateSpecified() As Boolean
        Get
            Return Me.createDateFieldSpecified
        End Get
        Set
            Me.createDateFieldSpecified = value
            Me.RaisePropertyChanged("CreateDateSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property CancelAuthorisedPersonFirstName() As String
        Get
            Return Me.cancelAuthorisedPersonFirstNameField
        End Get
        Set
            Me.cancelAuthorisedPersonFirstNameField = value
            Me.RaisePropertyChanged("CancelAuthorisedPersonFirstName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property CancelAuthorisedPersonLastName() As String
        Get
            Return Me.cancelAuthorisedPersonLastNameField
        End Get
        Set
            Me.cancelAuthorisedPersonLastNameField = value
            Me.RaisePropertyChanged("CancelAuthorisedPersonLastName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property CancelAuthorisedPersonId() As String
        Get
            Return Me.cancelAuthorisedPersonIdField
        End Get
        Set
            Me.cancelAuthorisedPersonIdField = value
            Me.RaisePropertyChanged("CancelAuthorisedPersonId")
        End Set
    End Property
    
    ''' <summary>
    ''' Also written as a full date-time, like CreateDate. It stays absent unless
    ''' CancelDateSpecified is True, so the default Date is never sent as a cancel date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property CancelDate() As Date
        Get
            Return Me.cancelDateField
        End Get
        Set
            Me.cancelDateField = value
            Me.RaisePropertyChanged("CancelDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CancelDateSpecified() As Boolean
        Get
            Return Me.cancelDateFieldSpecified
        End Get
        Set
            Me.cancelDateFieldSpecified = value
            Me.RaisePropertyChanged("CancelDateSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' The XML form of this value depends on how stringBYN is declared. This class controls only
    ''' the element's name, its position and whether it appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property AdditionalEducatorDeclaration() As stringBYN
        Get
            Return Me.additionalEducatorDeclarationField
        End Get
        Set
            Me.additionalEducatorDeclarationField = value
            Me.RaisePropertyChanged("AdditionalEducatorDeclaration")
        End Set
    End Property
    
    ''' <summary>
    ''' Governs emission of AdditionalEducatorDeclaration exactly as WeekEndingSpecified governs
    ''' WeekEnding.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AdditionalEducatorDeclarationSpecified() As Boolean
        Get
            Return Me.additionalEducatorDeclarationFieldSpecified
        End Get
        Set
            Me.additionalEducatorDeclarationFieldSpecified = value
            Me.RaisePropertyChanged("AdditionalEducatorDeclarationSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
    Public Property ISCaseType() As String
        Get
            Return Me.iSCaseTypeField
        End Get
        Set
            Me.iSCaseTypeField = value
            Me.RaisePropertyChanged("ISCaseType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property CalculationDetails() As String
        Get
            Return Me.calculationDetailsField
        End Get
        Set
            Me.calculationDetailsField = value
            Me.RaisePropertyChanged("CalculationDetails")
        End Set
    End Property
    
    ''' <summary>
    ''' The wrapper element is named ListOfAdditionalEducators and each entry AdditionalEducators,
    ''' not the class name. IsNullable False means null entries in the array are skipped rather than
    ''' written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=22),  _
     System.Xml.Serialization.XmlArrayItemAttribute("AdditionalEducators", IsNullable:=false)>  _
    Public Property ListOfAdditionalEducators() As AdditionalEducators_Output()
        Get
            Return Me.listOfAdditionalEducatorsField
        End Get
        Set
            Me.listOfAdditionalEducatorsField = value
            Me.RaisePropertyChanged("ListOfAdditionalEducators")
        End Set
    End Property
    
    ''' <summary>
    ''' No item name is given, so each entry is written under the element name Enrolment, taken from
    ''' the element type; null entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=23),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property ListOfEnrolments() As Enrolment()
        Get
            Return Me.listOfEnrolmentsField
        End Get
        Set
            Me.listOfEnrolmentsField = value
            Me.RaisePropertyChanged("ListOfEnrolments")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries are written as Payment elements, each serialized by Payment2_0 in the same namespace
    ''' as the claim.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=24),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Payment", IsNullable:=false)>  _
    Public Property ListOfPayments() As Payment2_0()
        Get
            Return Me.listOfPaymentsField
        End Get
        Set
            Me.listOfPaymentsField = value
            Me.RaisePropertyChanged("ListOfPayments")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same name-matching rule as in CancelISCaseClaim_Input: the string must equal the changed
    ''' property's name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One payment line nested in a claim's ListOfPayments, with identifiers, invoice text, two dates
''' and two amounts. It holds no logic tying its fields together: the two amounts are set
''' independently, and nothing compares its ApprovalId, CaseId or CaseClaimId with those of the
''' claim that contains it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
Public Class Payment2_0
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private paymentLineItemIdField As String
    
    Private clearingNumberField As String
    
    Private payeeIdField As String
    
    Private approvalIdField As String
    
    ''' <summary>
    ''' Serialized as a date only, like the claim's WeekEnding, and emitted only while
    ''' datePaidFieldSpecified is True.
    ''' </summary>
    Private datePaidField As Date
    
    Private datePaidFieldSpecified As Boolean
    
    Private financialYearField As String
    
    Private invoiceNumberField As String
    
    Private organisationInvoiceNumberField As String
    
    Private paymentTypeField As String
    
    Private remittanceDescriptionField As String
    
    ''' <summary>
    ''' Also date-only, so a time component set here is lost on the wire.
    ''' </summary>
    Private processingDateField As Date
    
    Private processingDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exclusive and inclusive amounts each have their own Specified flag, so either, both or
    ''' neither may be present, and no tax rule is applied between them.
    ''' </summary>
    Private gSTExclusiveAmountField As Decimal
    
    Private gSTExclusiveAmountFieldSpecified As Boolean
    
    Private gSTInclusiveAmountField As Decimal
    
    Private gSTInclusiveAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text; nothing here restricts it to a fixed set of values or flips the sign of the
    ''' amounts.
    ''' </summary>
    Private paymentOrRefundField As String
    
    Private offsetIndicatorField As String
    
    Private caseIdField As String
    
    Private caseClaimIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PaymentLineItemId() As String
        Get
            Return Me.paymentLineItemIdField
        End Get
        Set
            Me.paymentLineItemIdField = value
            Me.RaisePropertyChanged("PaymentLineItemId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ClearingNumber() As String
        Get
            Return Me.clearingNumberField
        End Get
        Set
            Me.clearingNumberField = value
            Me.RaisePropertyChanged("ClearingNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property PayeeId() As String
        Get
            Return Me.payeeIdField
        End Get
        Set
            Me.payeeIdField = value
            Me.RaisePropertyChanged("PayeeId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ApprovalId() As String
        Get
            Return Me.approvalIdField
        End Get
        Set
            Me.approvalIdField = value
            Me.RaisePropertyChanged("ApprovalId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
    Public Property DatePaid() As Date
        Get
            Return Me.datePaidField
        End Get
        Set
            Me.datePaidField = value
            Me.RaisePropertyChanged("DatePaid")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DatePaidSpecified() As Boolean
        Get
            Return Me.datePaidFieldSpecified
        End Get
        Set
            Me.datePaidFieldSpecified = value
            Me.RaisePropertyChanged("DatePaidSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property FinancialYear() As String
        Get
            Return Me.financialYearField
        End Get
        Set
            Me.financialYearField = value
            Me.RaisePropertyChanged("FinancialYear")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property InvoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set
            Me.invoiceNumberField = value
            Me.RaisePropertyChanged("InvoiceNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property OrganisationInvoiceNumber() As String
        Get
            Return Me.organisationInvoiceNumberField
        End Get
        Set
            Me.organisationInvoiceNumberField = value
            Me.RaisePropertyChanged("OrganisationInvoiceNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property PaymentType() As String
        Get
            Return Me.paymentTypeField
        End Get
        Set
            Me.paymentTypeField = value
            Me.RaisePropertyChanged("PaymentType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property RemittanceDescription() As String
        Get
            Return Me.remittanceDescriptionField
        End Get
        Set
            Me.remittanceDescriptionField = value
            Me.RaisePropertyChanged("RemittanceDescription")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=10)>  _
    Public Property ProcessingDate() As Date
        Get
            Return Me.processingDateField
        End Get
        Set
            Me.processingDateField = value
            Me.RaisePropertyChanged("ProcessingDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ProcessingDateSpecified() As Boolean
        Get
            Return Me.processingDateFieldSpecified
        End Get
        Set
            Me.processingDateFieldSpecified = value
            Me.RaisePropertyChanged("ProcessingDateSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property GSTExclusiveAmount() As Decimal
        Get
            Return Me.gSTExclusiveAmountField
        End Get
        Set
            Me.gSTExclusiveAmountField = value
            Me.RaisePropertyChanged("GSTExclusiveAmount")
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True alongside GSTExclusiveAmount for the amount to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GSTExclusiveAmountSpecified() As Boolean
        Get
            Return Me.gSTExclusiveAmountFieldSpecified
        End Get
        Set
            Me.gSTExclusiveAmountFieldSpecified = value
            Me.RaisePropertyChanged("GSTExclusiveAmountSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property GSTInclusiveAmount() As Decimal
        Get
            Return Me.gSTInclusiveAmountField
        End Get
        Set
            Me.gSTInclusiveAmountField = value
            Me.RaisePropertyChanged("GSTInclusiveAmount")
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of GSTExclusiveAmountSpecified; sending only the inclusive amount is allowed by
    ''' this class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GSTInclusiveAmountSpecified() As Boolean
        Get
            Return Me.gSTInclusiveAmountFieldSpecified
        End Get
        Set
            Me.gSTInclusiveAmountFieldSpecified = value
            Me.RaisePropertyChanged("GSTInclusiveAmountSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property PaymentOrRefund() As String
        Get
            Return Me.paymentOrRefundField
        End Get
        Set
            Me.paymentOrRefundField = value
            Me.RaisePropertyChanged("PaymentOrRefund")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property OffsetIndicator() As String
        Get
            Return Me.offsetIndicatorField
        End Get
        Set
            Me.offsetIndicatorField = value
            Me.RaisePropertyChanged("OffsetIndicator")
        End Set
    End Property
    
    ''' <summary>
    ''' A separate string from the claim's ISCaseId; the two are not linked by any code here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property CaseId() As String
        Get
            Return Me.caseIdField
        End Get
        Set
            Me.caseIdField = value
            Me.RaisePropertyChanged("CaseId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property CaseClaimId() As String
        Get
            Return Me.caseClaimIdField
        End Get
        Set
            Me.caseClaimIdField = value
            Me.RaisePropertyChanged("CaseClaimId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Response to a claim query, in the same namespace as CancelISCaseClaim_Input. Return code, error
''' and message come first, then a LastPage marker, then the array of claims. Each claim carries its
''' own nested payments, so one response deserializes into a three-level tree: response, claims,
''' then payments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
Public Class QueryISCaseClaim_Output
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private transactionIdField As String
    
    Private returnCodeField As String
    
    Private returnErrorField As String
    
    Private returnMessageField As String
    
    Private lastPageField As String
    
    Private listOfISCaseClaimsField() As ISCaseClaim2_0
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property TransactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
            Me.RaisePropertyChanged("TransactionId")
        End Set
    End Property
    
    ''' <summary>
    ''' The XML integer type has no size limit, so the value stays a string rather than being
    ''' narrowed into a fixed-width number that could overflow. Callers convert it when needed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>  _
    Public Property ReturnCode() As String
        Get
            Return Me.returnCodeField
        End Get
        Set
            Me.returnCodeField = value
            Me.RaisePropertyChanged("ReturnCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ReturnError() As String
        Get
            Return Me.returnErrorField
        End Get
        Set
            Me.returnErrorField = value
            Me.RaisePropertyChanged("ReturnError")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ReturnMessage() As String
        Get
            Return Me.returnMessageField
        End Get
        Set
            Me.returnMessageField = value
            Me.RaisePropertyChanged("ReturnMessage")
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as raw text; any paging decision made on it has to parse it outside this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property LastPage() As String
        Get
            Return Me.lastPageField
        End Get
        Set
            Me.lastPageField = value
            Me.RaisePropertyChanged("LastPage")
        End Set
    End Property
    
    ''' <summary>
    ''' Each ISCaseClaim item is qualified with the claim type's namespace, not this response's own.
    ''' The items therefore sit in a different namespace from their ListOfISCaseClaims wrapper, and
    ''' changing this attribute would stop claims from being matched when read.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ISCaseClaim", [Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim", IsNullable:=false)>  _
    Public Property ListOfISCaseClaims() As ISCaseClaim2_0()
        Get
            Return Me.listOfISCaseClaimsField
        End Get
        Set
            Me.listOfISCaseClaimsField = value
            Me.RaisePropertyChanged("ListOfISCaseClaims")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged for this response object only; changes inside nested claims raise
    ''' their own events on those objects, not here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
