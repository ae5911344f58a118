' Two data classes that XmlSerializer maps to and from elements of the Common XML namespace: a
' fault record and a processed-transaction record. Each public property wraps one private field.
' Each setter stores the value first and then raises PropertyChanged with the property's own name,
' so bound listeners see every assignment. The Order values on the properties fix the sequence in
' which the serializer writes the child elements.
Option Strict On
Option Explicit On


Namespace CCMSMessagesV2
    
    ''' <summary>
    ''' Fault detail in the Common namespace. Category is an enum with no Specified flag, so it is
    ''' always written. When the element is absent, it reads back as the enum's zero value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Fault
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields hold exactly what was assigned. No setter trims, validates or copies the
        ''' value.
        ''' </summary>
        Private referenceIDField As String
        
        Private faultCodeField As String
        
        Private categoryField As FaultCategory
        
        Private faultTextField As String
        
        Private rawFaultDataField As Object
        
        Private instanceIDField As String
        
        Private locationField As String
        
        ''' <summary>
        ''' Order is set on every serialized property of this class. XmlSerializer rejects a type
        ''' that sets Order on some of its element members but not others, so a new property here
        ''' also needs the next Order value, which would be 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads
                ' ReferenceID gets the new value. The event fires on every set, even when the
                ' value is the same.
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
        ''' Marks the element as xs:normalizedString in the schema that XmlSerializer derives. The
        ''' value is still an ordinary String, stored as given.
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
        ''' Declared as Object, so XmlSerializer fills it with whatever it builds for untyped
        ''' content. Check the runtime type before casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property RawFaultData() As Object
            Get
                ' Returns whatever object was last assigned or produced during deserialization,
                ' with no conversion.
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
        ''' IsNullable true: Nothing is written as an element marked xsi:nil rather than left out,
        ''' and a nil element reads back as Nothing.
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
        ''' Listeners subscribe here. Each setter above reaches this event only through
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can signal changes through the same event. The name passed
        ''' must match the property's name exactly, for example "ReferenceID", or listeners looking
        ''' for that name will miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' If nothing is subscribed, RaiseEvent does nothing, so a new instance can be filled
            ' without any handlers attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' TransactionStatus is an enum with no Specified flag, so it is always serialized, and it
    ''' carries the enum's zero value if never set.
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
        
        ''' <summary>
        ''' Elements are written in Order sequence: ID, then RowVersion, then TransactionStatus.
        ''' </summary>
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
                ' RowVersion is kept as an opaque String. It is stored and returned unchanged, and
                ' no comparison is done here.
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
                ' As in Fault, the value is stored before the event fires, so handlers read the
                ' updated status.
                Me.transactionStatusField = value
                Me.RaisePropertyChanged("TransactionStatus")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Works like Fault.RaisePropertyChanged. Each class has its own event and helper
            ' because neither inherits from the other; both derive only from Object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
