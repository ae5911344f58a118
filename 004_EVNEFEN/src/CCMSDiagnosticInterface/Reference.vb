' Defines the client side of two SOAP interfaces: the XML message shapes for a diagnostic ping and
' a proxy class that sends enrolment operations to a remote service. Each enrolment operation has
' the same three paths. The blocking method passes its single input object to Invoke and casts the
' first result. The async method creates its completion callback once and hands it to InvokeAsync.
' The completion handler wraps the outcome in typed event args and raises the matching event. The
' shadowed Url and UseDefaultCredentials properties share one flag, which decides whether default
' credentials are dropped when the endpoint moves off a local high port.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace CCMSDiagnosticInterface
    
    ''' <summary>
    ''' Request body for the ping call, serialized as an anonymous XML type. Its element names come
    ''' straight from the property names, so renaming a property changes the wire format the service
    ''' expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Ping_Input
        
        ''' <summary>
        ''' Backing fields hold whatever the caller sets. A field left as Nothing is normally left
        ''' out of the serialized XML rather than sent as an empty element.
        ''' </summary>
        Private pingRequestField As String
        
        Private sourceSystemCodeField As String
        
        Private agreementScheduleIdField As String
        
        ''' <summary>
        ''' The ping text is copied into the request body unchanged, and Ping_Output has the same
        ''' three properties.
        ''' </summary>
        Public Property PingRequest() As String
            Get
                Return Me.pingRequestField
            End Get
            Set
                Me.pingRequestField = value
            End Set
        End Property
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property AgreementScheduleId() As String
            Get
                Return Me.agreementScheduleIdField
            End Get
            Set
                Me.agreementScheduleIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response body for the ping call. It repeats the three request values next to a return code,
    ''' an error and a message, so a caller can match a reply to what it sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Ping_Output
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private pingRequestField As String
        
        Private sourceSystemCodeField As String
        
        Private agreementScheduleIdField As String
        
        ''' <summary>
        ''' The value is held as a String but mapped to the XML Schema integer type. Code that sets
        ''' it should keep it to integer text such as "0" or "-1" so the XML matches the schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The error and message texts are kept apart from the code, and the class itself never
        ''' reads any of the three.
        ''' </summary>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        Public Property PingRequest() As String
            Get
                Return Me.pingRequestField
            End Get
            Set
                Me.pingRequestField = value
            End Set
        End Property
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property AgreementScheduleId() As String
            Get
                Return Me.agreementScheduleIdField
            End Get
            Set
                Me.agreementScheduleIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for an asynchronous ping. It follows the same pattern as the enrolment event args
    ''' built by the proxy below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the SOAP layer. For a bare document call its first element is the
        ''' response body.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code inside this assembly can create instances. The exception and cancel
        ''' flag go to the base class, which uses them when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Ping_Output
            Get
                ' If the call failed, this throws with the stored error attached as the inner
                ' exception. If it was cancelled, it throws InvalidOperationException. So a failed
                ' call never hands back a Nothing or half-built output.
                Me.RaiseExceptionIfNecessary
                ' The cast fails if the SOAP layer put anything other than a Ping_Output in the
                ' first slot.
                Return CType(Me.results(0),Ping_Output)
            End Get
        End Property
    End Class
    
End Namespace

Namespace CCMSEnrolmentInterface
    
    ''' <summary>
    ''' Proxy for the enrolment service. Its binding attribute ties every method below to one named
    ''' WSDL binding, and the inherited base class sends the SOAP messages over HTTP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIAEnrolmentInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIAEnrolmentInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' One completion callback per operation. Each is created on the first async call of that
        ''' operation and reused after that, so repeated calls do not allocate new delegates.
        ''' </summary>
        Private FormaliseEnrolmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateEnrolmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelEnrolmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateEnrolmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QueryEnrolmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen on purpose. The Url setter reads it so
        ''' it never overrides a credential choice the caller made.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The constructor must run before any call. It sets the endpoint and the credential flag
        ''' that later Url changes depend on.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from the application settings. Assigning through Me.Url runs the
            ' shadowed setter, but while the base URL is still unset that setter changes nothing
            ' except the address.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' A localhost endpoint on a port of 1024 or above gets the current Windows
            ' credentials. The flag stays false so they can be dropped automatically if the URL
            ' later points elsewhere.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint counts as an explicit credential choice, so later Url changes
                ' leave UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is updated after the check, because the check must see the old
                ' address.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the setting as explicit. After that,
        ''' the Url setter stops managing credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised on the caller's synchronization context when the matching async call finishes,
        ''' whether it succeeded, failed or was cancelled.
        ''' </summary>
        Public Event FormaliseEnrolmentCompleted As FormaliseEnrolmentCompletedEventHandler
        
        Public Event UpdateEnrolmentCompleted As UpdateEnrolmentCompletedEventHandler
        
        Public Event CancelEnrolmentCompleted As CancelEnrolmentCompletedEventHandler
        
        Public Event CreateEnrolmentCompleted As CreateEnrolmentCompletedEventHandler
        
        Public Event QueryEnrolmentsCompleted As QueryEnrolmentsCompletedEventHandler
        
        ''' <summary>
        ''' A blocking call. With bare document-literal style, the input object becomes the whole
        ''' SOAP body element under the service namespace. A SOAP fault or transport failure comes
        ''' back as an exception from Invoke, not as a returned value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:FormaliseEnrolment", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function FormaliseEnrolment(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal FormaliseEnrolment_Input As FormaliseEnrolment_Input) As <System.Xml.Serialization.XmlElementAttribute("FormaliseEnrolment_Output", [Namespace]:="http://facsia.gov.au/interfaces")> FormaliseEnrolment_Output
            Dim results() As Object = Me.Invoke("FormaliseEnrolment", New Object() {FormaliseEnrolment_Input})
            ' The response body is the single element of the result array.
            Return CType(results(0),FormaliseEnrolment_Output)
        End Function
        
        ''' <summary>
        ''' A convenience overload that sends no user state, so completions from overlapping calls
        ''' cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub FormaliseEnrolmentAsync(ByVal FormaliseEnrolment_Input As FormaliseEnrolment_Input)
            Me.FormaliseEnrolmentAsync(FormaliseEnrolment_Input, Nothing)
        End Sub
        
        Public Overloads Sub FormaliseEnrolmentAsync(ByVal FormaliseEnrolment_Input As FormaliseEnrolment_Input, ByVal userState As Object)
            ' The callback is created on first use and kept in the field so later calls reuse it.
            If (Me.FormaliseEnrolmentOperationCompleted Is Nothing) Then
                Me.FormaliseEnrolmentOperationCompleted = AddressOf Me.OnFormaliseEnrolmentOperationCompleted
            End If
            ' Returns at once. userState is passed through to the completion event and can also be
            ' given to CancelAsync to stop this call.
            Me.InvokeAsync("FormaliseEnrolment", New Object() {FormaliseEnrolment_Input}, Me.FormaliseEnrolmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument is the InvokeCompletedEventArgs built by the base class. Results, Error,
        ''' Cancelled and UserState are copied into the typed args so Result can rethrow any stored
        ''' error.
        ''' </summary>
        Private Sub OnFormaliseEnrolmentOperationCompleted(ByVal arg As Object)
            ' FormaliseEnrolmentCompletedEvent is the hidden delegate field Visual Basic creates
            ' for the event. With no handlers attached, the finished result is simply dropped.
            If (Not (Me.FormaliseEnrolmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FormaliseEnrolmentCompleted(Me, New FormaliseEnrolmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same blocking path as FormaliseEnrolment, using the UpdateEnrolment input and output
        ''' body elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:UpdateEnrolment", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UpdateEnrolment(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal UpdateEnrolment_Input As UpdateEnrolment_Input) As <System.Xml.Serialization.XmlElementAttribute("UpdateEnrolment_Output", [Namespace]:="http://facsia.gov.au/interfaces")> UpdateEnrolment_Output
            Dim results() As Object = Me.Invoke("UpdateEnrolment", New Object() {UpdateEnrolment_Input})
            Return CType(results(0),UpdateEnrolment_Output)
        End Function
        
        Public Overloads Sub UpdateEnrolmentAsync(ByVal UpdateEnrolment_Input As UpdateEnrolment_Input)
            Me.UpdateEnrolmentAsync(UpdateEnrolment_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup and non-blocking dispatch as the formalise operation.
        ''' </summary>
        Public Overloads Sub UpdateEnrolmentAsync(ByVal UpdateEnrolment_Input As UpdateEnrolment_Input, ByVal userState As Object)
            If (Me.UpdateEnrolmentOperationCompleted Is Nothing) Then
                Me.UpdateEnrolmentOperationCompleted = AddressOf Me.OnUpdateEnrolmentOperationCompleted
            End If
            Me.InvokeAsync("UpdateEnrolment", New Object() {UpdateEnrolment_Input}, Me.UpdateEnrolmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateEnrolmentOperationCompleted(ByVal arg As Object)
            ' A completed update is raised only if some handler listens for
            ' UpdateEnrolmentCompleted.
            If (Not (Me.UpdateEnrolmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateEnrolmentCompleted(Me, New UpdateEnrolmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking cancel request. The service's own answer comes back in the output body, and
        ''' faults are thrown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CancelEnrolment", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CancelEnrolment(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CancelEnrolment_Input As CancelEnrolment_Input) As <System.Xml.Serialization.XmlElementAttribute("CancelEnrolment_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CancelEnrolment_Output
            Dim results() As Object = Me.Invoke("CancelEnrolment", New Object() {CancelEnrolment_Input})
            Return CType(results(0),CancelEnrolment_Output)
        End Function
        
        Public Overloads Sub CancelEnrolmentAsync(ByVal CancelEnrolment_Input As CancelEnrolment_Input)
            Me.CancelEnrolmentAsync(CancelEnrolment_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async cancel of an enrolment on the service. This is separate from CancelAsync, which
        ''' only stops a pending local call.
        ''' </summary>
        Public Overloads Sub CancelEnrolmentAsync(ByVal CancelEnrolment_Input As CancelEnrolment_Input, ByVal userState As Object)
            If (Me.CancelEnrolmentOperationCompleted Is Nothing) Then
                Me.CancelEnrolmentOperationCompleted = AddressOf Me.OnCancelEnrolmentOperationCompleted
            End If
            Me.InvokeAsync("CancelEnrolment", New Object() {CancelEnrolment_Input}, Me.CancelEnrolmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelEnrolmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelEnrolmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelEnrolmentCompleted(Me, New CancelEnrolmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking create request. It is shaped and handled like the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CreateEnrolment", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CreateEnrolment(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CreateEnrolment_Input As CreateEnrolment_Input) As <System.Xml.Serialization.XmlElementAttribute("CreateEnrolment_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CreateEnrolment_Output
            Dim results() As Object = Me.Invoke("CreateEnrolment", New Object() {CreateEnrolment_Input})
            Return CType(results(0),CreateEnrolment_Output)
        End Function
        
        Public Overloads Sub CreateEnrolmentAsync(ByVal CreateEnrolment_Input As CreateEnrolment_Input)
            Me.CreateEnrolmentAsync(CreateEnrolment_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' The create callback is set once per proxy instance and shared by all later
        ''' CreateEnrolmentAsync calls.
        ''' </summary>
        Public Overloads Sub CreateEnrolmentAsync(ByVal CreateEnrolment_Input As CreateEnrolment_Input, ByVal userState As Object)
            If (Me.CreateEnrolmentOperationCompleted Is Nothing) Then
                Me.CreateEnrolmentOperationCompleted = AddressOf Me.OnCreateEnrolmentOperationCompleted
            End If
            Me.InvokeAsync("CreateEnrolment", New Object() {CreateEnrolment_Input}, Me.CreateEnrolmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateEnrolmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateEnrolmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateEnrolmentCompleted(Me, New CreateEnrolmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking query. The cast assumes the service answered with a QueryEnrolments_Output body
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryEnrolments", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryEnrolments(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryEnrolments_Input As QueryEnrolments_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryEnrolments_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryEnrolments_Output
            Dim results() As Object = Me.Invoke("QueryEnrolments", New Object() {QueryEnrolments_Input})
            Return CType(results(0),QueryEnrolments_Output)
        End Function
        
        Public Overloads Sub QueryEnrolmentsAsync(ByVal QueryEnrolments_Input As QueryEnrolments_Input)
            Me.QueryEnrolmentsAsync(QueryEnrolments_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async query follows the same path as the other operations. Results reach handlers
        ''' through QueryEnrolmentsCompleted.
        ''' </summary>
        Public Overloads Sub QueryEnrolmentsAsync(ByVal QueryEnrolments_Input As QueryEnrolments_Input, ByVal userState As Object)
            If (Me.QueryEnrolmentsOperationCompleted Is Nothing) Then
                Me.QueryEnrolmentsOperationCompleted = AddressOf Me.OnQueryEnrolmentsOperationCompleted
            End If
            Me.InvokeAsync("QueryEnrolments", New Object() {QueryEnrolments_Input}, Me.QueryEnrolmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueryEnrolmentsOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the query results are discarded without being read.
            If (Not (Me.QueryEnrolmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueryEnrolmentsCompleted(Me, New QueryEnrolmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending async call that was started with the same userState. That call still
        ''' completes through its event, with Cancelled set, and reading its Result then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before the Uri constructor sees it. A relative or malformed
            ' address would make that constructor throw.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. The host comparison ignores case, so "LOCALHOST" also
            ' matches.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request wrapper for formalising an enrolment. It carries the enrolment details together with
    ''' a source system code and a transaction id, all sent as one bare body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FormaliseEnrolment_Input
        
        ''' <summary>
        ''' A nested object serialized as a child element. When left as Nothing, that element is
        ''' normally left out of the request.
        ''' </summary>
        Private formaliseEnrolmentField As FormaliseEnrolment
        
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' Sent as free text; nothing in this class checks whether it is unique or in a particular
        ''' format.
        ''' </summary>
        Private transactionIdField As String
        
        Public Property FormaliseEnrolment() As FormaliseEnrolment
            Get
                Return Me.formaliseEnrolmentField
            End Get
            Set
                Me.formaliseEnrolmentField = value
            End Set
        End Property
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The enrolment details, declared as a named schema type rather than an anonymous one. All
    ''' nine values are strings, so the serializer does no type conversion and any checking is left
    ''' to the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FormaliseEnrolment
        
        ''' <summary>
        ''' Identifiers, names and request flags are all passed as plain text in the order the
        ''' schema defines.
        ''' </summary>
        Private parentGuardianCRNField As String
        
        Private jFAEligibilityDetailsRequestField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private childCRNField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' Even this yes/no-style setting is a String, so the exact accepted values are up to the
        ''' service, not this class.
        ''' </summary>
        Private requestEnrolmentAdvanceField As String
        
        Public Property ParentGuardianCRN() As String
            Get
                Return Me.parentGuardianCRNField
            End Get
            Set
                Me.parentGuardianCRNField = value
            End Set
        End Property
        
        Public Property JFAEligibilityDetailsRequest() As String
            Get
                Return Me.jFAEligibilityDetailsRequestField
            End Get
            Set
                Me.jFAEligibilityDetailsRequestField = value
            End Set
        End Property
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set
                Me.childCRNField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set this like the other properties before passing the object inside a
        ''' FormaliseEnrolment_Input.
        ''' </summary>
        Public Property RequestEnrolmentAdvance() As String
            Get
                Return Me.requestEnrolmentAdvanceField
            End Get
            Set
                Me.requestEnrolmentAdvanceField = value
            End Set
        End Property
    End Class
    
End Namespace
