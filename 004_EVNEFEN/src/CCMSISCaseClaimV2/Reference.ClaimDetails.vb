' Defines data classes that XmlSerializer maps to and from the XML of a case-claim service
' message. They cover a claim record with nested lists of additional educators, enrolments and
' payments, plus a paging result that carries a record count. Each class keeps its values in
' private fields behind properties whose setters write the field and then raise PropertyChanged
' through that class's own RaisePropertyChanged. Element sequence on the wire comes from the Order
' arguments. Each Date, Decimal or stringBYN value is paired with a Boolean Specified property
' that the serializer reads to decide whether to write the element, and sets when it reads one.
' ISCaseClaim reaches the other claim classes only through its array properties, and no class
' holds logic that relates one field to another.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Partial Public Class pagingControlOutputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This class sits in a different XML namespace from the claim classes, so its elements are
        ''' qualified separately from ISCaseClaim's. The count has no Specified partner, so the
        ''' serializer always writes it. An instance never assigned sends 0, and reading XML that
        ''' lacks the element leaves it at 0.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Order:=0 is the only position in this type. A serialized member added here needs its own
        ''' Order, because once one member uses Order the serializer demands it on every serialized
        ''' member of the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                Me.totalRecordsField = value
                ' The event is raised after the field is written, so a handler that reads
                ' TotalRecords sees the new value. It fires on every assignment, including the
                ' serializer's own assignments while reading XML and assignments that repeat the
                ' current value.
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event gives the class a hidden PropertyChangedEvent field holding the
        ''' subscribed delegates, and RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local before the test. If a handler is removed on
            ' another thread between the Nothing check and the call, the call still uses the
            ' delegate that was tested.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance and the name is the literal passed by the setter. If
                ' a property is renamed without changing its string, listeners keep watching a
                ' name that no longer fires.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class ISCaseClaim
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ISCaseClaim holds one claim record with one private field behind each property.
        ''' Identifiers, statuses and hours are kept as text, so whatever the XML carries passes
        ''' through without numeric parsing or validation.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' This Date and the flag below it work as a pair. A Date always holds a value (MinValue by
        ''' default), so it cannot show that the element was absent, and the flag records presence
        ''' instead.
        ''' </summary>
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        ''' <summary>
        ''' Hours are strings, so arithmetic on HoursClaimed or HoursPaid needs an explicit parse
        ''' under Option Strict. Text that is not a number is carried through the serializer
        ''' unchanged.
        ''' </summary>
        Private hoursClaimedField As String
        
        Private hoursPaidField As String
        
        ''' <summary>
        ''' The Decimal defaults to 0 and relies on its Specified flag to tell a real zero apart
        ''' from a missing element.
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
        ''' The XML text of this value is decided by the stringBYN type itself. The flag below
        ''' decides whether the element appears at all.
        ''' </summary>
        Private additionalEducatorDeclarationField As stringBYN
        
        Private additionalEducatorDeclarationFieldSpecified As Boolean
        
        Private iSCaseTypeField As String
        
        Private calculationDetailsField As String
        
        ''' <summary>
        ''' The three arrays stay Nothing until they are assigned or read. The serializer writes a
        ''' wrapper element named after each property, with one child per entry, and leaves the
        ''' wrapper out entirely when the array is Nothing.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators_Output
        
        Private listOfEnrolmentsField() As Enrolment
        
        Private listOfPaymentsField() As Payment
        
        ''' <summary>
        ''' Order:=0 through Order:=24 fix the element sequence of a claim. The XmlIgnore Specified
        ''' properties take no Order. A new serialized property needs an unused Order number placed
        ''' where its element should appear.
        ''' </summary>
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
        ''' DataType "date" writes only the calendar day. Any time of day in WeekEnding is dropped
        ''' on output and reads back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' Assigning WeekEnding does not change WeekEndingSpecified. A caller building
                ' outgoing XML must also set the flag to True, or the element is left out.
                Me.weekEndingField = value
                Me.RaisePropertyChanged("WeekEnding")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer finds this property by its name, WeekEnding followed by Specified. On
        ''' write it emits WeekEnding only when the flag is True. On read it sets the flag to True
        ''' when the element is present. XmlIgnore keeps the flag itself out of the XML.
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
        ''' Example: setting GSTExclusiveAmount to 125.50 while GSTExclusiveAmountSpecified stays
        ''' False produces XML with no GSTExclusiveAmount element. Reading that XML back gives 0
        ''' with the flag False.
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
                ' The flag raises its own notification, separate from GSTExclusiveAmount's.
                ' Setting the value and then the flag raises two events in that order.
                Me.RaisePropertyChanged("GSTExclusiveAmountSpecified")
            End Set
        End Property
        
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
        ''' With no DataType, CreateDate maps to a full date and time, unlike WeekEnding, so its
        ''' time of day survives a round trip. CreateDateSpecified below follows the same write and
        ''' read rules as the other flags.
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
        ''' CancelDate uses the same full date-and-time mapping as CreateDate. The cancel-person
        ''' fields and CancelDateSpecified are independent, and nothing here requires them to be set
        ''' together.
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
        ''' Leaving this False omits AdditionalEducatorDeclaration from the output whatever value
        ''' the field holds.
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
        ''' Each entry is written as an AdditionalEducators element inside a
        ''' ListOfAdditionalEducators wrapper. IsNullable false means an entry that is Nothing
        ''' produces no element at all rather than a nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=22),  _
         System.Xml.Serialization.XmlArrayItemAttribute("AdditionalEducators", IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators_Output()
            Get
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                ' The setter stores the array reference as given. Replacing an entry inside the
                ' array raises no notification; only assigning a different array does.
                Me.listOfAdditionalEducatorsField = value
                Me.RaisePropertyChanged("ListOfAdditionalEducators")
            End Set
        End Property
        
        ''' <summary>
        ''' Items take the element name Enrolment from their type, inside a ListOfEnrolments
        ''' wrapper. A Nothing entry is skipped.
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
        ''' Order:=24 makes payments the last element of a claim. Each item is written as a Payment
        ''' element, and a Nothing entry is skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=24),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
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
        ''' This is the same copy-then-invoke helper as in pagingControlOutputType. Each class keeps
        ''' its own event and helper because none shares a base type beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class AdditionalEducators_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One additional-educator entry of a claim, reached through
        ''' ISCaseClaim.ListOfAdditionalEducators. The id, names and hours are text; only the care
        ''' date is typed.
        ''' </summary>
        Private additionalEducatorIdField As String
        
        Private additionalEducatorFirstNameField As String
        
        Private additionalEducatorLastNameField As String
        
        ''' <summary>
        ''' The hours are a string, like the claim-level hours, so any numeric use needs an explicit
        ''' conversion.
        ''' </summary>
        Private additionalEducatorHoursField As String
        
        Private careDateField As Date
        
        Private careDateFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property AdditionalEducatorId() As String
            Get
                Return Me.additionalEducatorIdField
            End Get
            Set
                Me.additionalEducatorIdField = value
                Me.RaisePropertyChanged("AdditionalEducatorId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AdditionalEducatorFirstName() As String
            Get
                Return Me.additionalEducatorFirstNameField
            End Get
            Set
                Me.additionalEducatorFirstNameField = value
                Me.RaisePropertyChanged("AdditionalEducatorFirstName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AdditionalEducatorLastName() As String
            Get
                Return Me.additionalEducatorLastNameField
            End Get
            Set
                Me.additionalEducatorLastNameField = value
                Me.RaisePropertyChanged("AdditionalEducatorLastName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property AdditionalEducatorHours() As String
            Get
                Return Me.additionalEducatorHoursField
            End Get
            Set
                Me.additionalEducatorHoursField = value
                Me.RaisePropertyChanged("AdditionalEducatorHours")
            End Set
        End Property
        
        ''' <summary>
        ''' CareDate keeps only the calendar day in XML. A time part is lost on output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property CareDate() As Date
            Get
                Return Me.careDateField
            End Get
            Set
                Me.careDateField = value
                Me.RaisePropertyChanged("CareDate")
            End Set
        End Property
        
        ''' <summary>
        ''' When this is False, CareDate is not written. After reading, False means the element was
        ''' absent and CareDate holds the Date default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CareDateSpecified() As Boolean
            Get
                Return Me.careDateFieldSpecified
            End Get
            Set
                Me.careDateFieldSpecified = value
                ' The flag notifies under its own name, so a listener that only watches CareDate
                ' is not told when presence changes.
                Me.RaisePropertyChanged("CareDateSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class Enrolment
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This record has a single field. In XML it still appears as an Enrolment element wrapping
        ''' one EnrolmentId child, so even a bare id is nested.
        ''' </summary>
        Private enrolmentIdField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
                ' The event fires even when the same id is assigned again, since the setter does
                ' not compare old and new values.
                Me.RaisePropertyChanged("EnrolmentId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class Payment
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One payment line of a claim, with 19 serialized properties in Order 0 to 18. It carries
        ''' its own ApprovalId, EnrolmentId, CaseId and CaseClaimId as text, and nothing in this
        ''' code checks them against the enclosing ISCaseClaim.
        ''' </summary>
        Private paymentLineItemIdField As String
        
        Private clearingNumberField As String
        
        Private payeeIdField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' DatePaid is date-only in XML, and its flag at 606 controls whether it is sent.
        ''' </summary>
        Private datePaidField As Date
        
        Private datePaidFieldSpecified As Boolean
        
        Private financialYearField As String
        
        Private invoiceNumberField As String
        
        Private organisationInvoiceNumberField As String
        
        Private paymentTypeField As String
        
        Private remittanceDescriptionField As String
        
        ''' <summary>
        ''' ProcessingDate is also date-only, with its own flag. The two payment dates are
        ''' independent, and setting one flag leaves the other at False.
        ''' </summary>
        Private processingDateField As Date
        
        Private processingDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The exclusive and inclusive amounts are stored independently, each with its own flag.
        ''' Nothing here derives one from the other, so each needs its own value and flag to be
        ''' sent.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private gSTInclusiveAmountField As Decimal
        
        Private gSTInclusiveAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' PaymentOrRefund and OffsetIndicator are free text. No allowed values are enforced on
        ''' either side of serialization.
        ''' </summary>
        Private paymentOrRefundField As String
        
        Private offsetIndicatorField As String
        
        Private enrolmentIdField As String
        
        Private attendanceIdField As String
        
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
        
        ''' <summary>
        ''' Order 4 places DatePaid after ApprovalId, and DataType "date" trims the time.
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
        
        ''' <summary>
        ''' Example: GSTExclusiveAmount 100 and GSTInclusiveAmount 110 with only
        ''' GSTInclusiveAmountSpecified True sends just the inclusive element. A reader then sees
        ''' the exclusive amount as 0 with its flag False.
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
        ''' The inclusive amount's Order of 12 places it directly after the exclusive amount in the
        ''' XML.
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
        ''' This EnrolmentId is a separate field from Enrolment.EnrolmentId. The two are only equal
        ''' if the XML makes them so.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
                Me.RaisePropertyChanged("EnrolmentId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
                Me.RaisePropertyChanged("AttendanceId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
                Me.RaisePropertyChanged("CaseId")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=18 is the last element of a Payment, so a new serialized property placed after it
        ''' would take 19.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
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
        
        ''' <summary>
        ''' This is the same copy-then-invoke pattern as the other classes. With no subscribers, the
        ''' local is Nothing and setters only store their value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
