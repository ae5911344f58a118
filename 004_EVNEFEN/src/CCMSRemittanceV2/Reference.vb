' Defines the data classes that XmlSerializer maps to and from remittance and common-schema XML: a
' payment line, paging totals, an identifier record, a dated time slice with person-name and
' entity-name subclasses, a note and a consent record. Each class keeps plain backing fields
' behind properties. Each setter stores the value and then raises PropertyChanged through a
' protected helper, so bound listeners see every assignment. The Order on each property fixes the
' element sequence. Optional value-type elements are switched on and off by companion Specified
' flags, which the serializer reads but never writes as elements. Option Strict Off lets this file
' compile with implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSRemittanceV2
    
    ''' <summary>
    ''' Holds one payment line item. It is placed in the remittance XML namespace, while every other
    ''' class here uses the common namespace, so its elements are qualified differently.
    ''' Serializable permits runtime formatter serialization, DebuggerStepThrough makes the debugger
    ''' skip these accessors, and DesignerCategory code keeps the file opening as code rather than
    ''' in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/Remittance")>  _
    Public Class Payment
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No backing field is validated. A string left as Nothing means the element is left out of
        ''' the output, because none of these string elements is marked nullable.
        ''' </summary>
        Private paymentLineItemIdField As String
        
        Private clearingNumberField As String
        
        Private payeeIdField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' Date is a value type, so this field can never be Nothing and starts at the default Date
        ''' value. Whether it is sent depends on the flag below, not on its content.
        ''' </summary>
        Private datePaidField As Date
        
        ''' <summary>
        ''' This flag is False on a new Payment, so DatePaid is not sent until the caller sets it to
        ''' True.
        ''' </summary>
        Private datePaidFieldSpecified As Boolean
        
        Private financialYearField As String
        
        Private invoiceNumberField As String
        
        Private organisationInvoiceNumberField As String
        
        Private paymentTypeField As String
        
        Private remittanceDescriptionField As String
        
        ''' <summary>
        ''' This pairs with processingDateFieldSpecified in the same way the paid-date fields pair
        ''' above.
        ''' </summary>
        Private processingDateField As Date
        
        Private processingDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal defaults to 0D. Without the companion flag, a genuine zero amount could not be
        ''' told apart from an amount that was never supplied.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private gSTInclusiveAmountField As Decimal
        
        Private gSTInclusiveAmountFieldSpecified As Boolean
        
        Private gSTCodeField As String
        
        Private paymentOrRefundField As String
        
        Private offsetIndicatorField As String
        
        Private enrolmentIdField As String
        
        Private attendanceIdField As String
        
        Private caseIdField As String
        
        Private caseClaimIdField As String
        
        Private entitlementAdjustmentIdField As String
        
        ''' <summary>
        ''' Once any property in a class carries an Order, XmlSerializer requires every serialized
        ''' element in that class to carry one. A new element here must take an Order that fits the
        ''' sequence the schema expects, currently 0 through 20.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                ' The value is stored before the event fires, so a handler that reads the property
                ' back sees the new value. The event fires on every assignment, even when the
                ' value has not changed.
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
        
        ''' <summary>
        ''' DataType date makes the serializer write only the calendar part in year-month-day form.
        ''' Any time of day held in the field is dropped on the wire, and a value read back has a
        ''' time of midnight.
        ''' </summary>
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
        
        ''' <summary>
        ''' XmlIgnore keeps this flag itself off the wire. XmlSerializer finds it because its name
        ''' is the property name plus Specified. It writes DatePaid only when the flag is True, and
        ''' sets the flag to True when it reads a DatePaid element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidSpecified() As Boolean
            Get
                Return Me.datePaidFieldSpecified
            End Get
            Set
                ' Setting DatePaid does not change this flag, so callers must set both. A date
                ' assigned while the flag is still False is silently not sent.
                Me.datePaidFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The financial year is kept as text, so no year format is checked or converted here.
        ''' </summary>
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
        
        ''' <summary>
        ''' This gets the same calendar-only treatment and Specified gating as DatePaid, at position
        ''' 10 in the sequence.
        ''' </summary>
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
        
        ''' <summary>
        ''' The amount is written as xs:decimal with invariant formatting, which keeps the scale.
        ''' For example, 110.00D goes out as 110.00 on any machine culture, but only when
        ''' GSTExclusiveAmountSpecified is True.
        ''' </summary>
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
        ''' A zero amount is sent only when this flag is True, so a line that really is 0.00 must
        ''' set the flag explicitly.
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
        
        ''' <summary>
        ''' No relation between this amount, GSTExclusiveAmount and GSTCode is computed or enforced.
        ''' All three are stored independently, so keeping them consistent is up to the caller.
        ''' </summary>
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
        Public Property GSTCode() As String
            Get
                Return Me.gSTCodeField
            End Get
            Set
                Me.gSTCodeField = value
                Me.RaisePropertyChanged("GSTCode")
            End Set
        End Property
        
        ''' <summary>
        ''' This is stored as free text with no allowed values checked, so whatever the message
        ''' carries is kept unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property PaymentOrRefund() As String
            Get
                Return Me.paymentOrRefundField
            End Get
            Set
                Me.paymentOrRefundField = value
                Me.RaisePropertyChanged("PaymentOrRefund")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property OffsetIndicator() As String
            Get
                Return Me.offsetIndicatorField
            End Get
            Set
                Me.offsetIndicatorField = value
                Me.RaisePropertyChanged("OffsetIndicator")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
                Me.RaisePropertyChanged("EnrolmentId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
                Me.RaisePropertyChanged("AttendanceId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
                Me.RaisePropertyChanged("CaseId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
                Me.RaisePropertyChanged("CaseClaimId")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 20 is the highest in this class, so an element added after it needs a larger Order
        ''' to keep its place at the end.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property EntitlementAdjustmentId() As String
            Get
                Return Me.entitlementAdjustmentIdField
            End Get
            Set
                Me.entitlementAdjustmentIdField = value
                Me.RaisePropertyChanged("EntitlementAdjustmentId")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. Every property setter in the class reports through this one
        ''' event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly, because data-binding listeners use
        ''' it to locate the property that changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries paging totals for a list result. All four members are Integer with no Specified
    ''' flag, so each is always written, and a value never set goes out as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlDetailsOutputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' None of the counts is derived from the others here. For example, TotalRecords 45 with
        ''' PageSize 20 implies 3 pages, but TotalPage holds only whatever the message or caller
        ''' supplied.
        ''' </summary>
        Private totalRecordsField As Integer
        
        Private pageNoField As Integer
        
        Private pageSizeField As Integer
        
        Private totalPageField As Integer
        
        ''' <summary>
        ''' This Order sequence applies only within this class, separate from the numbering in
        ''' Payment.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                Me.totalRecordsField = value
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PageNo() As Integer
            Get
                Return Me.pageNoField
            End Get
            Set
                Me.pageNoField = value
                Me.RaisePropertyChanged("PageNo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TotalPage() As Integer
            Get
                Return Me.totalPageField
            End Get
            Set
                Me.totalPageField = value
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A generic identifier record holding a name, value, type and issuing details, all stored as
    ''' strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class idBasicType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        Private valueField As String
        
        Private typeField As String
        
        Private issuedByField As String
        
        ''' <summary>
        ''' Both dates in this class are plain strings, unlike the Date-typed members elsewhere. The
        ''' serializer copies the text as it is, with no format conversion or validation.
        ''' </summary>
        Private issuingDateField As String
        
        Private expiryDateField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property IssuedBy() As String
            Get
                Return Me.issuedByField
            End Get
            Set
                Me.issuedByField = value
                Me.RaisePropertyChanged("IssuedBy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property IssuingDate() As String
            Get
                Return Me.issuingDateField
            End Get
            Set
                Me.issuingDateField = value
                Me.RaisePropertyChanged("IssuingDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
                Me.RaisePropertyChanged("ExpiryDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base for records that hold over a date range. The XmlInclude attributes register the two
    ''' subclasses, so XmlSerializer can write and read them through a timeSliceType reference,
    ''' marking the concrete type with xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(individualNameTimeSlicedType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(entityNameTimeSlicedType))>  _
    Public Class timeSliceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' FromDate has no Specified flag, so it is always written. If it was never set, the
        ''' default Date value is sent.
        ''' </summary>
        Private fromDateField As Date
        
        ''' <summary>
        ''' ToDate is both nullable and optional, which gives three wire states. With
        ''' ToDateSpecified False the element is left out. With True and Nothing, an empty element
        ''' marked xsi:nil is written. With True and a date, that date is written.
        ''' </summary>
        Private toDateField As System.Nullable(Of Date)
        
        Private toDateFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property FromDate() As Date
            Get
                Return Me.fromDateField
            End Get
            Set
                Me.fromDateField = value
                Me.RaisePropertyChanged("FromDate")
            End Set
        End Property
        
        ''' <summary>
        ''' On read, an xsi:nil element yields Nothing with ToDateSpecified True. A missing element
        ''' also yields Nothing, but with the flag False. Check the flag to tell an explicitly open
        ''' end from a value that was not supplied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=1)>  _
        Public Property ToDate() As System.Nullable(Of Date)
            Get
                Return Me.toDateField
            End Get
            Set
                Me.toDateField = value
                Me.RaisePropertyChanged("ToDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ToDateSpecified() As Boolean
            Get
                Return Me.toDateFieldSpecified
            End Get
            Set
                Me.toDateFieldSpecified = value
                Me.RaisePropertyChanged("ToDateSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This helper is Protected so the derived name classes can report their own property
        ''' changes through the base event, which they cannot raise directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds the parts of a person's name to a time slice. XmlSerializer writes the inherited
    ''' FromDate and ToDate elements first and then these, and the Order values here number only
    ''' this class's own elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class individualNameTimeSlicedType
        Inherits timeSliceType
        
        ''' <summary>
        ''' FullName is never built from GivenName, OtherGivenName and FamilyName, so each must be
        ''' set on its own.
        ''' </summary>
        Private fullNameField As String
        
        Private givenNameField As String
        
        Private otherGivenNameField As String
        
        Private familyNameField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property FullName() As String
            Get
                Return Me.fullNameField
            End Get
            Set
                Me.fullNameField = value
                ' This calls the base class helper, so listeners subscribed to the inherited
                ' PropertyChanged event receive name changes as well as date changes.
                Me.RaisePropertyChanged("FullName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property GivenName() As String
            Get
                Return Me.givenNameField
            End Get
            Set
                Me.givenNameField = value
                Me.RaisePropertyChanged("GivenName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OtherGivenName() As String
            Get
                Return Me.otherGivenNameField
            End Get
            Set
                Me.otherGivenNameField = value
                Me.RaisePropertyChanged("OtherGivenName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FamilyName() As String
            Get
                Return Me.familyNameField
            End Get
            Set
                Me.familyNameField = value
                Me.RaisePropertyChanged("FamilyName")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A time slice that carries one name instead of separate name parts. Its single element
    ''' follows the inherited date elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class entityNameTimeSlicedType
        Inherits timeSliceType
        
        Private nameField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a note with a row version, an identifier, creation details, a sensitivity flag, text,
    ''' status and an optional end date.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class noteType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private rowVersionField As String
        
        Private idField As String
        
        ''' <summary>
        ''' Created has no DataType, so unlike the date-only members it is written as a full
        ''' xs:dateTime including the time of day. It follows the same omit, nil or value scheme as
        ''' ToDate.
        ''' </summary>
        Private createdField As System.Nullable(Of Date)
        
        Private createdFieldSpecified As Boolean
        
        Private createdByField As String
        
        Private typeField As String
        
        ''' <summary>
        ''' This Boolean has no Specified flag, so it is always sent, and a note whose flag was
        ''' never touched goes out as false.
        ''' </summary>
        Private sensitiveFlagField As Boolean
        
        Private descriptionField As String
        
        Private statusField As String
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property RowVersion() As String
            Get
                Return Me.rowVersionField
            End Get
            Set
                Me.rowVersionField = value
                Me.RaisePropertyChanged("RowVersion")
            End Set
        End Property
        
        ''' <summary>
        ''' The XML element name comes from the property name, because no ElementName is given.
        ''' Renaming ID, or any other serialized property, changes the element it maps to.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Created() As System.Nullable(Of Date)
            Get
                Return Me.createdField
            End Get
            Set
                Me.createdField = value
                Me.RaisePropertyChanged("Created")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreatedSpecified() As Boolean
            Get
                Return Me.createdFieldSpecified
            End Get
            Set
                Me.createdFieldSpecified = value
                Me.RaisePropertyChanged("CreatedSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CreatedBy() As String
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SensitiveFlag() As Boolean
            Get
                Return Me.sensitiveFlagField
            End Get
            Set
                Me.sensitiveFlagField = value
                Me.RaisePropertyChanged("SensitiveFlag")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike Created, EndDate is a plain Date with DataType date. It can be left out but never
        ''' sent as nil, and only its calendar part is carried.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=8)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Records whether consent was given and when. ConsentFlag is always written, while
    ''' ConsentDateTime is left out, sent as nil or sent as a value depending on its Specified flag
    ''' and content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class consentType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private consentFlagField As Boolean
        
        Private consentDateTimeField As System.Nullable(Of Date)
        
        Private consentDateTimeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ConsentFlag() As Boolean
            Get
                Return Me.consentFlagField
            End Get
            Set
                Me.consentFlagField = value
                Me.RaisePropertyChanged("ConsentFlag")
            End Set
        End Property
        
        ''' <summary>
        ''' This is written as a full xs:dateTime. A value of Utc kind gains a trailing Z and a
        ''' Local value gains its offset, so the Kind of the assigned Date changes the text sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property ConsentDateTime() As System.Nullable(Of Date)
            Get
                Return Me.consentDateTimeField
            End Get
            Set
                Me.consentDateTimeField = value
                Me.RaisePropertyChanged("ConsentDateTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ConsentDateTimeSpecified() As Boolean
            Get
                Return Me.consentDateTimeFieldSpecified
            End Get
            Set
                ' As with the other Specified flags, assigning ConsentDateTime does not set this
                ' flag. A consent time is sent only once both have been set.
                Me.consentDateTimeFieldSpecified = value
                Me.RaisePropertyChanged("ConsentDateTimeSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
