' Client proxy for an entitlement-adjustment SOAP service, together with the cancellation data it
' sends. Each of the three operations has a blocking form and an asynchronous form. The blocking
' form calls Invoke and returns element 0 of the result array. The asynchronous form calls
' InvokeAsync, which later raises a matching Completed event through a callback created on first
' use. A private flag records whether UseDefaultCredentials was fixed explicitly, so that moving
' Url from a localhost endpoint to another endpoint turns default credentials off only when no
' caller chose them.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3

Namespace CCMSCPOFRInterface
    
    ''' <summary>
    ''' Inherits the WSE client protocol rather than building on SoapHttpClientProtocol directly.
    ''' The binding attribute ties the operations below to the named service binding in the shown
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIAEntlAdjustCPOFR", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIAEntlAdjustCPOFR
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' One cached completion callback per operation. Each is created on its operation's first
        ''' asynchronous call and reused afterwards.
        ''' </summary>
        Private CancelEntlAdjustOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QueryEntlAdjustOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateEntlAdjustOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials has been fixed, either by a caller through the
        ''' overloaded setter or by the constructor's non-local branch. While this is False, the Url
        ''' setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the overloaded Url setter below, not straight to the
            ' base property.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through Me runs the overloaded UseDefaultCredentials setter, and that
                ' setter marks the choice as explicit.
                Me.UseDefaultCredentials = true
                ' This line must come after the previous one, because it undoes the explicit mark
                ' that setter just made. Without it, a later move to a remote Url would leave
                ' default credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any endpoint that is not local, the flag is set here, so later Url changes
                ' never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are reset only when all three conditions hold: the old Url is local,
                ' no caller fixed the credentials, and the new Url is not local. Moving from
                ' localhost port 8080 to a remote host turns default credentials off. Moving
                ' between two localhost ports of 1024 or above leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, bypassing the overload, so
                    ' useDefaultCredentialsSetExplicitly stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment by a caller marks the choice as explicit, even one that repeats
                ' the current value, and this stops the Url setter from resetting it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by the matching On...OperationCompleted handler after an asynchronous call
        ''' finishes, but only if a handler is attached.
        ''' </summary>
        Public Event CancelEntlAdjustCompleted As CancelEntlAdjustCompletedEventHandler
        
        Public Event QueryEntlAdjustCompleted As QueryEntlAdjustCompletedEventHandler
        
        Public Event CreateEntlAdjustCompleted As CreateEntlAdjustCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with the Bare parameter style: the input object itself becomes the SOAP
        ''' body element, and the response body element is read back as CancelEntlAdjust_Output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CancelEntlAdjust", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CancelEntlAdjust(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CancelEntlAdjust_Input As CancelEntlAdjust_Input) As <System.Xml.Serialization.XmlElementAttribute("CancelEntlAdjust_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CancelEntlAdjust_Output
            ' Invoke blocks until the response arrives and throws on a SOAP fault or a transport
            ' error. Element 0 of the returned array is the response body.
            Dim results() As Object = Me.Invoke("CancelEntlAdjust", New Object() {CancelEntlAdjust_Input})
            Return CType(results(0),CancelEntlAdjust_Output)
        End Function
        
        Public Overloads Sub CancelEntlAdjustAsync(ByVal CancelEntlAdjust_Input As CancelEntlAdjust_Input)
            Me.CancelEntlAdjustAsync(CancelEntlAdjust_Input, Nothing)
        End Sub
        
        Public Overloads Sub CancelEntlAdjustAsync(ByVal CancelEntlAdjust_Input As CancelEntlAdjust_Input, ByVal userState As Object)
            ' The delegate is created once and kept, so every later call reuses the same callback.
            If (Me.CancelEntlAdjustOperationCompleted Is Nothing) Then
                Me.CancelEntlAdjustOperationCompleted = AddressOf Me.OnCancelEntlAdjustOperationCompleted
            End If
            ' Returns at once. When the call completes, InvokeAsync passes an
            ' InvokeCompletedEventArgs to the callback through the synchronization context
            ' captured at this call.
            Me.InvokeAsync("CancelEntlAdjust", New Object() {CancelEntlAdjust_Input}, Me.CancelEntlAdjustOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelEntlAdjustOperationCompleted(ByVal arg As Object)
            ' CancelEntlAdjustCompletedEvent is the hidden field that VB declares behind the
            ' event. If no handler is attached, the completed result is dropped without being
            ' read.
            If (Not (Me.CancelEntlAdjustCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so it is cast back to the
                ' InvokeCompletedEventArgs that InvokeAsync supplied.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelEntlAdjustCompleted(Me, New CancelEntlAdjustCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryEntlAdjust", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryEntlAdjust(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryEntlAdjust_Input As QueryEntlAdjust_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryEntlAdjust_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryEntlAdjust_Output
            ' Blocking call with the same fault behaviour as CancelEntlAdjust. Element 0 holds the
            ' QueryEntlAdjust_Output.
            Dim results() As Object = Me.Invoke("QueryEntlAdjust", New Object() {QueryEntlAdjust_Input})
            Return CType(results(0),QueryEntlAdjust_Output)
        End Function
        
        Public Overloads Sub QueryEntlAdjustAsync(ByVal QueryEntlAdjust_Input As QueryEntlAdjust_Input)
            Me.QueryEntlAdjustAsync(QueryEntlAdjust_Input, Nothing)
        End Sub
        
        Public Overloads Sub QueryEntlAdjustAsync(ByVal QueryEntlAdjust_Input As QueryEntlAdjust_Input, ByVal userState As Object)
            If (Me.QueryEntlAdjustOperationCompleted Is Nothing) Then
                Me.QueryEntlAdjustOperationCompleted = AddressOf Me.OnQueryEntlAdjustOperationCompleted
            End If
            ' Same lazy callback set-up as CancelEntlAdjustAsync; completion flows to
            ' OnQueryEntlAdjustOperationCompleted.
            Me.InvokeAsync("QueryEntlAdjust", New Object() {QueryEntlAdjust_Input}, Me.QueryEntlAdjustOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueryEntlAdjustOperationCompleted(ByVal arg As Object)
            ' Skips the cast and the event when nobody is listening.
            If (Not (Me.QueryEntlAdjustCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueryEntlAdjustCompleted(Me, New QueryEntlAdjustCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CreateEntlAdjust", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CreateEntlAdjust(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CreateEntlAdjust_Input As CreateEntlAdjust_Input) As <System.Xml.Serialization.XmlElementAttribute("CreateEntlAdjust_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CreateEntlAdjust_Output
            ' Blocking call; any SOAP fault surfaces as an exception instead of as an output
            ' object.
            Dim results() As Object = Me.Invoke("CreateEntlAdjust", New Object() {CreateEntlAdjust_Input})
            Return CType(results(0),CreateEntlAdjust_Output)
        End Function
        
        Public Overloads Sub CreateEntlAdjustAsync(ByVal CreateEntlAdjust_Input As CreateEntlAdjust_Input)
            Me.CreateEntlAdjustAsync(CreateEntlAdjust_Input, Nothing)
        End Sub
        
        Public Overloads Sub CreateEntlAdjustAsync(ByVal CreateEntlAdjust_Input As CreateEntlAdjust_Input, ByVal userState As Object)
            If (Me.CreateEntlAdjustOperationCompleted Is Nothing) Then
                Me.CreateEntlAdjustOperationCompleted = AddressOf Me.OnCreateEntlAdjustOperationCompleted
            End If
            ' Same lazy callback set-up as the other operations; completion flows to
            ' OnCreateEntlAdjustOperationCompleted.
            Me.InvokeAsync("CreateEntlAdjust", New Object() {CreateEntlAdjust_Input}, Me.CreateEntlAdjustOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateEntlAdjustOperationCompleted(ByVal arg As Object)
            ' Without a handler the result is discarded, so callers of CreateEntlAdjustAsync must
            ' attach to CreateEntlAdjustCompleted first.
            If (Not (Me.CreateEntlAdjustCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateEntlAdjustCompleted(Me, New CreateEntlAdjustCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows only hides the base member and forwards to it unchanged. It cancels the pending
        ''' call that was started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is localhost, compared ignoring case, and whose
        ''' port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri needs an absolute, well-formed URL and throws UriFormatException otherwise.
            ' A URL without an explicit port takes its scheme's default, such as 80 for http, and
            ' so fails the port test.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for CancelEntlAdjust. The nested CPOFRCancellation identifies what to cancel,
    ''' and any property left as Nothing is omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelEntlAdjust_Input
        
        Private cPOFRCancellationField As CPOFRCancellation
        
        Private sourceSystemCodeField As String
        
        Private transactionIdField As String
        
        Public Property CPOFRCancellation() As CPOFRCancellation
            Get
                Return Me.cPOFRCancellationField
            End Get
            Set
                Me.cPOFRCancellationField = value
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
    ''' Unlike the anonymous _Input types, this has a named XML type in the service namespace. All
    ''' six values are plain strings with no checks here, and they are written into the request
    ''' exactly as set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CPOFRCancellation
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private cCBApprovalIdField As String
        
        Private faCSIAAttendanceIdField As String
        
        Private faCSIAEntitlementAdjustmentIdField As String
        
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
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
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property
        
        Public Property FaCSIAEntitlementAdjustmentId() As String
            Get
                Return Me.faCSIAEntitlementAdjustmentIdField
            End Get
            Set
                Me.faCSIAEntitlementAdjustmentIdField = value
            End Set
        End Property
    End Class
End Namespace
