' Defines XML-serializable data classes for notes, consent, sort and paging controls, processing
' instructions and a message header. Each class keeps one private backing field per property.
' Every setter stores the new value and then calls RaisePropertyChanged, so listeners see the
' updated value. XmlSerializer drives the wire format: Order values fix the element sequence,
' XmlIgnore'd Specified flags decide whether optional value-type elements are written, and array
' attributes shape the sort list. sortablePageableType is built from sortControlType and
' pagingControlInputType, while the other classes stand alone.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Namespace CCMSDiagnosticV2

''' <summary>
''' Serializable marks the class for runtime serialization, and DebuggerStepThrough makes the
''' debugger step over its members. XmlType places it in the namespace it names, which it shares
''' with the next five classes but not with ProcessingInstructions or Header.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class noteType
    Inherits Object
    Implements INotifyPropertyChanged

    Private rowVersionField As String

    Private idField As String

    ''' <summary>
    ''' Nullable so that a nil Created element reads back as Nothing rather than as a real
    ''' timestamp.
    ''' </summary>
    Private createdField As Date?

    ''' <summary>
    ''' Paired with createdField; it records whether the Created element is written at all,
    ''' separately from whether its value is Nothing.
    ''' </summary>
    Private createdFieldSpecified As Boolean

    Private createdByField As String

    Private typeField As String

    Private sensitiveFlagField As Boolean

    Private descriptionField As String

    Private statusField As String

    ''' <summary>
    ''' EndDate is a plain Date, so an unset value is Date.MinValue, never Nothing; only
    ''' endDateFieldSpecified marks it as absent.
    ''' </summary>
    Private endDateField As Date

    Private endDateFieldSpecified As Boolean

    ''' <summary>
    ''' Every serialized member carries an Order, and XmlSerializer rejects a type that mixes
    ''' ordered and unordered members. A new property therefore needs its own Order, and renumbering
    ''' changes the element sequence in the XML.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property RowVersion() As String
        Get
            Return Me.rowVersionField
        End Get
        Set(value As String)
            Me.rowVersionField = value
            ' The field is assigned before the event fires, so handlers reading RowVersion get the
            ' new value. The event fires even when the value is unchanged.
            Me.RaisePropertyChanged("RowVersion")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set(value As String)
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    ''' <summary>
    ''' Because IsNullable is set, a Created of Nothing with CreatedSpecified True is written as a
    ''' nil element instead of being dropped.
    ''' </summary>
    <XmlElementAttribute(IsNullable:=True, Order:=2)> _
    Public Property Created() As Date?
        Get
            Return Me.createdField
        End Get
        Set(value As Date?)
            Me.createdField = value
            Me.RaisePropertyChanged("Created")
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer honours the Specified suffix: when this is False, Created is left out of the
    ''' output, and when reading it is set True if the element is present. Setting Created alone is
    ''' not enough for the value to be sent.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property CreatedSpecified() As Boolean
        Get
            Return Me.createdFieldSpecified
        End Get
        Set(value As Boolean)
            Me.createdFieldSpecified = value
            Me.RaisePropertyChanged("CreatedSpecified")
        End Set
    End Property

    <XmlElementAttribute(Order:=3)> _
    Public Property CreatedBy() As String
        Get
            Return Me.createdByField
        End Get
        Set(value As String)
            Me.createdByField = value
            Me.RaisePropertyChanged("CreatedBy")
        End Set
    End Property

    <XmlElementAttribute(Order:=4)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(value As String)
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property

    ''' <summary>
    ''' SensitiveFlag has no Specified partner, so it is always written; an instance never assigned
    ''' sends False.
    ''' </summary>
    <XmlElementAttribute(Order:=5)> _
    Public Property SensitiveFlag() As Boolean
        Get
            Return Me.sensitiveFlagField
        End Get
        Set(value As Boolean)
            Me.sensitiveFlagField = value
            Me.RaisePropertyChanged("SensitiveFlag")
        End Set
    End Property

    <XmlElementAttribute(Order:=6)> _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(value As String)
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    <XmlElementAttribute(Order:=7)> _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set(value As String)
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property

    ''' <summary>
    ''' DataType date writes only the calendar date, so any time of day is lost on output and reads
    ''' back as midnight.
    ''' </summary>
    <XmlElementAttribute(DataType:="date", Order:=8)> _
    Public Property EndDate() As Date
        Get
            Return Me.endDateField
        End Get
        Set(value As Date)
            Me.endDateField = value
            Me.RaisePropertyChanged("EndDate")
        End Set
    End Property

    ''' <summary>
    ''' Leave this False to omit EndDate, which would otherwise always be written because a Date
    ''' cannot be Nothing.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property EndDateSpecified() As Boolean
        Get
            Return Me.endDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.endDateFieldSpecified = value
            Me.RaisePropertyChanged("EndDateSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Raised from every setter, including the Specified flags, with the exact public property name
    ''' as its argument.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so derived classes can raise the event for their own members; RaiseEvent does
    ''' nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' A consent flag plus an optional timestamp, using the same nullable and Specified pattern as
''' noteType.Created.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class consentType
    Inherits Object
    Implements INotifyPropertyChanged

    Private consentFlagField As Boolean

    Private consentDateTimeField As Date?

    Private consentDateTimeFieldSpecified As Boolean

    ''' <summary>
    ''' With no Specified partner, False is written both when it is set to False and when it is
    ''' never assigned.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property ConsentFlag() As Boolean
        Get
            Return Me.consentFlagField
        End Get
        Set(value As Boolean)
            Me.consentFlagField = value
            Me.RaisePropertyChanged("ConsentFlag")
        End Set
    End Property

    <XmlElementAttribute(IsNullable:=True, Order:=1)> _
    Public Property ConsentDateTime() As Date?
        Get
            Return Me.consentDateTimeField
        End Get
        Set(value As Date?)
            Me.consentDateTimeField = value
            Me.RaisePropertyChanged("ConsentDateTime")
        End Set
    End Property

    ''' <summary>
    ''' Must be set True together with ConsentDateTime; while False, the element is omitted even if
    ''' a value is held.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property ConsentDateTimeSpecified() As Boolean
        Get
            Return Me.consentDateTimeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.consentDateTimeFieldSpecified = value
            Me.RaisePropertyChanged("ConsentDateTimeSpecified")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' Groups an ordered list of sort controls with one paging input, written in that order.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class sortablePageableType
    Inherits Object
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The getter returns this same array reference, so changing an entry in place raises no
    ''' PropertyChanged; only assigning a new array does.
    ''' </summary>
    Private sortExpressionField() As sortControlType

    Private pagingControlInputField As pagingControlInputType

    ''' <summary>
    ''' XmlArray writes a SortExpression wrapper holding one SortControl element per entry, and no
    ''' entry is written as a nil element. A Nothing array writes no wrapper.
    ''' </summary>
    <XmlArrayAttribute(Order:=0), _
     XmlArrayItemAttribute("SortControl", IsNullable:=False)> _
    Public Property SortExpression() As sortControlType()
        Get
            Return Me.sortExpressionField
        End Get
        Set(value As sortControlType())
            Me.sortExpressionField = value
            Me.RaisePropertyChanged("SortExpression")
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value is left out of the output because the element is not marked nullable.
    ''' </summary>
    <XmlElementAttribute(Order:=1)> _
    Public Property PagingControlInput() As pagingControlInputType
        Get
            Return Me.pagingControlInputField
        End Get
        Set(value As pagingControlInputType)
            Me.pagingControlInputField = value
            Me.RaisePropertyChanged("PagingControlInput")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' One sort key: a column name, a direction flag and a sequence number.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class sortControlType
    Inherits Object
    Implements INotifyPropertyChanged

    Private sortColumnField As String

    Private isAscendingField As Boolean

    Private sortSequenceField As Integer

    <XmlElementAttribute(Order:=0)> _
    Public Property SortColumn() As String
        Get
            Return Me.sortColumnField
        End Get
        Set(value As String)
            Me.sortColumnField = value
            Me.RaisePropertyChanged("SortColumn")
        End Set
    End Property

    ''' <summary>
    ''' A new instance sends IsAscending as False unless it is set.
    ''' </summary>
    <XmlElementAttribute(Order:=1)> _
    Public Property IsAscending() As Boolean
        Get
            Return Me.isAscendingField
        End Get
        Set(value As Boolean)
            Me.isAscendingField = value
            Me.RaisePropertyChanged("IsAscending")
        End Set
    End Property

    ''' <summary>
    ''' SortSequence is independent of the entry's index in SortExpression; the setter stores any
    ''' value, including duplicates and negatives.
    ''' </summary>
    <XmlElementAttribute(Order:=2)> _
    Public Property SortSequence() As Integer
        Get
            Return Me.sortSequenceField
        End Get
        Set(value As Integer)
            Me.sortSequenceField = value
            Me.RaisePropertyChanged("SortSequence")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' Both values are always written and both default to zero; neither setter checks range, so zero or
''' negative numbers pass through unchanged.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class pagingControlInputType
    Inherits Object
    Implements INotifyPropertyChanged

    Private pageNumberField As Integer

    Private pageSizeField As Integer

    <XmlElementAttribute(Order:=0)> _
    Public Property PageNumber() As Integer
        Get
            Return Me.pageNumberField
        End Get
        Set(value As Integer)
            Me.pageNumberField = value
            Me.RaisePropertyChanged("PageNumber")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property PageSize() As Integer
        Get
            Return Me.pageSizeField
        End Get
        Set(value As Integer)
            Me.pageSizeField = value
            Me.RaisePropertyChanged("PageSize")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' Holds only a record count. A page count can be derived from it with PageSize by rounding up: 45
''' records at a PageSize of 20 gives 3 pages.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")> _
Public Class pagingControlOutputType
    Inherits Object
    Implements INotifyPropertyChanged

    Private totalRecordsField As Integer

    <XmlElementAttribute(Order:=0)> _
    Public Property TotalRecords() As Integer
        Get
            Return Me.totalRecordsField
        End Get
        Set(value As Integer)
            Me.totalRecordsField = value
            Me.RaisePropertyChanged("TotalRecords")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' This class and Header use a different XML namespace from the classes above, so their elements
''' are qualified differently.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
Public Class ProcessingInstructions
    Inherits Object
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Stored as text, not Boolean, so any assigned string is written unchanged and a Nothing value
    ''' is omitted.
    ''' </summary>
    Private includeEmptyElementsField As String

    <XmlElementAttribute(Order:=0)> _
    Public Property IncludeEmptyElements() As String
        Get
            Return Me.includeEmptyElementsField
        End Get
        Set(value As String)
            Me.includeEmptyElementsField = value
            Me.RaisePropertyChanged("IncludeEmptyElements")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

''' <summary>
''' Every member except CreateDateTime is a string, so CreateDateTime is the only member that is
''' always written.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
Serializable(), _
DebuggerStepThroughAttribute(), _
DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
Public Class Header
    Inherits Object
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' There is no Specified flag for this field, so a header that is never assigned sends
    ''' Date.MinValue.
    ''' </summary>
    Private createDateTimeField As Date

    Private requestUserField As String

    Private applicationNameField As String

    Private sourceIDField As String

    Private targetIDField As String

    Private businessIDField As String

    Private clientRequestIDField As String

    Private clientSessionIDField As String

    Private securityIdentifierIDField As String

    Private correlationIDField As String

    ''' <summary>
    ''' With no DataType setting, both date and time are written, unlike noteType.EndDate, which
    ''' keeps only the date.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property CreateDateTime() As Date
        Get
            Return Me.createDateTimeField
        End Get
        Set(value As Date)
            Me.createDateTimeField = value
            Me.RaisePropertyChanged("CreateDateTime")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property RequestUser() As String
        Get
            Return Me.requestUserField
        End Get
        Set(value As String)
            Me.requestUserField = value
            Me.RaisePropertyChanged("RequestUser")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property ApplicationName() As String
        Get
            Return Me.applicationNameField
        End Get
        Set(value As String)
            Me.applicationNameField = value
            Me.RaisePropertyChanged("ApplicationName")
        End Set
    End Property

    <XmlElementAttribute(Order:=3)> _
    Public Property SourceID() As String
        Get
            Return Me.sourceIDField
        End Get
        Set(value As String)
            Me.sourceIDField = value
            Me.RaisePropertyChanged("SourceID")
        End Set
    End Property

    <XmlElementAttribute(Order:=4)> _
    Public Property TargetID() As String
        Get
            Return Me.targetIDField
        End Get
        Set(value As String)
            Me.targetIDField = value
            Me.RaisePropertyChanged("TargetID")
        End Set
    End Property

    <XmlElementAttribute(Order:=5)> _
    Public Property BusinessID() As String
        Get
            Return Me.businessIDField
        End Get
        Set(value As String)
            Me.businessIDField = value
            Me.RaisePropertyChanged("BusinessID")
        End Set
    End Property

    <XmlElementAttribute(Order:=6)> _
    Public Property ClientRequestID() As String
        Get
            Return Me.clientRequestIDField
        End Get
        Set(value As String)
            Me.clientRequestIDField = value
            Me.RaisePropertyChanged("ClientRequestID")
        End Set
    End Property

    <XmlElementAttribute(Order:=7)> _
    Public Property ClientSessionID() As String
        Get
            Return Me.clientSessionIDField
        End Get
        Set(value As String)
            Me.clientSessionIDField = value
            Me.RaisePropertyChanged("ClientSessionID")
        End Set
    End Property

    <XmlElementAttribute(Order:=8)> _
    Public Property SecurityIdentifierID() As String
        Get
            Return Me.securityIdentifierIDField
        End Get
        Set(value As String)
            Me.securityIdentifierIDField = value
            Me.RaisePropertyChanged("SecurityIdentifierID")
        End Set
    End Property

    ''' <summary>
    ''' CorrelationID is last in the sequence, so an element added after it needs Order 10 or higher
    ''' to keep the existing order.
    ''' </summary>
    <XmlElementAttribute(Order:=9)> _
    Public Property CorrelationID() As String
        Get
            Return Me.correlationIDField
        End Get
        Set(value As String)
            Me.correlationIDField = value
            Me.RaisePropertyChanged("CorrelationID")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each class declares its own event and raiser because the classes share no base type other
    ''' than Object.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class


End Namespace
