' Holds plain data classes that XmlSerializer maps to and from the XML of a message-retrieval
' exchange: a sort-and-page request block, a total-count reply block, processing instructions, a
' common header, and a reply that carries a list of messages. Each class keeps its values in
' private fields and exposes them through properties whose setters raise PropertyChanged with the
' property's name, so any bound listener sees every assignment. The Order values on the XML
' attributes fix the element sequence in the written XML, and each XmlType namespace decides which
' XML namespace a class's child elements belong to. Classes link only by nesting:
' sortablePageableType holds sortControlType entries and a pagingControlInputType, and
' RetrieveMessages_Output holds an array of Message. No method validates or transforms data, so
' every rule on the wire comes from the serializer attributes.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace CCMSMessagesV2
    
    ''' <summary>
    ''' XmlType puts this class's child elements in the versioned common namespace, shared with the
    ''' sort and paging types below. DebuggerStepThrough makes the debugger step over these one-line
    ''' accessors, and Serializable also allows runtime serialization of the fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class sortablePageableType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until assigned. Nothing and an empty array are written differently:
        ''' Nothing leaves out the SortExpression wrapper entirely, while an empty array writes an
        ''' empty wrapper element.
        ''' </summary>
        Private sortExpressionField() As sortControlType
        
        Private pagingControlInputField As pagingControlInputType
        
        ''' <summary>
        ''' Written as a SortExpression wrapper with one SortControl child per array entry, in array
        ''' order. IsNullable false means a Nothing entry is skipped rather than written as a nil
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SortControl", IsNullable:=false)>  _
        Public Property SortExpression() As sortControlType()
            Get
                ' Returns the stored array itself, so a caller who changes its elements changes
                ' this object without any PropertyChanged being raised.
                Return Me.sortExpressionField
            End Get
            Set
                Me.sortExpressionField = value
                ' Raised on every assignment, even when the same array is assigned again, because
                ' the setter makes no equality check.
                Me.RaisePropertyChanged("SortExpression")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places this element after the SortExpression wrapper. A Nothing value leaves the
        ''' element out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PagingControlInput() As pagingControlInputType
            Get
                ' Returns the same instance that is stored, so edits to its PageNumber or PageSize
                ' raise that object's event, not this one.
                Return Me.pagingControlInputField
            End Get
            Set
                Me.pagingControlInputField = value
                Me.RaisePropertyChanged("PagingControlInput")
            End Set
        End Property
        
        ''' <summary>
        ''' The event INotifyPropertyChanged needs; every setter in this class raises it through
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise the event for its own properties. The name passed
        ''' must match the property name exactly, or listeners that filter by name will miss the
        ''' change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters need no null check
            ' before calling this.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class sortControlType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Nothing column name is left out of the XML, and no check is made that the name is
        ''' non-empty.
        ''' </summary>
        Private sortColumnField As String
        
        ''' <summary>
        ''' Defaults to False, and since a Boolean has no Specified companion it is always written
        ''' as true or false, even if never set.
        ''' </summary>
        Private isAscendingField As Boolean
        
        ''' <summary>
        ''' An Integer with no Specified companion, so it is always written; a new instance writes
        ''' SortSequence 0. Nothing here orders the SortExpression array by this value, so the array
        ''' order and this number can disagree.
        ''' </summary>
        Private sortSequenceField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SortColumn() As String
            Get
                ' Returns the stored string unchanged; no trimming or case folding is applied.
                Return Me.sortColumnField
            End Get
            Set
                Me.sortColumnField = value
                Me.RaisePropertyChanged("SortColumn")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IsAscending() As Boolean
            Get
                Return Me.isAscendingField
            End Get
            Set
                ' A value-type assignment, so the stored value cannot later change behind this
                ' setter.
                Me.isAscendingField = value
                Me.RaisePropertyChanged("IsAscending")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property SortSequence() As Integer
            Get
                Return Me.sortSequenceField
            End Get
            Set
                Me.sortSequenceField = value
                Me.RaisePropertyChanged("SortSequence")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlInputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to 0 and is always written. For example, a new instance with only PageSize set
        ''' to 20 writes PageNumber 0 followed by PageSize 20.
        ''' </summary>
        Private pageNumberField As Integer
        
        ''' <summary>
        ''' No range is enforced: zero or a negative size is stored and written as given.
        ''' </summary>
        Private pageSizeField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PageNumber() As Integer
            Get
                Return Me.pageNumberField
            End Get
            Set
                ' The event is raised even when the new number equals the old one.
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlOutputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Always written and defaults to 0. When read, a missing TotalRecords element leaves 0, so
        ''' a zero total cannot be told apart from an absent one.
        ''' </summary>
        Private totalRecordsField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                ' Integer range limits the total to Int32.MaxValue; a larger number in the XML
                ' makes reading fail rather than wrap.
                Me.totalRecordsField = value
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the unversioned common namespace, unlike the sort and paging types above, so its child
    ''' element is qualified differently on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class ProcessingInstructions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Held as a String rather than a Boolean, so whatever text is assigned is written verbatim
        ''' and nothing limits it to true or false. Nothing leaves the element out.
        ''' </summary>
        Private includeEmptyElementsField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IncludeEmptyElements() As String
            Get
                Return Me.includeEmptyElementsField
            End Get
            Set
                Me.includeEmptyElementsField = value
                Me.RaisePropertyChanged("IncludeEmptyElements")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The ten header elements are written in the fixed order given by their Order values, 0
    ''' through 9. This class shares the unversioned common namespace with ProcessingInstructions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Header
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Date is a value type with no Specified companion, so CreateDateTime is always written;
        ''' an unset header writes the minimum Date value.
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
        ''' With no DataType given, the value is written as a full date-time including time of day.
        ''' The Kind of the Date decides the suffix: Utc adds Z, Local adds the machine's offset,
        ''' Unspecified adds none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CreateDateTime() As Date
            Get
                Return Me.createDateTimeField
            End Get
            Set
                ' Assigning a Date copies the value, so later changes to the caller's variable do
                ' not reach this header.
                Me.createDateTimeField = value
                Me.RaisePropertyChanged("CreateDateTime")
            End Set
        End Property
        
        ''' <summary>
        ''' Each string element from here on is left out when Nothing, so a partly filled header
        ''' writes only the fields that were set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RequestUser() As String
            Get
                Return Me.requestUserField
            End Get
            Set
                Me.requestUserField = value
                Me.RaisePropertyChanged("RequestUser")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ApplicationName() As String
            Get
                Return Me.applicationNameField
            End Get
            Set
                Me.applicationNameField = value
                Me.RaisePropertyChanged("ApplicationName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SourceID() As String
            Get
                Return Me.sourceIDField
            End Get
            Set
                Me.sourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TargetID() As String
            Get
                Return Me.targetIDField
            End Get
            Set
                Me.targetIDField = value
                Me.RaisePropertyChanged("TargetID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BusinessID() As String
            Get
                Return Me.businessIDField
            End Get
            Set
                Me.businessIDField = value
                Me.RaisePropertyChanged("BusinessID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClientRequestID() As String
            Get
                Return Me.clientRequestIDField
            End Get
            Set
                Me.clientRequestIDField = value
                Me.RaisePropertyChanged("ClientRequestID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ClientSessionID() As String
            Get
                Return Me.clientSessionIDField
            End Get
            Set
                Me.clientSessionIDField = value
                Me.RaisePropertyChanged("ClientSessionID")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and written exactly as given; the class does not hide or transform this value in
        ''' any way.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property SecurityIdentifierID() As String
            Get
                Return Me.securityIdentifierIDField
            End Get
            Set
                Me.securityIdentifierIDField = value
                Me.RaisePropertyChanged("SecurityIdentifierID")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9 makes this the last header element; a new element added to this class would need
        ''' a higher Order to keep the sequence valid.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CorrelationID() As String
            Get
                Return Me.correlationIDField
            End Get
            Set
                Me.correlationIDField = value
                Me.RaisePropertyChanged("CorrelationID")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message uses its own namespace, which differs from the namespace of RetrieveMessages_Output
    ''' below, so each Message element inside the reply carries this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/Messages")>  _
    Public Class Message
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private approvalIdField As String
        
        Private messageIdField As String
        
        ''' <summary>
        ''' Only written when generatedFieldSpecified is True; setting this date alone does not put
        ''' it in the XML.
        ''' </summary>
        Private generatedField As Date
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with Generated by the property name GeneratedSpecified.
        ''' When False, Generated is left out on write; on read, the serializer sets it True when a
        ''' Generated element is present.
        ''' </summary>
        Private generatedFieldSpecified As Boolean
        
        Private sourceField As String
        
        Private sourceIdField As String
        
        Private typeField As String
        
        ''' <summary>
        ''' Like Generated, this date depends on its Specified flag to be written at all.
        ''' </summary>
        Private dateOfEffectField As Date
        
        Private dateOfEffectFieldSpecified As Boolean
        
        Private commentsField As String
        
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
        Public Property MessageId() As String
            Get
                Return Me.messageIdField
            End Get
            Set
                Me.messageIdField = value
                Me.RaisePropertyChanged("MessageId")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar date: a value with a time of day loses the time
        ''' when written and reads back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property Generated() As Date
            Get
                Return Me.generatedField
            End Get
            Set
                Me.generatedField = value
                Me.RaisePropertyChanged("Generated")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML while the serializer still looks it up by
        ''' name, so renaming either this property or Generated breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GeneratedSpecified() As Boolean
            Get
                Return Me.generatedFieldSpecified
            End Get
            Set
                ' Raising the event for the flag lets listeners notice when the date is switched
                ' in or out of the XML, separately from a change to the date.
                Me.generatedFieldSpecified = value
                Me.RaisePropertyChanged("GeneratedSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("Source")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property SourceId() As String
            Get
                Return Me.sourceIdField
            End Get
            Set
                Me.sourceIdField = value
                Me.RaisePropertyChanged("SourceId")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String element; the code places no limit on which type values are allowed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        ''' <summary>
        ''' Also written with DataType date, so only the day part of the value survives a round
        ''' trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property DateOfEffect() As Date
            Get
                Return Me.dateOfEffectField
            End Get
            Set
                Me.dateOfEffectField = value
                Me.RaisePropertyChanged("DateOfEffect")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True along with DateOfEffect for the date to appear in the XML; a read sets
        ''' it True whenever the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateOfEffectSpecified() As Boolean
            Get
                Return Me.dateOfEffectFieldSpecified
            End Get
            Set
                Me.dateOfEffectFieldSpecified = value
                Me.RaisePropertyChanged("DateOfEffectSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7 makes Comments the last element of a Message; Nothing leaves it out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
                Me.RaisePropertyChanged("Comments")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply type for message retrieval, in a namespace of its own; it carries status fields
    ''' followed by the list of Message entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Messages")>  _
    Public Class RetrieveMessages_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionIdField As String
        
        ''' <summary>
        ''' Kept as a String because XmlSerializer maps the integer XML type onto String, so numbers
        ''' larger than Int64 fit; callers must parse it to compare it numerically.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private listOfMessagesField() As Message
        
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
        ''' DataType integer marks this element as an unbounded integer in the schema while the
        ''' property stays text, so no Integer overflow can occur when reading.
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
        ''' A String rather than a Boolean, so whatever text the reply holds is passed through
        ''' untouched and the caller must interpret it.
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
        ''' Written as a ListOfMessages wrapper in this class's namespace, with one Message child
        ''' per entry qualified in the Message namespace. Nothing entries are skipped, and a Nothing
        ''' array leaves the wrapper out.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/Messages", IsNullable:=false)>  _
        Public Property ListOfMessages() As Message()
            Get
                ' Returns the stored array itself, so editing its entries changes this reply
                ' without raising PropertyChanged, while each Message raises its own event when
                ' its properties change.
                Return Me.listOfMessagesField
            End Get
            Set
                Me.listOfMessagesField = value
                Me.RaisePropertyChanged("ListOfMessages")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in every class here: a Protected helper that fires the event with the
        ''' property's name for each setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
