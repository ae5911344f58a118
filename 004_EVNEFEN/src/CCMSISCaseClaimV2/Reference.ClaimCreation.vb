' Defines the data classes that XmlSerializer turns into the XML bodies of the claim web-service
' calls and reads back from them. QueryISCaseClaim_Input carries query filters and paging values.
' NewISCaseClaim2_0 describes a claim to create and nests AdditionalEducators2_0 entries and
' Enrolment entries. CreateISCaseClaim_Output wraps the reply, which holds a ReceivedISCaseClaim
' record. Every class stores each value in a private field behind a public property. Each setter
' then raises PropertyChanged. Element order comes from the Order arguments, and optional
' value-type elements are controlled by paired Specified flags that the serializer checks.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Public Class QueryISCaseClaim_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for TransactionId. XmlSerializer ignores private fields and works only
        ''' through the public properties, so the XML element names and their sequence come from
        ''' each property's attributes. In this class that sequence runs from Order 0 to Order 11.
        ''' </summary>
        Private transactionIdField As String
        
        Private sourceSystemCodeField As String
        
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' A Date cannot be Nothing, so it cannot mark itself as absent. The serializer decides
        ''' whether to write the element from weekEndingFieldSpecified instead.
        ''' </summary>
        Private weekEndingField As Date
        
        ''' <summary>
        ''' Defaults to False, so a query leaves out WeekEnding unless the caller also sets
        ''' WeekEndingSpecified to True. When reading XML, the serializer sets this flag to True if
        ''' the element was present.
        ''' </summary>
        Private weekEndingFieldSpecified As Boolean
        
        Private iSCaseTypeField As String
        
        Private iSCaseClaimStatusField As String
        
        ''' <summary>
        ''' Unlike WeekEnding, the UpdatedSince property has no DataType argument. It is therefore
        ''' written as an xs:dateTime with its time part, not as a date only.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' Same pattern as weekEndingFieldSpecified: UpdatedSince is sent only while this flag is
        ''' True, whatever date is stored.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paging values are kept as text, although the property marks them as xs:integer. This
        ''' code does no parsing or range check, so callers supply digit strings such as "50" and
        ''' "1".
        ''' </summary>
        Private pageSizeField As String
        
        Private pageNumberField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                ' The string literal must match the property name exactly. Binding clients use it
                ' to find which property to refresh, and a mismatch would silently leave their
                ' view stale.
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
                Me.RaisePropertyChanged("ISCaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
                Me.RaisePropertyChanged("ServiceProviderISCaseClaimReference")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' Assigning WeekEnding does not set WeekEndingSpecified. A caller who sets only
                ' the date gets a request with no WeekEnding element.
                Me.weekEndingField = value
                Me.RaisePropertyChanged("WeekEnding")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                ' The serializer reads this before writing WeekEnding. It has XmlIgnore, so the
                ' flag itself never becomes an element.
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
                ' Raises a change notification for the flag as well, so bound views can show
                ' whether the date filter is active.
                Me.RaisePropertyChanged("WeekEndingSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ISCaseType() As String
            Get
                Return Me.iSCaseTypeField
            End Get
            Set
                Me.iSCaseTypeField = value
                Me.RaisePropertyChanged("ISCaseType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ISCaseClaimStatus() As String
            Get
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
                Me.RaisePropertyChanged("ISCaseClaimStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                ' No equality check precedes the notification. Assigning the same value again
                ' still raises PropertyChanged.
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                ' Controls whether UpdatedSince is written, just as WeekEndingSpecified controls
                ' WeekEnding.
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
                Me.RaisePropertyChanged("UpdatedSinceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=10)>  _
        Public Property PageSize() As String
            Get
                ' Returned unchanged. Any text stored here, valid integer or not, is what reaches
                ' the XML.
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=11)>  _
        Public Property PageNumber() As String
            Get
                ' Holds no default, so it stays Nothing until set. The serializer leaves out
                ' string elements whose value is Nothing.
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. No handler is required, because RaiseEvent does nothing when the
        ''' event has no subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every setter in the class. It raises the event synchronously on the caller's
        ''' thread, after the field already holds the new value, so handlers that read the property
        ''' see the update.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Public Class ReceivedISCaseClaim
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields for the claim record returned inside CreateISCaseClaim_Output. The XML
        ''' type namespace differs from that of the request and reply wrappers, so these elements
        ''' are qualified differently from TransactionId and ReturnCode.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' Optional date with a companion flag, as in QueryISCaseClaim_Input. On read, the flag
        ''' becomes True only when the reply contained WeekEnding.
        ''' </summary>
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        ''' <summary>
        ''' Hours are held as plain text with no numeric type, so values pass through exactly as the
        ''' service formats them and need parsing before any arithmetic.
        ''' </summary>
        Private hoursClaimedField As String
        
        Private hoursPaidField As String
        
        ''' <summary>
        ''' Decimal keeps the amount exact, with no binary rounding. Because no DataType is given,
        ''' it maps to xs:decimal.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        ''' <summary>
        ''' Stays False unless the reply included the amount. A False flag tells the caller that the
        ''' 0 in GSTExclusiveAmount is only the default, not a returned value.
        ''' </summary>
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private iSCaseClaimStatusField As String
        
        ''' <summary>
        ''' Needs its own Specified flag, so the serializer treats stringBYN as a value that cannot
        ''' be left out by being Nothing.
        ''' </summary>
        Private additionalEducatorDeclarationField As stringBYN
        
        Private additionalEducatorDeclarationFieldSpecified As Boolean
        
        ''' <summary>
        ''' Free text. The code in this class neither reads nor builds its contents.
        ''' </summary>
        Private calculationDetailsField As String
        
        ''' <summary>
        ''' Array of AdditionalEducators_Output entries. The XmlArray attributes on the property
        ''' wrap these entries in a ListOfAdditionalEducators element.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators_Output
        
        ''' <summary>
        ''' Each entry is written as an Enrolment element, the default item name taken from the
        ''' type, inside a ListOfEnrolments wrapper.
        ''' </summary>
        Private listOfEnrolmentsField() As Enrolment
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                ' GSTExclusiveAmount is written only while GSTExclusiveAmountSpecified is True, so
                ' a caller building this object must set both for the amount to be serialized.
                Me.gSTExclusiveAmountField = value
                Me.RaisePropertyChanged("GSTExclusiveAmount")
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
                Me.RaisePropertyChanged("GSTExclusiveAmountSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property AdditionalEducatorDeclaration() As stringBYN
            Get
                ' Meaningful only when AdditionalEducatorDeclarationSpecified is True. Otherwise
                ' the returned value is just the field's default.
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclaration")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdditionalEducatorDeclarationSpecified() As Boolean
            Get
                ' Set to True by the serializer when the reply contains
                ' AdditionalEducatorDeclaration. Read by it when writing, to decide whether the
                ' element is emitted.
                Return Me.additionalEducatorDeclarationFieldSpecified
            End Get
            Set
                Me.additionalEducatorDeclarationFieldSpecified = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclarationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property CalculationDetails() As String
            Get
                Return Me.calculationDetailsField
            End Get
            Set
                Me.calculationDetailsField = value
                Me.RaisePropertyChanged("CalculationDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=13),  _
         System.Xml.Serialization.XmlArrayItemAttribute("AdditionalEducators", IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators_Output()
            Get
                ' Returns the stored array itself, so changing its elements through this reference
                ' raises no PropertyChanged.
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                ' A notification is raised only when the whole array is replaced. If the reply has
                ' no ListOfAdditionalEducators element, the field stays Nothing rather than
                ' becoming an empty array.
                Me.listOfAdditionalEducatorsField = value
                Me.RaisePropertyChanged("ListOfAdditionalEducators")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=14),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                ' Same contract as ListOfAdditionalEducators. Expect Nothing when the reply had no
                ' ListOfEnrolments element, and an empty array when the wrapper was present but
                ' had no items.
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
                Me.RaisePropertyChanged("ListOfEnrolments")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event contract as in QueryISCaseClaim_Input. Each class declares its own because
        ''' none of them shares a base type other than Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event arguments carry only the property name, not the old or new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Public Class CreateISCaseClaim_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reply wrapper fields. TransactionId, ReturnCode, ReturnError and ReturnMessage come
        ''' first, at Order 0 to 3, and the claim record follows at Order 4.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' Marked xs:integer on its property, but stored as text. Compare it as a string, for
        ''' example against "0", or parse it before doing numeric checks.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Reference to the nested claim record. It is Nothing whenever the reply had no
        ''' ReceivedISCaseClaim element.
        ''' </summary>
        Private receivedISCaseClaimField As ReceivedISCaseClaim
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>  _
        Public Property ReturnCode() As String
            Get
                ' Returns the code text unchanged. Because it is a String, a missing element gives
                ' Nothing, not zero.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ReceivedISCaseClaim() As ReceivedISCaseClaim
            Get
                ' Callers should check for Nothing before reading fields of the returned claim.
                Return Me.receivedISCaseClaimField
            End Get
            Set
                ' Replacing the nested record raises PropertyChanged here. Changes made inside the
                ' record raise events only on that record's own PropertyChanged.
                Me.receivedISCaseClaimField = value
                Me.RaisePropertyChanged("ReceivedISCaseClaim")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' A new PropertyChangedEventArgs is created on each call, including calls made while the
        ''' serializer fills the object from XML.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Public Class AdditionalEducators2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields for one additional educator entry in a new claim. The entries are
        ''' serialized in property order from AdditionalEducatorId at 0 to CareDate at 4.
        ''' </summary>
        Private additionalEducatorIdField As String
        
        Private additionalEducatorFirstNameField As String
        
        Private additionalEducatorLastNameField As String
        
        ''' <summary>
        ''' Hours as text, passed through without validation or numeric conversion.
        ''' </summary>
        Private additionalEducatorHoursField As String
        
        ''' <summary>
        ''' Has no Specified companion, so CareDate is always written as an xs:date. If never set,
        ''' it goes out as the Date default value (Date.MinValue) and not as an omitted element.
        ''' </summary>
        Private careDateField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property AdditionalEducatorId() As String
            Get
                Return Me.additionalEducatorIdField
            End Get
            Set
                Me.additionalEducatorIdField = value
                ' The literal matches the property name that binding clients look up.
                Me.RaisePropertyChanged("AdditionalEducatorId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property CareDate() As Date
            Get
                ' The DataType of "date" on this property means any time-of-day part of the stored
                ' value is dropped when the value is written.
                Return Me.careDateField
            End Get
            Set
                ' Setting the date raises PropertyChanged each time, even when the value is
                ' unchanged.
                Me.careDateField = value
                Me.RaisePropertyChanged("CareDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in the other classes here, and it keeps the same rule that
        ''' names must match property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Public Class NewISCaseClaim2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields for a claim to be created. Most of them are strings, so any of them left
        ''' at Nothing is left out of the request.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' No Specified flag exists for this date, so WeekEnding is always serialized for a new
        ''' claim. Callers must set it, or the Date default is sent.
        ''' </summary>
        Private weekEndingField As Date
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        Private hoursClaimedField As String
        
        ''' <summary>
        ''' Together with authorisedPersonLastNameField and authorisedPersonIdField, this field has
        ''' no counterpart in ReceivedISCaseClaim, so the returned record does not echo these
        ''' values.
        ''' </summary>
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        ''' <summary>
        ''' Optional element controlled by additionalEducatorDeclarationFieldSpecified. Assigning
        ''' the property alone does not put it into the request.
        ''' </summary>
        Private additionalEducatorDeclarationField As stringBYN
        
        Private additionalEducatorDeclarationFieldSpecified As Boolean
        
        ''' <summary>
        ''' Uses AdditionalEducators2_0 items, whereas ReceivedISCaseClaim uses
        ''' AdditionalEducators_Output. Both are written under the item name "AdditionalEducators",
        ''' so the XML element names match even though the classes differ.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators2_0
        
        ''' <summary>
        ''' Uses the same Enrolment item type as ReceivedISCaseClaim, so one set of Enrolment
        ''' objects can appear in both the request and the reply.
        ''' </summary>
        Private listOfEnrolmentsField() As Enrolment
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
                Me.RaisePropertyChanged("ServiceProviderISCaseClaimReference")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' Only the date part reaches the XML because of the date DataType on this
                ' property, so a value with a time of day still sends just that day.
                Me.weekEndingField = value
                Me.RaisePropertyChanged("WeekEnding")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ISPaymentType() As String
            Get
                Return Me.iSPaymentTypeField
            End Get
            Set
                Me.iSPaymentTypeField = value
                Me.RaisePropertyChanged("ISPaymentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ServiceProvision() As String
            Get
                Return Me.serviceProvisionField
            End Get
            Set
                Me.serviceProvisionField = value
                Me.RaisePropertyChanged("ServiceProvision")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property HoursClaimed() As String
            Get
                Return Me.hoursClaimedField
            End Get
            Set
                Me.hoursClaimedField = value
                Me.RaisePropertyChanged("HoursClaimed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
                Me.RaisePropertyChanged("AuthorisedPersonId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property AdditionalEducatorDeclaration() As stringBYN
            Get
                ' Returns the stored value whether or not the Specified flag is set. The flag
                ' alone decides whether the value is serialized.
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclaration")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdditionalEducatorDeclarationSpecified() As Boolean
            Get
                Return Me.additionalEducatorDeclarationFieldSpecified
            End Get
            Set
                ' Set this to True after assigning AdditionalEducatorDeclaration, or the
                ' declaration is left out of the request.
                Me.additionalEducatorDeclarationFieldSpecified = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclarationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
         System.Xml.Serialization.XmlArrayItemAttribute("AdditionalEducators", IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators2_0()
            Get
                ' Returns the live array. Adding or replacing entries requires building a new
                ' array and assigning it, since VB arrays cannot grow in place.
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                ' When the array is Nothing, no wrapper element is written. An empty array writes
                ' an empty ListOfAdditionalEducators element. With IsNullable False on the items,
                ' Nothing entries inside the array are skipped, not sent as nil.
                Me.listOfAdditionalEducatorsField = value
                Me.RaisePropertyChanged("ListOfAdditionalEducators")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                Return Me.listOfEnrolmentsField
            End Get
            Set
                ' Same wrapper and item rules as ListOfAdditionalEducators. For example, two
                ' Enrolment objects yield one ListOfEnrolments element holding two Enrolment
                ' elements.
                Me.listOfEnrolmentsField = value
                Me.RaisePropertyChanged("ListOfEnrolments")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Fires for every setter call in this class, so a handler attached before the object
            ' is filled receives one event per assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
