' Defines status and fault records that share one XML namespace and are used inside service
' replies. ProcessedTransaction and TransactionResult each carry a TransactionStatus. That status
' holds a status code and an array of Message entries, so a reader takes the code first and then
' walks Messages for detail. Fault is a separate record holding an error's code, category, text,
' location and raw payload. Every class raises PropertyChanged from each setter, and each
' serialized property has a fixed Order that sets its element position.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace CCMSRemittanceV2

    ''' <summary>
    ''' Error record. String properties left Nothing are omitted when written, except Location,
    ''' which is written as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Fault
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private referenceIDField As String

        Private faultCodeField As String

        Private categoryField As FaultCategory

        Private faultTextField As String

        Private rawFaultDataField As Object

        Private instanceIDField As String

        Private locationField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set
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
        ''' Mapped to the schema normalizedString type, whose values exclude carriage returns, line
        ''' feeds and tabs. The setter does not strip them, so multi-line text reaches the XML as
        ''' assigned.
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

        ''' <summary>
        ''' Typed as Object so any content can be carried. Readers must test its runtime type before
        ''' use, and XmlSerializer can only write runtime types it has been told about.
        ''' </summary>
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
        ''' IsNullable True makes a Nothing value go out as an empty element marked xsi:nil instead
        ''' of being left out. This lets a receiver tell an explicit empty location from an absent
        ''' element.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires for every setter call, even when the value is unchanged. Property names are passed
        ''' as literal strings, so they must match the property names exactly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Identifies one transaction by ID and RowVersion and reports its outcome through
    ''' TransactionStatus. RowVersion is treated as opaque text, and nothing here compares or parses
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class ProcessedTransaction
        Inherits Object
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

        ''' <summary>
        ''' Holds a reference, so one TransactionStatus object can be assigned to several holders.
        ''' Changing the inner object's properties raises that object's event, not this one's.
        ''' </summary>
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
    ''' Outcome code plus detail messages. It is shared by ProcessedTransaction and
    ''' TransactionResult, so a change to its shape affects both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class TransactionStatus
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionStatusCodeField As TransactionStatusCode

        Private messagesField() As Message

        ''' <summary>
        ''' Has no Specified companion, unlike MessageLevel, so its writing depends only on its own
        ''' value.
        ''' </summary>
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
        ''' XmlArray writes a Messages wrapper element with one Message child per entry. IsNullable
        ''' False on items makes a Nothing slot in the array be skipped rather than written as nil.
        ''' If the wrapper is absent on reading, the property stays Nothing, so check before
        ''' iterating.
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
    ''' One detail line within a status: an ID, short and long descriptions, an optional level and
    ''' the name of a screen field it relates to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Message
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageIDField As String

        Private messageDescriptionField As String

        Private messageLevelField As MessageLevel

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
        ''' Written only while MessageLevelSpecified is True. Otherwise the element is left out even
        ''' though the property still holds a value.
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
        ''' Linked to MessageLevel by name through XmlSerializer's Specified pattern. On reading it
        ''' turns True only when a level element arrives, so check it before trusting MessageLevel.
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

        ''' <summary>
        ''' Free text. Nothing in this class ties it to an actual field or validates it.
        ''' </summary>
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

        ''' <summary>
        ''' Raises the event on each assignment, whether or not the value changed. With no handler
        ''' attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single TransactionStatus. If the status is left Nothing, its element is omitted and
    ''' the result is written with no content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class TransactionResult
        Inherits Object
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

        ''' <summary>
        ''' Same behaviour as the other classes: raised on every set, named by a literal string that
        ''' must match the property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
