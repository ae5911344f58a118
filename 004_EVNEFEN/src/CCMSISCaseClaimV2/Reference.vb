' Declares shared XML data types for faults and transaction outcomes. Fault carries error details,
' and TransactionStatus pairs a status code with an array of Message entries. ProcessedTransaction
' and TransactionResult each embed a TransactionStatus. Every class keeps its values in private
' fields behind properties whose setters assign first and then raise PropertyChanged, so listeners
' read the new value. XmlElement Order values fix the element sequence, and a few attributes
' change serialization: FaultText's normalizedString type, Location's nil handling and Message's
' Specified flag for MessageLevel.
Namespace CCMSISCaseClaimV2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
    Public Class Fault
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All string fields start as Nothing. Except for Location, a Nothing value makes
        ''' XmlSerializer leave the element out of the output.
        ''' </summary>
        Private referenceIDField As String

        Private faultCodeField As String

        Private categoryField As FaultCategory

        Private faultTextField As String

        ''' <summary>
        ''' This field is typed Object, so it can hold whatever the serializer produces for that
        ''' element.
        ''' </summary>
        Private rawFaultDataField As Object

        Private instanceIDField As String

        Private locationField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set(value As String)
                Me.referenceIDField = value
                Me.RaisePropertyChanged("ReferenceID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property FaultCode() As String
            Get
                Return Me.faultCodeField
            End Get
            Set(value As String)
                Me.faultCodeField = value
                Me.RaisePropertyChanged("FaultCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property Category() As FaultCategory
            Get
                Return Me.categoryField
            End Get
            Set(value As FaultCategory)
                Me.categoryField = value
                Me.RaisePropertyChanged("Category")
            End Set
        End Property

        ''' <summary>
        ''' normalizedString is the XML schema type for text without carriage returns, line feeds or
        ''' tabs. The property itself is a plain String and does not strip or check these characters
        ''' on assignment.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="normalizedString", Order:=3)> _
        Public Property FaultText() As String
            Get
                Return Me.faultTextField
            End Get
            Set(value As String)
                Me.faultTextField = value
                Me.RaisePropertyChanged("FaultText")
            End Set
        End Property

        ''' <summary>
        ''' Because the declared type is Object, callers must check the runtime type of RawFaultData
        ''' before they cast it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property RawFaultData() As Object
            Get
                Return Me.rawFaultDataField
            End Get
            Set(value As Object)
                Me.rawFaultDataField = value
                Me.RaisePropertyChanged("RawFaultData")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property InstanceID() As String
            Get
                Return Me.instanceIDField
            End Get
            Set(value As String)
                Me.instanceIDField = value
                Me.RaisePropertyChanged("InstanceID")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True makes a Nothing value serialize as an element marked xsi:nil instead of
        ''' being left out. This makes it the only Fault property that always appears in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)> _
        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set(value As String)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        ''' <summary>
        ''' The event is raised once per setter call, including calls that do not change the value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each setter passes its property name as a literal string, so the name must be updated
        ''' along with any property rename.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
    Public Class ProcessedTransaction
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' ID and RowVersion are plain strings that are passed through without checks.
        ''' </summary>
        Private idField As String

        Private rowVersionField As String

        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property RowVersion() As String
            Get
                Return Me.rowVersionField
            End Get
            Set(value As String)
                Me.rowVersionField = value
                Me.RaisePropertyChanged("RowVersion")
            End Set
        End Property

        ''' <summary>
        ''' The status is held by reference. Changing members of the TransactionStatus object after
        ''' assigning it raises that object's PropertyChanged, not this one's.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property TransactionStatus() As TransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set(value As TransactionStatus)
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
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
    Public Class TransactionStatus
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusCodeField As TransactionStatusCode

        ''' <summary>
        ''' The array field starts as Nothing, and XmlSerializer then writes no Messages element at
        ''' all.
        ''' </summary>
        Private messagesField As Message()

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property TransactionStatusCode() As TransactionStatusCode
            Get
                Return Me.transactionStatusCodeField
            End Get
            Set(value As TransactionStatusCode)
                Me.transactionStatusCodeField = value
                Me.RaisePropertyChanged("TransactionStatusCode")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes a single Messages wrapper element with one child per entry. Because
        ''' IsNullable is False on the items, a Nothing entry produces no nil child element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property Messages() As Message()
            Get
                ' The getter returns the stored array itself. Replacing an element in place, for
                ' example Messages(0) = m, raises no PropertyChanged; only assigning a whole new
                ' array does.
                Return Me.messagesField
            End Get
            Set(value As Message())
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
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
    Public Class Message
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageIDField As String

        Private messageDescriptionField As String

        Private messageLevelField As MessageLevel

        ''' <summary>
        ''' This flag decides whether messageLevelField is written at all. It is separate from the
        ''' value and starts as False.
        ''' </summary>
        Private messageLevelFieldSpecified As Boolean

        Private messageLongDescriptionField As String

        Private screenFieldNameField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property MessageID() As String
            Get
                Return Me.messageIDField
            End Get
            Set(value As String)
                Me.messageIDField = value
                Me.RaisePropertyChanged("MessageID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property MessageDescription() As String
            Get
                Return Me.messageDescriptionField
            End Get
            Set(value As String)
                Me.messageDescriptionField = value
                Me.RaisePropertyChanged("MessageDescription")
            End Set
        End Property

        ''' <summary>
        ''' Setting MessageLevel alone is not enough to send it. If MessageLevelSpecified stays
        ''' False, XmlSerializer leaves the element out whatever the value is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property MessageLevel() As MessageLevel
            Get
                Return Me.messageLevelField
            End Get
            Set(value As MessageLevel)
                Me.messageLevelField = value
                Me.RaisePropertyChanged("MessageLevel")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. By its Specified name suffix, XmlSerializer
        ''' reads it before writing MessageLevel and sets it to True when it reads a MessageLevel
        ''' element in.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MessageLevelSpecified() As Boolean
            Get
                Return Me.messageLevelFieldSpecified
            End Get
            Set(value As Boolean)
                ' For example, to send a level you set MessageLevel and then this flag to True.
                ' Each assignment raises its own PropertyChanged.
                Me.messageLevelFieldSpecified = value
                Me.RaisePropertyChanged("MessageLevelSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property MessageLongDescription() As String
            Get
                Return Me.messageLongDescriptionField
            End Get
            Set(value As String)
                Me.messageLongDescriptionField = value
                Me.RaisePropertyChanged("MessageLongDescription")
            End Set
        End Property

        ''' <summary>
        ''' ScreenFieldName is a free string that is not checked against anything here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property ScreenFieldName() As String
            Get
                Return Me.screenFieldNameField
            End Get
            Set(value As String)
                Me.screenFieldNameField = value
                Me.RaisePropertyChanged("ScreenFieldName")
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
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
    Public Class TransactionResult
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' TransactionResult wraps exactly one TransactionStatus and nothing else. A Nothing status
        ''' makes the result serialize with no child element.
        ''' </summary>
        Private transactionStatusField As TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property TransactionStatus() As TransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set(value As TransactionStatus)
                Me.transactionStatusField = value
                Me.RaisePropertyChanged("TransactionStatus")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The protected method lets subclasses raise the event for properties they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
