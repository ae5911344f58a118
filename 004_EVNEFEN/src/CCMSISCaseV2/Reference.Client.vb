' Client-side types for a SOAP case-query service with two operations, one that queries
' innovative-solutions cases and one that queries cases generally, each with a synchronous and a
' Task-based form. Data moves in one direction. A caller fills a
' QueryISInnovativeSolutionsCase_Input or QueryISCases_Input, which is wrapped with header objects
' in a request message contract. ISCaseClient then sends the request over a channel from
' ClientBase. The reply comes back as a response contract whose Header and output body are
' unpacked. The input and output classes are XmlSerializer data types that raise PropertyChanged
' on every set, so they can be bound to a UI.
Option Strict On
Option Explicit On


Namespace CCMSISCaseV2
    
    ''' <summary>
    ''' Result body of the innovative-solutions query. XmlSerializer fills it from the response
    ''' body, and its elements must appear in the Order sequence 0 to 5 given on the properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase")>  _
    Public Class QueryISInnovativeSolutionsCase_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        ''' <summary>
        ''' Null when the response carries no list element, so callers should check for Nothing
        ''' before looping over it.
        ''' </summary>
        Private listOfISInnovativeSolutionsCasesField() As ISInnovativeSolutionsCase
        
        ''' <summary>
        ''' Because some members of this class set Order, XmlSerializer requires every serialized
        ''' member to set it, and any new property needs an Order value that fits the sequence.
        ''' </summary>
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
        ''' Typed as xs:integer in XML but held as a String, so this class does no numeric parsing
        ''' or range check. A caller comparing codes must convert the text itself, for example
        ''' turning "0" into 0.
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
        ''' Serialized as a wrapper element holding one child per case, and the child elements use a
        ''' different namespace from the wrapper. Because IsNullable is false, Nothing entries in
        ''' the array are left out rather than written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase", IsNullable:=false)>  _
        Public Property ListOfISInnovativeSolutionsCases() As ISInnovativeSolutionsCase()
            Get
                Return Me.listOfISInnovativeSolutionsCasesField
            End Get
            Set
                Me.listOfISInnovativeSolutionsCasesField = value
                Me.RaisePropertyChanged("ListOfISInnovativeSolutionsCases")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires on every setter call, even when the new value equals the old one, and runs
        ''' synchronously on the caller's thread. With no subscribers, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Filter criteria for the innovative-solutions query. Each Date filter and Executed is paired
    ''' with a Boolean Specified flag, because a value type cannot be Nothing, and the flag decides
    ''' whether the element is sent at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase")>  _
    Public Class QueryISInnovativeSolutionsCase_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionIdField As String
        
        Private sourceSystemCodeField As String
        
        Private approvalIdField As String
        
        Private caseIdField As String
        
        ''' <summary>
        ''' Starts at Date's default value. It is serialized only when startDateFromFieldSpecified
        ''' is True.
        ''' </summary>
        Private startDateFromField As Date
        
        Private startDateFromFieldSpecified As Boolean
        
        Private startDateToField As Date
        
        Private startDateToFieldSpecified As Boolean
        
        Private endDateFromField As Date
        
        Private endDateFromFieldSpecified As Boolean
        
        Private endDateToField As Date
        
        Private endDateToFieldSpecified As Boolean
        
        Private endDateEmptyField As String
        
        Private statusField As String
        
        Private acquittalStatusField As String
        
        Private executedField As stringBYN
        
        Private executedFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
                Me.RaisePropertyChanged("CaseId")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" writes only the calendar part (yyyy-MM-dd), so any time of day on the
        ''' value is dropped when sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property StartDateFrom() As Date
            Get
                Return Me.startDateFromField
            End Get
            Set
                Me.startDateFromField = value
                Me.RaisePropertyChanged("StartDateFrom")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer matches this to StartDateFrom by the "Specified" suffix. When the flag is
        ''' False the StartDateFrom element is left out, and when an incoming message contains the
        ''' element the serializer sets it True. Setting StartDateFrom does not set this flag, so
        ''' callers must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateFromSpecified() As Boolean
            Get
                Return Me.startDateFromFieldSpecified
            End Get
            Set
                Me.startDateFromFieldSpecified = value
                Me.RaisePropertyChanged("StartDateFromSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property StartDateTo() As Date
            Get
                Return Me.startDateToField
            End Get
            Set
                Me.startDateToField = value
                Me.RaisePropertyChanged("StartDateTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as StartDateFromSpecified. When this is False, StartDateTo is left out even
        ''' if a value was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateToSpecified() As Boolean
            Get
                Return Me.startDateToFieldSpecified
            End Get
            Set
                Me.startDateToFieldSpecified = value
                Me.RaisePropertyChanged("StartDateToSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only like StartDateFrom. It is sent only when EndDateFromSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property EndDateFrom() As Date
            Get
                Return Me.endDateFromField
            End Get
            Set
                Me.endDateFromField = value
                Me.RaisePropertyChanged("EndDateFrom")
            End Set
        End Property
        
        ''' <summary>
        ''' Controls whether EndDateFrom is written. Leaving it False omits the filter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateFromSpecified() As Boolean
            Get
                Return Me.endDateFromFieldSpecified
            End Get
            Set
                Me.endDateFromFieldSpecified = value
                Me.RaisePropertyChanged("EndDateFromSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only. It is sent only when EndDateToSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>  _
        Public Property EndDateTo() As Date
            Get
                Return Me.endDateToField
            End Get
            Set
                Me.endDateToField = value
                Me.RaisePropertyChanged("EndDateTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Controls whether EndDateTo is written. Leaving it False omits the filter.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateToSpecified() As Boolean
            Get
                Return Me.endDateToFieldSpecified
            End Get
            Set
                Me.endDateToFieldSpecified = value
                Me.RaisePropertyChanged("EndDateToSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String with no Specified flag, so it is left out only when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property EndDateEmpty() As String
            Get
                Return Me.endDateEmptyField
            End Get
            Set
                Me.endDateEmptyField = value
                Me.RaisePropertyChanged("EndDateEmpty")
            End Set
        End Property
        
        ''' <summary>
        ''' Status and AcquittalStatus are free text here; no set of allowed values is enforced in
        ''' this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property AcquittalStatus() As String
            Get
                Return Me.acquittalStatusField
            End Get
            Set
                Me.acquittalStatusField = value
                Me.RaisePropertyChanged("AcquittalStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when ExecutedSpecified is True, whatever value is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Executed() As stringBYN
            Get
                Return Me.executedField
            End Get
            Set
                Me.executedField = value
                Me.RaisePropertyChanged("Executed")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True alongside Executed for that filter to reach the service.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExecutedSpecified() As Boolean
            Get
                Return Me.executedFieldSpecified
            End Get
            Set
                Me.executedFieldSpecified = value
                Me.RaisePropertyChanged("ExecutedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other date filters this has no DataType, so it is serialized as a full
        ''' xs:dateTime that includes the time and kind of the Date value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property
        
        ''' <summary>
        ''' Controls whether UpdatedSince is written. False omits it.
        ''' </summary>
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
        ''' xs:integer carried as text. Callers pass digit strings such as "50", and Nothing leaves
        ''' the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=13)>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with PageSize for paging. Like PageSize, it is text that must hold an integer for
        ''' the XML to be valid, and Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=14)>  _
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
        ''' Same behaviour as the output class: the event fires on every set, including the
        ''' Specified flags, whether or not the value changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped message contract for the innovative-solutions request. With IsWrapped false, the
    ''' input object is placed directly in the SOAP body with no extra wrapper element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISInnovativeSolutionsCaseRequest
        
        ''' <summary>
        ''' Header and ProcessingInstructions are sent as SOAP header blocks in the common
        ''' namespace, not in the body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As CCMSMessagesV2.Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions
        
        ''' <summary>
        ''' The only body member, so Order 0 has no sibling to sort against.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase", Order:=0)>  _
        Public QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the three references as given. No copy or null check is made, so later changes to
        ''' the caller's objects show up in the request until it is sent.
        ''' </summary>
        Public Sub New(ByVal Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryISInnovativeSolutionsCase_Input = QueryISInnovativeSolutionsCase_Input
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract: one Header in the SOAP header and the output object in the body. It has no
    ''' ProcessingInstructions.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISInnovativeSolutionsCaseResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As CCMSMessagesV2.Header
        
        ''' <summary>
        ''' Nothing if the reply body lacks the output element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase", Order:=0)>  _
        Public QueryISInnovativeSolutionsCase_Output As QueryISInnovativeSolutionsCase_Output
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Header As CCMSMessagesV2.Header, ByVal QueryISInnovativeSolutionsCase_Output As QueryISInnovativeSolutionsCase_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryISInnovativeSolutionsCase_Output = QueryISInnovativeSolutionsCase_Output
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as QueryISInnovativeSolutionsCaseRequest but carries the general case-query
    ''' input.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISCasesRequest
        
        ''' <summary>
        ''' Sent as SOAP header blocks alongside ProcessingInstructions.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As CCMSMessagesV2.Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase", Order:=0)>  _
        Public QueryISCases_Input As QueryISCases_Input
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISCases_Input As QueryISCases_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryISCases_Input = QueryISCases_Input
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for the general case query: Header plus the QueryISCases_Output body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISCasesResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As CCMSMessagesV2.Header
        
        ''' <summary>
        ''' Nothing if the reply body lacks the output element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCase", Order:=0)>  _
        Public QueryISCases_Output As QueryISCases_Output
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns both members by reference, with no checks.
        ''' </summary>
        Public Sub New(ByVal Header As CCMSMessagesV2.Header, ByVal QueryISCases_Output As QueryISCases_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryISCases_Output = QueryISCases_Output
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy for the IISCase contract. Each operation has two overloads: one takes the whole
    ''' request contract and goes straight to the channel, and one takes the separate parts, builds
    ''' the request and calls the first through the interface.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ISCaseClient
        Inherits System.ServiceModel.ClientBase(Of EVNEFEN.CCMSISCaseV2.IISCase)
        Implements EVNEFEN.CCMSISCaseV2.IISCase
        
        ''' <summary>
        ''' Uses the endpoint configuration for IISCase from the application config. ClientBase
        ''' throws if none or more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and behaviours but sends to remoteAddress instead of
        ''' the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, because the binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense by EditorBrowsable. It is the path every synchronous
        ''' innovative-solutions call ends on.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISInnovativeSolutionsCase(ByVal request As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest) As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseResponse Implements EVNEFEN.CCMSISCaseV2.IISCase.QueryISInnovativeSolutionsCase
            ' ClientBase.Channel creates the channel on first access. Faults and communication
            ' errors raised by the call reach the caller unchanged.
            Return MyBase.Channel.QueryISInnovativeSolutionsCase(request)
        End Function
        
        ''' <summary>
        ''' Header is ByRef. It goes out in the request and is then overwritten with the header from
        ''' the reply, so the caller's variable holds the response header afterwards.
        ''' </summary>
        Public Function QueryISInnovativeSolutionsCase(ByRef Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input) As QueryISInnovativeSolutionsCase_Output
            Dim inValue As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest = New EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISInnovativeSolutionsCase_Input = QueryISInnovativeSolutionsCase_Input
            ' Casting to IISCase routes the call through the interface overload above, so both
            ' synchronous forms share one channel call.
            Dim retVal As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseResponse = CType(Me, EVNEFEN.CCMSISCaseV2.IISCase).QueryISInnovativeSolutionsCase(inValue)
            ' This runs only if the call returned. An exception in the call leaves the caller's
            ' Header unchanged.
            Header = retVal.Header
            Return retVal.QueryISInnovativeSolutionsCase_Output
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISInnovativeSolutionsCaseAsync(ByVal request As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseResponse) Implements EVNEFEN.CCMSISCaseV2.IISCase.QueryISInnovativeSolutionsCaseAsync
            Return MyBase.Channel.QueryISInnovativeSolutionsCaseAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, Header is ByVal here and the full response Task is
        ''' returned. The reply header is read from the awaited response, not written back to the
        ''' caller.
        ''' </summary>
        Public Function QueryISInnovativeSolutionsCaseAsync(ByVal Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseResponse)
            Dim inValue As EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest = New EVNEFEN.CCMSISCaseV2.QueryISInnovativeSolutionsCaseRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISInnovativeSolutionsCase_Input = QueryISInnovativeSolutionsCase_Input
            ' Returns the channel's Task without awaiting it, so any errors appear when the Task
            ' is awaited.
            Return CType(Me, EVNEFEN.CCMSISCaseV2.IISCase).QueryISInnovativeSolutionsCaseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden from IntelliSense like the other request-object overloads. Every synchronous case
        ''' query ends here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISCases(ByVal request As EVNEFEN.CCMSISCaseV2.QueryISCasesRequest) As EVNEFEN.CCMSISCaseV2.QueryISCasesResponse Implements EVNEFEN.CCMSISCaseV2.IISCase.QueryISCases
            ' The channel is created on first use. Faults raised by the call propagate to the
            ' caller.
            Return MyBase.Channel.QueryISCases(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as the innovative-solutions overload: the request is built from the parts,
        ''' and the ByRef Header is replaced by the reply's Header after a successful call.
        ''' </summary>
        Public Function QueryISCases(ByRef Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISCases_Input As QueryISCases_Input) As QueryISCases_Output
            Dim inValue As EVNEFEN.CCMSISCaseV2.QueryISCasesRequest = New EVNEFEN.CCMSISCaseV2.QueryISCasesRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISCases_Input = QueryISCases_Input
            ' Routed through the IISCase overload so that both synchronous forms share one channel
            ' call.
            Dim retVal As EVNEFEN.CCMSISCaseV2.QueryISCasesResponse = CType(Me, EVNEFEN.CCMSISCaseV2.IISCase).QueryISCases(inValue)
            Header = retVal.Header
            Return retVal.QueryISCases_Output
        End Function
        
        ''' <summary>
        ''' Task-returning request-object form that the parts-based async overload below delegates
        ''' to.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISCasesAsync(ByVal request As EVNEFEN.CCMSISCaseV2.QueryISCasesRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseV2.QueryISCasesResponse) Implements EVNEFEN.CCMSISCaseV2.IISCase.QueryISCasesAsync
            Return MyBase.Channel.QueryISCasesAsync(request)
        End Function
        
        ''' <summary>
        ''' Header is ByVal, and the whole QueryISCasesResponse is returned so the caller can read
        ''' both the Header and the output.
        ''' </summary>
        Public Function QueryISCasesAsync(ByVal Header As CCMSMessagesV2.Header, ByVal ProcessingInstructions As CCMSMessagesV2.ProcessingInstructions, ByVal QueryISCases_Input As QueryISCases_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseV2.QueryISCasesResponse)
            Dim inValue As EVNEFEN.CCMSISCaseV2.QueryISCasesRequest = New EVNEFEN.CCMSISCaseV2.QueryISCasesRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISCases_Input = QueryISCases_Input
            Return CType(Me, EVNEFEN.CCMSISCaseV2.IISCase).QueryISCasesAsync(inValue)
        End Function
    End Class
End Namespace
