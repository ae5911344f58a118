' Defines the data classes that carry results between this program and an XML web service: faults,
' transaction outcomes with their messages, paging details, identifiers and date-bounded name
' records. XmlSerializer maps each public property to an XML element in the sequence fixed by the
' Order values, under the XML namespace set on each class; members marked XmlIgnore stay out of
' the XML and instead decide whether a companion element is written. Every setter stores its value
' and then raises PropertyChanged with the property's name, so a bound view or listener sees each
' assignment. ProcessedTransaction and TransactionResult both wrap a TransactionStatus, which
' holds a code and an array of Message objects, while the two name types extend timeSliceType and
' inherit its date range and change event. Option Strict is off, so implicit narrowing conversions
' and late binding compile here, while Option Explicit still requires every variable to be
' declared.
Option Strict Off
Option Explicit On


Namespace CCMSDiagnosticV2

    ''' <summary>
    ''' Holds one fault reported by the service. DebuggerStepThrough makes the debugger step over
    ''' these accessors, and DesignerCategory "code" keeps the class out of design view. The first
    ''' five classes share this XmlType namespace and the rest use a second one, so moving a class
    ''' between them changes the qualified element names a consumer must match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Fault
        Implements System.ComponentModel.INotifyPropertyChanged

        Private referenceIDField As String

        Private faultCodeField As String

        Private categoryField As FaultCategory

        Private faultTextField As String

        ''' <summary>
        ''' Typed as Object so any payload can be held; XmlSerializer marks the runtime type with
        ''' xsi:type when writing, and element content it cannot map to a known type is read back as
        ''' an array of XmlNode, so callers must check the runtime type before casting.
        ''' </summary>
        Private rawFaultDataField As Object

        Private instanceIDField As String

        Private locationField As String

        ''' <summary>
        ''' Order values set the element sequence in the XML, 0 first; once any member of a class
        ''' uses Order, XmlSerializer requires every serialized member of that class to have one, so
        ''' a new property needs its own Order or creating the serializer fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set
                ' Each setter assigns first and notifies second, so a handler reading the property
                ' inside PropertyChanged sees the new value; no comparison is made, so assigning
                ' the same value again still raises the event.
                Me.referenceIDField = value
                Me.RaisePropertyChanged("ReferenceID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FaultCode() As String
            Get
                Return Me.faultCodeField
            End Get
            Set
                Me.faultCodeField = value
                Me.RaisePropertyChanged("FaultCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Category() As FaultCategory
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property

        ''' <summary>
        ''' Mapped to the XSD normalizedString type; the setter does not strip line breaks or tabs,
        ''' so any such characters pass through to the XML as assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="normalizedString", Order:=3)>  _
        Public Property FaultText() As String
            Get
                Return Me.faultTextField
            End Get
            Set
                Me.faultTextField = value
                Me.RaisePropertyChanged("FaultText")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property RawFaultData() As Object
            Get
                Return Me.rawFaultDataField
            End Get
            Set
                Me.rawFaultDataField = value
                Me.RaisePropertyChanged("RawFaultData")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property InstanceID() As String
            Get
                Return Me.instanceIDField
            End Get
            Set
                Me.instanceIDField = value
                Me.RaisePropertyChanged("InstanceID")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable makes a Nothing value serialize as an element flagged xsi:nil instead of
        ''' being dropped, which sets this element apart from the other string members of Fault,
        ''' which are simply omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        ''' <summary>
        ''' Listeners attach here; with no handler attached, RaiseEvent does nothing, so the setters
        ''' also work on objects that are never bound.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so subclasses can raise the event for their own properties, as the two types
        ''' derived from timeSliceType do; the name passed must match the property name exactly for
        ''' a binding to refresh the right value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a record identifier and its row version string with the TransactionStatus reported for
    ''' it; the row version is kept as opaque text and is never compared or parsed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class ProcessedTransaction
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private rowVersionField As String

        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RowVersion() As String
            Get
                Return Me.rowVersionField
            End Get
            Set
                Me.rowVersionField = value
                Me.RaisePropertyChanged("RowVersion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TransactionStatus() As TransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
                Me.RaisePropertyChanged("TransactionStatus")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Carries the outcome code of a transaction plus any messages about it; both
    ''' ProcessedTransaction and TransactionResult hold one, so a change to its elements alters both
    ''' result shapes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class TransactionStatus
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusCodeField As TransactionStatusCode

        ''' <summary>
        ''' Nothing until assigned or read from XML, so code iterating Messages must allow for
        ''' Nothing as well as an empty array.
        ''' </summary>
        Private messagesField() As Message

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionStatusCode() As TransactionStatusCode
            Get
                Return Me.transactionStatusCodeField
            End Get
            Set
                Me.transactionStatusCodeField = value
                Me.RaisePropertyChanged("TransactionStatusCode")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes a Messages wrapper element holding one Message element per item, and
        ''' IsNullable false on the items means no item is written with an xsi:nil marker. Replacing
        ''' the whole array raises PropertyChanged, but changing an element inside it does not.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Messages() As Message()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one message attached to a transaction status: an identifier, short and long
    ''' descriptions, a level, and the name of the screen field it concerns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Message
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageIDField As String

        Private messageDescriptionField As String

        Private messageLevelField As MessageLevel

        ''' <summary>
        ''' Companion flag for MessageLevel: XmlSerializer writes the MessageLevel element only
        ''' while this is True, and sets it to True when that element is read.
        ''' </summary>
        Private messageLevelFieldSpecified As Boolean

        Private messageLongDescriptionField As String

        Private screenFieldNameField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property MessageID() As String
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
                Me.RaisePropertyChanged("MessageID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MessageDescription() As String
            Get
                Return Me.messageDescriptionField
            End Get
            Set
                Me.messageDescriptionField = value
                Me.RaisePropertyChanged("MessageDescription")
            End Set
        End Property

        ''' <summary>
        ''' Setting MessageLevel does not touch MessageLevelSpecified, so a caller that assigns a
        ''' level must also set the flag to True or the level is left out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property MessageLevel() As MessageLevel
            Get
                Return Me.messageLevelField
            End Get
            Set
                Me.messageLevelField = value
                Me.RaisePropertyChanged("MessageLevel")
            End Set
        End Property

        ''' <summary>
        ''' Never written to the XML itself; XmlSerializer links it to MessageLevel by the name
        ''' pattern of property name plus Specified, so renaming either property breaks that link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MessageLevelSpecified() As Boolean
            Get
                Return Me.messageLevelFieldSpecified
            End Get
            Set
                Me.messageLevelFieldSpecified = value
                Me.RaisePropertyChanged("MessageLevelSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property MessageLongDescription() As String
            Get
                Return Me.messageLongDescriptionField
            End Get
            Set
                Me.messageLongDescriptionField = value
                Me.RaisePropertyChanged("MessageLongDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ScreenFieldName() As String
            Get
                Return Me.screenFieldNameField
            End Get
            Set
                Me.screenFieldNameField = value
                Me.RaisePropertyChanged("ScreenFieldName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps only a TransactionStatus, giving the outcome an enclosing element of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class TransactionResult
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionStatus() As TransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
                Me.RaisePropertyChanged("TransactionStatus")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reports the paging state of a result list. All four counts are plain Integers with no
    ''' Specified flags, so each is always written, and one never set goes out as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlDetailsOutputType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private totalRecordsField As Integer

        Private pageNoField As Integer

        Private pageSizeField As Integer

        Private totalPageField As Integer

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

        ''' <summary>
        ''' Nothing ties this to TotalRecords and PageSize: for 45 records at 20 per page, the value
        ''' 3 has to be supplied by whoever fills the object, as no setter computes or checks it.
        ''' </summary>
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
    ''' Describes an identifier by name, value, type, issuer and dates; all six members are strings,
    ''' so the issuing and expiry dates stay as the text received and are never parsed or validated
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class idBasicType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String

        Private valueField As String

        Private typeField As String

        Private issuedByField As String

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
                ' Inside this setter, value names the setter's implicit parameter, which hides the
                ' property of the same name, so this line stores the incoming value rather than
                ' reading the property.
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
    ''' Base for records that hold over a date range. The XmlInclude entries let XmlSerializer
    ''' accept individualNameTimeSlicedType and entityNameTimeSlicedType wherever timeSliceType is
    ''' declared, writing an xsi:type marker to say which one it is; a further subclass must be
    ''' listed here too, or serializing it through a timeSliceType reference fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(individualNameTimeSlicedType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(entityNameTimeSlicedType))>  _
    Public Class timeSliceType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Not nullable and without a Specified flag, so FromDate is always written; a value never
        ''' set is Date.MinValue, which goes out as 0001-01-01.
        ''' </summary>
        Private fromDateField As Date

        Private toDateField As Date?

        Private toDateFieldSpecified As Boolean

        ''' <summary>
        ''' DataType date writes only the calendar part, as yyyy-MM-dd, so any time of day held here
        ''' is lost after a round trip through XML.
        ''' </summary>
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
        ''' Two switches govern this element: while ToDateSpecified is False the element is omitted,
        ''' and while it is True a Nothing value is written as a nil element because IsNullable is
        ''' set. Assigning ToDate does not change ToDateSpecified, so callers must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=1)>  _
        Public Property ToDate() As Date?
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a person's name over the inherited date range. XmlSerializer writes the inherited
    ''' FromDate and ToDate elements before these, so the Order values here restart at 0 and rank
    ''' only this class's own elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class individualNameTimeSlicedType
        Inherits timeSliceType

        ''' <summary>
        ''' The full name is stored apart from the given, other given and family parts; nothing here
        ''' builds it from them or keeps the four consistent.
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
                ' Calls the inherited RaisePropertyChanged, so the change is announced through the
                ' PropertyChanged event declared in timeSliceType.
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
    ''' Holds a single name string over the inherited date range, unlike the split name parts of
    ''' individualNameTimeSlicedType; its Name element follows the inherited date elements in the
    ''' XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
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
End Namespace
