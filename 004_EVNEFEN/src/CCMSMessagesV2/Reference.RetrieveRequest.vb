' Defines the request sent to retrieve messages. It has two parts: a filter object whose
' properties map one-to-one to XML elements, and a SOAP message contract that puts two header
' objects and that filter into one message. Callers fill a RetrieveMessages_Input and pass it with
' the headers to the RetrieveMessagesRequest constructor. The service model writes the headers as
' SOAP header blocks and the filter into the body. Every property setter raises PropertyChanged,
' and each date filter is only sent while its matching Specified flag is True.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSMessagesV2

    ''' <summary>
    ''' Filter carried in the request body. Every serialized property has an explicit Order, which
    ''' fixes the element sequence, and XmlSerializer rejects a type that mixes ordered and
    ''' unordered members, so a new property needs an Order as well. String properties left Nothing
    ''' are omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Messages")>  _
    Public Class RetrieveMessages_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionIdField As String

        Private sourceSystemCodeField As String

        Private approvalIdField As String

        Private onlyNewMessagesField As String

        ''' <summary>
        ''' Date is a value type and can never be Nothing, so each date field has a Boolean
        ''' companion that decides whether the element is written at all.
        ''' </summary>
        Private startDateField As Date

        Private startDateFieldSpecified As Boolean

        Private endDateField As Date

        Private endDateFieldSpecified As Boolean

        Private updatedSinceField As Date

        Private updatedSinceFieldSpecified As Boolean

        Private pageSizeField As String

        Private pageNumberField As String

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

        ''' <summary>
        ''' Plain text. The class does not check which values are accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property OnlyNewMessages() As String
            Get
                Return Me.onlyNewMessagesField
            End Get
            Set
                Me.onlyNewMessagesField = value
                Me.RaisePropertyChanged("OnlyNewMessages")
            End Set
        End Property

        ''' <summary>
        ''' DataType date writes only year, month and day, so any time of day set on the value is
        ''' dropped on the way out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this flag with StartDate by name: StartDate is written only while
        ''' the flag is True, and on reading the flag turns True when the element was present.
        ''' XmlIgnore keeps the flag out of the XML, and setting StartDate does not set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("StartDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        ''' <summary>
        ''' Same rule as StartDateSpecified for EndDate. Nothing here checks that EndDate falls
        ''' after StartDate.
        ''' </summary>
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

        ''' <summary>
        ''' Without a DataType this is written as a full date and time, unlike StartDate and
        ''' EndDate, so the time portion is kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
                Me.RaisePropertyChanged("UpdatedSinceSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Typed as String but declared as an XML integer, so the text is sent as given. Numeric
        ''' form, range and sign are not checked here, and PageNumber follows the same rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=7)>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=8)>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires on every setter call, even when the new value equals the old one. With no handler
        ''' attached, RaiseEvent does nothing. The names passed in are literals, so renaming a
        ''' property without updating its string breaks bindings.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped False places RetrieveMessages_Input directly in the SOAP body with no wrapper
    ''' element around it. The two fields marked MessageHeader become separate SOAP header blocks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RetrieveMessagesRequest

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As ProcessingInstructions

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Messages", Order:=0)>  _
        Public RetrieveMessages_Input As RetrieveMessages_Input

        ''' <summary>
        ''' Parameterless form used when the framework builds the message itself. All three fields
        ''' start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the three arguments exactly as given, with no null checks and no copying of the
        ''' objects.
        ''' </summary>
        Public Sub New(ByVal Header As Header, ByVal ProcessingInstructions As ProcessingInstructions, ByVal RetrieveMessages_Input As RetrieveMessages_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.RetrieveMessages_Input = RetrieveMessages_Input
        End Sub
    End Class
End Namespace
