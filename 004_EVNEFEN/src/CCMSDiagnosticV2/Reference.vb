' Holds the message types and client proxy for a diagnostic ping call. A caller fills a
' Ping_Input, wraps it with a Header and ProcessingInstructions in a PingRequest, and
' DiagnosticClient sends it through the channel that ClientBase supplies. The reply arrives as a
' PingResponse whose body is a Ping_Output. The data classes raise PropertyChanged after each
' setter, and their XmlElement Order values fix the element sequence on the wire. The simpler Ping
' overload hides both wrappers and copies the returned Header back into the caller's variable.
Namespace CCMSDiagnosticV2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Diagnostic")> _
    Public Class Ping_Output
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields start as Nothing. None of these elements is marked nullable, so
        ''' XmlSerializer leaves out any property that is still Nothing rather than writing an empty
        ''' or nil element.
        ''' </summary>
        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private pingRequestField As String

        Private sourceSystemCodeField As String

        Private approvalIdField As String

        ''' <summary>
        ''' The value is held as a String even though the element is declared with the XML integer
        ''' data type, so callers must parse it themselves before comparing it numerically, for
        ''' example ReturnCode "0" against 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, DataType:="integer")> _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set(value As String)
                ' The field is assigned before the event fires, so a handler that reads ReturnCode
                ' sees the new value. The event fires even when the new value equals the old one.
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set(value As String)
                Me.returnErrorField = value
                Me.RaisePropertyChanged("ReturnError")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set(value As String)
                Me.returnMessageField = value
                Me.RaisePropertyChanged("ReturnMessage")
            End Set
        End Property

        ''' <summary>
        ''' These three elements have the same names as the Ping_Input members but are separate
        ''' fields. Order 3 to 5 places them after the three return elements in the response XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property PingRequest() As String
            Get
                Return Me.pingRequestField
            End Get
            Set(value As String)
                Me.pingRequestField = value
                Me.RaisePropertyChanged("PingRequest")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set(value As String)
                Me.sourceSystemCodeField = value
                Me.RaisePropertyChanged("SourceSystemCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set(value As String)
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property

        ''' <summary>
        ''' Any listener attached here is notified by every setter in this class, one event per
        ''' assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that a subclass can raise the event for its own properties. Each setter
        ''' passes its property name as a literal, so renaming a property also means updating that
        ''' string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Diagnostic")> _
    Public Class Ping_Input
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Ping_Input carries only the request-side values. It numbers its elements from Order 0,
        ''' independently of Ping_Output.
        ''' </summary>
        Private pingRequestField As String

        Private sourceSystemCodeField As String

        Private approvalIdField As String

        ''' <summary>
        ''' Swapping Order values here reorders the elements that are sent, and the receiving schema
        ''' may then reject the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property PingRequest() As String
            Get
                Return Me.pingRequestField
            End Get
            Set(value As String)
                Me.pingRequestField = value
                Me.RaisePropertyChanged("PingRequest")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set(value As String)
                Me.sourceSystemCodeField = value
                Me.RaisePropertyChanged("SourceSystemCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set(value As String)
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped False means Ping_Input is written directly as the body content, with no extra
    ''' operation-named wrapper element around it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class PingRequest

        ''' <summary>
        ''' MessageHeaderAttribute sends this object in the SOAP header under the Common namespace
        ''' rather than in the body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
        Public Header As EVNEFEN.CCMSDiagnosticV2.Header

        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
        Public ProcessingInstructions As EVNEFEN.CCMSDiagnosticV2.ProcessingInstructions

        ''' <summary>
        ''' This is the only body member, so Order 0 has nothing to be ordered against.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Diagnostic", Order:=0)> _
        Public Ping_Input As EVNEFEN.CCMSDiagnosticV2.Ping_Input

        ''' <summary>
        ''' The parameterless constructor leaves every member Nothing, so the messaging layer can
        ''' create the object and then fill it in when it reads an incoming message.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The constructor stores the three references as given, without checking them or copying
        ''' them.
        ''' </summary>
        Public Sub New(ByVal Header As EVNEFEN.CCMSDiagnosticV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSDiagnosticV2.ProcessingInstructions, ByVal Ping_Input As EVNEFEN.CCMSDiagnosticV2.Ping_Input)
            MyBase.New()
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.Ping_Input = Ping_Input
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class PingResponse

        ''' <summary>
        ''' The response has a Header but no ProcessingInstructions header.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://api.socialservices.gov.au/Common")> _
        Public Header As EVNEFEN.CCMSDiagnosticV2.Header

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://api.socialservices.gov.au/ebm/Diagnostic", Order:=0)> _
        Public Ping_Output As EVNEFEN.CCMSDiagnosticV2.Ping_Output

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Header As EVNEFEN.CCMSDiagnosticV2.Header, ByVal Ping_Output As EVNEFEN.CCMSDiagnosticV2.Ping_Output)
            MyBase.New()
            Me.Header = Header
            Me.Ping_Output = Ping_Output
        End Sub
    End Class

    ''' <summary>
    ''' DiagnosticClient gets its channel creation, opening and closing from ClientBase. Its only
    ''' own logic is the Ping overloads that build requests and unpack responses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class DiagnosticClient
        Inherits System.ServiceModel.ClientBase(Of EVNEFEN.CCMSDiagnosticV2.IDiagnostic)
        Implements EVNEFEN.CCMSDiagnosticV2.IDiagnostic

        ''' <summary>
        ''' With no arguments, ClientBase looks in configuration for an endpoint that matches the
        ''' IDiagnostic contract.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' This constructor needs no configuration file, because the caller supplies the binding
        ''' and the address directly.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function Ping(ByVal request As EVNEFEN.CCMSDiagnosticV2.PingRequest) As EVNEFEN.CCMSDiagnosticV2.PingResponse Implements EVNEFEN.CCMSDiagnosticV2.IDiagnostic.Ping
            ' The request is passed unchanged to the underlying channel. Any service fault or
            ' communication error propagates to the caller.
            Return MyBase.Channel.Ping(request)
        End Function

        ''' <summary>
        ''' Header is passed ByRef. On return, the caller's variable refers to the header from the
        ''' response, not the one that was sent.
        ''' </summary>
        Public Function Ping(ByRef Header As EVNEFEN.CCMSDiagnosticV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSDiagnosticV2.ProcessingInstructions, ByVal Ping_Input As EVNEFEN.CCMSDiagnosticV2.Ping_Input) As EVNEFEN.CCMSDiagnosticV2.Ping_Output
            Dim inValue As EVNEFEN.CCMSDiagnosticV2.PingRequest = New EVNEFEN.CCMSDiagnosticV2.PingRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.Ping_Input = Ping_Input
            ' The cast to IDiagnostic sends the call through the request-based Ping above, not
            ' back into this overload.
            Dim retVal As EVNEFEN.CCMSDiagnosticV2.PingResponse = CType(Me, EVNEFEN.CCMSDiagnosticV2.IDiagnostic).Ping(inValue)
            ' Suppose the caller passes header h1. After this line their variable holds
            ' retVal.Header, and h1 is no longer referenced by them. The rest of the response is
            ' discarded except Ping_Output.
            Header = retVal.Header
            Return retVal.Ping_Output
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function PingAsync(ByVal request As EVNEFEN.CCMSDiagnosticV2.PingRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSDiagnosticV2.PingResponse) Implements EVNEFEN.CCMSDiagnosticV2.IDiagnostic.PingAsync
            Return MyBase.Channel.PingAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous overload, Header is passed ByVal and the whole PingResponse is
        ''' returned. The response header only exists once the task completes, so the caller reads
        ''' it from the task's result.
        ''' </summary>
        Public Function PingAsync(ByVal Header As EVNEFEN.CCMSDiagnosticV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSDiagnosticV2.ProcessingInstructions, ByVal Ping_Input As EVNEFEN.CCMSDiagnosticV2.Ping_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSDiagnosticV2.PingResponse)
            Dim inValue As EVNEFEN.CCMSDiagnosticV2.PingRequest = New EVNEFEN.CCMSDiagnosticV2.PingRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.Ping_Input = Ping_Input
            ' The task is returned without being awaited, so completion and any errors are
            ' observed by whoever awaits it.
            Return CType(Me, EVNEFEN.CCMSDiagnosticV2.IDiagnostic).PingAsync(inValue)
        End Function
    End Class
End Namespace
