' Defines the SOAP message types and the WCF client used to query remittances and payments from a
' remote service. The data classes are serialized by XmlSerializer with element order fixed by
' each Order value, and every property setter raises PropertyChanged after storing the value. The
' request message contracts carry Header and ProcessingInstructions as SOAP headers and put the
' query input directly in the SOAP body. RemittanceClient's convenience overloads build a request,
' send it through the IRemittance implementation that forwards to the channel, then hand back the
' response header through a ByRef argument and return only the output part. The async overloads
' return the whole response task without unpacking it.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.ServiceModel
Imports System.Web.Services
Imports System.Xml
Imports System.Xml.Serialization

Namespace CCMSRemittanceV2
    ''' <summary>
    ''' Serialized into the Common namespace and sent as a SOAP header next to Header on both
    ''' request contracts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")>
    Public Class ProcessingInstructions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Held as free text, so no check is made here that it holds a boolean-like value before it
        ''' is sent.
        ''' </summary>
        Private includeEmptyElementsField As String

        ''' <summary>
        ''' Once any member of a class sets Order, XmlSerializer requires every serialized member of
        ''' that class to set it, so a new property here must also carry an Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property IncludeEmptyElements() As String
            Get
                Return Me.includeEmptyElementsField
            End Get
            Set(ByVal value As String)
                Me.includeEmptyElementsField = value
                ' The event is raised after the field is written, so handlers that read the
                ' property see the new value; it fires even when the value has not changed.
                Me.RaisePropertyChanged("IncludeEmptyElements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can raise the event for its own properties; VB's RaiseEvent
        ''' does nothing when no handler is attached, so the no-listener case needs no check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Ten header fields, written in Order 0 to 9; the same instance type is sent as a request
    ''' header and read back from the response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/Common")>
    Public Class Header
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Date is a value type with no matching Specified flag, so CreateDateTime is always
        ''' serialized; an unset header sends Date.MinValue (0001-01-01T00:00:00) instead of leaving
        ''' the element out.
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
        ''' With no DataType, XmlSerializer writes this as xs:dateTime, keeping the time part.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property CreateDateTime() As Date
            Get
                Return Me.createDateTimeField
            End Get
            Set(ByVal value As Date)
                Me.createDateTimeField = value
                Me.RaisePropertyChanged("CreateDateTime")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property RequestUser() As String
            Get
                Return Me.requestUserField
            End Get
            Set(ByVal value As String)
                Me.requestUserField = value
                Me.RaisePropertyChanged("RequestUser")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property ApplicationName() As String
            Get
                Return Me.applicationNameField
            End Get
            Set(ByVal value As String)
                Me.applicationNameField = value
                Me.RaisePropertyChanged("ApplicationName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property SourceID() As String
            Get
                Return Me.sourceIDField
            End Get
            Set(ByVal value As String)
                Me.sourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property TargetID() As String
            Get
                Return Me.targetIDField
            End Get
            Set(ByVal value As String)
                Me.targetIDField = value
                Me.RaisePropertyChanged("TargetID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property BusinessID() As String
            Get
                Return Me.businessIDField
            End Get
            Set(ByVal value As String)
                Me.businessIDField = value
                Me.RaisePropertyChanged("BusinessID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property ClientRequestID() As String
            Get
                Return Me.clientRequestIDField
            End Get
            Set(ByVal value As String)
                Me.clientRequestIDField = value
                Me.RaisePropertyChanged("ClientRequestID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property ClientSessionID() As String
            Get
                Return Me.clientSessionIDField
            End Get
            Set(ByVal value As String)
                Me.clientSessionIDField = value
                Me.RaisePropertyChanged("ClientSessionID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property SecurityIdentifierID() As String
            Get
                Return Me.securityIdentifierIDField
            End Get
            Set(ByVal value As String)
                Me.securityIdentifierIDField = value
                Me.RaisePropertyChanged("SecurityIdentifierID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property CorrelationID() As String
            Get
                Return Me.correlationIDField
            End Get
            Set(ByVal value As String)
                Me.correlationIDField = value
                Me.RaisePropertyChanged("CorrelationID")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Response payload for a remittance query: status fields first, then the page flag and the
    ''' payment list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Remittance")>
    Public Class QueryRemittance_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Private transactionIdField As String

        ''' <summary>
        ''' Kept as a string although serialized as xs:integer, so callers compare or parse it
        ''' themselves rather than get a numeric type.
        ''' </summary>
        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        ''' <summary>
        ''' Left as Nothing when the response carries no list element, so callers need a Nothing
        ''' check before iterating.
        ''' </summary>
        Private listOfPaymentsField() As Payment2_0

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set(ByVal value As String)
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set(ByVal value As String)
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set(ByVal value As String)
                Me.returnErrorField = value
                Me.RaisePropertyChanged("ReturnError")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set(ByVal value As String)
                Me.returnMessageField = value
                Me.RaisePropertyChanged("ReturnMessage")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set(ByVal value As String)
                Me.lastPageField = value
                Me.RaisePropertyChanged("LastPage")
            End Set
        End Property

        ''' <summary>
        ''' The outer element is named after the property, and each entry is a "Payment" element in
        ''' a different namespace from this class; IsNullable False means a Nothing entry is left
        ''' out instead of being written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),
        System.Xml.Serialization.XmlArrayItemAttribute("Payment", [Namespace]:="http://api.socialservices.gov.au/ebo/Remittance", IsNullable:=False)>
        Public Property ListOfPayments() As Payment2_0()
            Get
                Return Me.listOfPaymentsField
            End Get
            Set(ByVal value() As Payment2_0)
                Me.listOfPaymentsField = value
                Me.RaisePropertyChanged("ListOfPayments")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Query criteria for a remittance lookup; the three date filters are optional and use the
    ''' Specified pattern, while the string fields are simply omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Remittance")>
    Public Class QueryRemittance_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Private transactionIdField As String

        Private sourceSystemCodeField As String

        Private clearingNumberField As String

        Private approvalIdField As String

        ''' <summary>
        ''' A Date cannot be Nothing, so whether this filter is sent depends entirely on
        ''' datePaidFromFieldSpecified.
        ''' </summary>
        Private datePaidFromField As Date

        ''' <summary>
        ''' XmlSerializer writes DatePaidFrom only while this flag is True and sets it to True when
        ''' it reads the element; setting DatePaidFrom alone does not touch the flag, so leaving it
        ''' False sends no paid-from filter at all.
        ''' </summary>
        Private datePaidFromFieldSpecified As Boolean

        Private datePaidToField As Date

        Private datePaidToFieldSpecified As Boolean

        Private updatedSinceField As Date

        Private updatedSinceFieldSpecified As Boolean

        Private paymentLineItemIdField As String

        Private pageSizeField As String

        Private pageNumberField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set(ByVal value As String)
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set(ByVal value As String)
                Me.sourceSystemCodeField = value
                Me.RaisePropertyChanged("SourceSystemCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set(ByVal value As String)
                Me.clearingNumberField = value
                Me.RaisePropertyChanged("ClearingNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set(ByVal value As String)
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property

        ''' <summary>
        ''' DataType "date" makes the serializer write only the calendar date, so any time part of
        ''' the value is dropped on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>
        Public Property DatePaidFrom() As Date
            Get
                Return Me.datePaidFromField
            End Get
            Set(ByVal value As Date)
                Me.datePaidFromField = value
                Me.RaisePropertyChanged("DatePaidFrom")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; XmlSerializer still picks it up by its name as
        ''' the presence switch for DatePaidFrom.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DatePaidFromSpecified() As Boolean
            Get
                Return Me.datePaidFromFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.datePaidFromFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidFromSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same date-only handling as DatePaidFrom, controlled by DatePaidToSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>
        Public Property DatePaidTo() As Date
            Get
                Return Me.datePaidToField
            End Get
            Set(ByVal value As Date)
                Me.datePaidToField = value
                Me.RaisePropertyChanged("DatePaidTo")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DatePaidToSpecified() As Boolean
            Get
                Return Me.datePaidToFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.datePaidToFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidToSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the two paid dates, this has no DataType, so it goes out as xs:dateTime including
        ''' the time, and only when UpdatedSinceSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set(ByVal value As Date)
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.updatedSinceFieldSpecified = value
                Me.RaisePropertyChanged("UpdatedSinceSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set(ByVal value As String)
                Me.paymentLineItemIdField = value
                Me.RaisePropertyChanged("PaymentLineItemId")
            End Set
        End Property

        ''' <summary>
        ''' Paging values are strings typed as xs:integer; together with LastPage in the output they
        ''' let a caller request further pages.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=8)>
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set(ByVal value As String)
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=9)>
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set(ByVal value As String)
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped False puts QueryRemittance_Input directly under the SOAP Body with no operation
    ''' wrapper element, while Header and ProcessingInstructions travel as SOAP headers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
 System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class QueryRemittanceRequest

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>
        Public Header As Header

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>
        Public ProcessingInstructions As ProcessingInstructions

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance", Order:=0)>
        Public QueryRemittance_Input As QueryRemittance_Input

        ''' <summary>
        ''' Lets callers build the message field by field, as the client's convenience overloads do.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Stores the three references as given, without copying or checking them for Nothing.
        ''' </summary>
        Public Sub New(ByVal Header As Header,
                ByVal ProcessingInstructions As ProcessingInstructions,
                ByVal QueryRemittance_Input As QueryRemittance_Input)
            MyBase.New()
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryRemittance_Input = QueryRemittance_Input
        End Sub
    End Class

    ''' <summary>
    ''' Same layout as QueryRemittanceRequest, with the payments query input as the single body
    ''' member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
 System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class QueryPaymentsRequest

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>
        Public Header As Header

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>
        Public ProcessingInstructions As ProcessingInstructions

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance", Order:=0)>
        Public QueryPayments_Input As QueryPayments_Input

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Header As Header, ByVal ProcessingInstructions As ProcessingInstructions, ByVal QueryPayments_Input As QueryPayments_Input)
            MyBase.New()
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryPayments_Input = QueryPayments_Input
        End Sub
    End Class

    ''' <summary>
    ''' ClientBase supplies the channel and its lifetime; each operation exists as a
    ''' message-contract form that implements IRemittance and a convenience form that takes the
    ''' parts separately.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>
    Public Class RemittanceClient
        Inherits System.ServiceModel.ClientBase(Of IRemittance)
        Implements IRemittance

        ''' <summary>
        ''' Uses the single endpoint configured for IRemittance in the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Picks the configured endpoint by its name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Takes binding settings from the named endpoint but sends to the given address instead of
        ''' the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration entry: the binding and address fully define the endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The interface member simply forwards to the channel; both convenience overloads go
        ''' through it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Function QueryRemittance(ByVal request As QueryRemittanceRequest) As QueryRemittanceResponse Implements IRemittance.QueryRemittance
            Return MyBase.Channel.QueryRemittance(request)
        End Function

        ''' <summary>
        ''' Header is ByRef: after a successful call it is replaced with the header from the
        ''' response. If the channel call throws, the assignment is never reached, so the caller's
        ''' Header keeps its original reference.
        ''' </summary>
        Public Function QueryRemittance(ByRef Header As Header,
                ByVal ProcessingInstructions As ProcessingInstructions,
                ByVal QueryRemittance_Input As QueryRemittance_Input) As QueryRemittance_Output
            Dim inValue = New QueryRemittanceRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryRemittance_Input = QueryRemittance_Input
            ' Calling through the interface routes to the forwarding implementation above rather
            ' than back into this overload.
            Dim retVal = CType(Me, IRemittance).QueryRemittance(inValue)
            Header = retVal.Header
            Return retVal.QueryRemittance_Output
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Function QueryRemittanceAsync(ByVal request As QueryRemittanceRequest) As System.Threading.Tasks.Task(Of QueryRemittanceResponse) Implements IRemittance.QueryRemittanceAsync
            Return MyBase.Channel.QueryRemittanceAsync(request)
        End Function

        ''' <summary>
        ''' Header is ByVal here, and the task yields the whole response, so the caller reads both
        ''' the response header and the output from the awaited result.
        ''' </summary>
        Public Function QueryRemittanceAsync(ByVal Header As Header,
                ByVal ProcessingInstructions As ProcessingInstructions,
                ByVal QueryRemittance_Input As QueryRemittance_Input) As System.Threading.Tasks.Task(Of QueryRemittanceResponse)
            Dim inValue = New QueryRemittanceRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryRemittance_Input = QueryRemittance_Input
            Return CType(Me, IRemittance).QueryRemittanceAsync(inValue)
        End Function

        ''' <summary>
        ''' Forwarding implementation for payments, shaped like the remittance one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Function QueryPayments(ByVal request As QueryPaymentsRequest) As QueryPaymentsResponse Implements IRemittance.QueryPayments
            Return MyBase.Channel.QueryPayments(request)
        End Function

        ''' <summary>
        ''' Same flow as the synchronous QueryRemittance overload: the header comes back through the
        ''' ByRef argument and only the payments output is returned.
        ''' </summary>
        Public Function QueryPayments(ByRef Header As Header,
                ByVal ProcessingInstructions As ProcessingInstructions,
                ByVal QueryPayments_Input As QueryPayments_Input) As QueryPayments_Output
            Dim inValue = New QueryPaymentsRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryPayments_Input = QueryPayments_Input
            Dim retVal = CType(Me, IRemittance).QueryPayments(inValue)
            Header = retVal.Header
            Return retVal.QueryPayments_Output
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
        Function QueryPaymentsAsync(ByVal request As QueryPaymentsRequest) As System.Threading.Tasks.Task(Of QueryPaymentsResponse) Implements IRemittance.QueryPaymentsAsync
            Return MyBase.Channel.QueryPaymentsAsync(request)
        End Function

        ''' <summary>
        ''' Returns the channel's task unchanged; no header or output is unpacked before the caller
        ''' awaits it.
        ''' </summary>
        Public Function QueryPaymentsAsync(ByVal Header As Header,
                ByVal ProcessingInstructions As ProcessingInstructions,
                ByVal QueryPayments_Input As QueryPayments_Input) As System.Threading.Tasks.Task(Of QueryPaymentsResponse)
            Dim inValue = New QueryPaymentsRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryPayments_Input = QueryPayments_Input
            Return CType(Me, IRemittance).QueryPaymentsAsync(inValue)
        End Function
    End Class
End Namespace
