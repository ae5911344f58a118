' Defines serializable status and fault records in a common schema namespace, for use with
' XmlSerializer. ProcessedTransaction and TransactionResult each nest a TransactionStatus, which
' in turn holds a status code and an array of Message entries. Fault stands apart and carries a
' code, category, text and raw detail. Every property setter stores its value and then raises
' PropertyChanged with the property's name. Because of that, assignments the serializer makes
' while reading a reply notify listeners just as code assignments do.
Namespace CCMSISCaseV2

    ''' <summary>
    ''' Order values 0 to 6 fix the element sequence on the wire. XmlSerializer requires every
    ''' serialized member to carry an Order once any member does, so a new property here needs one
    ''' too, such as 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
    Public Class Fault
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The backing fields hold the values directly, and the properties only add change
        ''' notification. Writing a field inside the class therefore bypasses PropertyChanged.
        ''' </summary>
        Private referenceIDField As String

        Private faultCodeField As String

        Private categoryField As FaultCategory

        Private faultTextField As String

        Private rawFaultDataField As Object

        Private instanceIDField As String

        Private locationField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set
                Me.referenceIDField = value
                Me.RaisePropertyChanged("ReferenceID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property FaultCode() As String
            Get
                Return Me.faultCodeField
            End Get
            Set
                Me.faultCodeField = value
                Me.RaisePropertyChanged("FaultCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property Category() As FaultCategory
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="normalizedString", Order:=3)> _
        Public Property FaultText() As String
            Get
                Return Me.faultTextField
            End Get
            Set
                Me.faultTextField = value
                Me.RaisePropertyChanged("FaultText")
            End Set
        End Property

        ''' <summary>
        ''' Because the type is Object, the runtime type of the value is written with xsi:type and
        ''' must be known to the serializer, or serializing throws. Content of unknown type read
        ''' from a reply comes back as an XmlNode array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property RawFaultData() As Object
            Get
                Return Me.rawFaultDataField
            End Get
            Set
                Me.rawFaultDataField = value
                Me.RaisePropertyChanged("RawFaultData")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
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
        ''' Only Location is nullable here. A Nothing value is written as an element marked xsi:nil,
        ''' while the other properties are simply left out when they are Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)> _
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
        ''' Setters raise this event with no equality check, so assigning the same value twice
        ''' notifies twice.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Because the method is Protected, a
        ''' derived class can notify for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Links an ID and a RowVersion, both kept as plain strings and never parsed, with a nested
    ''' TransactionStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
    Public Class ProcessedTransaction
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private rowVersionField As String

        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property RowVersion() As String
            Get
                Return Me.rowVersionField
            End Get
            Set
                Me.rowVersionField = value
                Me.RaisePropertyChanged("RowVersion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
    Public Class TransactionStatus
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusCodeField As TransactionStatusCode

        ''' <summary>
        ''' This is a plain array, not a list. To add a message, build a new array and assign it
        ''' through Messages so the change is announced.
        ''' </summary>
        Private messagesField() As Message

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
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
        ''' Written as a Messages wrapper element containing one Message element per entry. A
        ''' Nothing array leaves out the wrapper entirely, and an empty array writes an empty
        ''' wrapper. Since IsNullable is False, Nothing entries are not written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
    Public Class Message
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageIDField As String

        Private messageDescriptionField As String

        Private messageLevelField As MessageLevel

        ''' <summary>
        ''' Companion flag for messageLevelField, following the serializer's Specified naming
        ''' convention.
        ''' </summary>
        Private messageLevelFieldSpecified As Boolean

        Private messageLongDescriptionField As String

        Private screenFieldNameField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property MessageID() As String
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
                Me.RaisePropertyChanged("MessageID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property MessageDescription() As String
            Get
                Return Me.messageDescriptionField
            End Get
            Set
                Me.messageDescriptionField = value
                Me.RaisePropertyChanged("MessageDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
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
        ''' MessageLevel is written only while this flag is True, and the MessageLevel setter does
        ''' not set it. For example, assigning MessageLevel alone leaves the flag False, so the
        ''' element is left out. When reading a reply, the serializer sets the flag to True if a
        ''' MessageLevel element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MessageLevelSpecified() As Boolean
            Get
                Return Me.messageLevelFieldSpecified
            End Get
            Set
                Me.messageLevelFieldSpecified = value
                Me.RaisePropertyChanged("MessageLevelSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property MessageLongDescription() As String
            Get
                Return Me.messageLongDescriptionField
            End Get
            Set
                Me.messageLongDescriptionField = value
                Me.RaisePropertyChanged("MessageLongDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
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
    ''' Wraps a single TransactionStatus, so readers reach both the status code and the messages
    ''' through that one property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")> _
    Public Class TransactionResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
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

        ''' <summary>
        ''' The event is raised synchronously on the thread doing the assignment, including the
        ''' thread that deserializes a reply.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
