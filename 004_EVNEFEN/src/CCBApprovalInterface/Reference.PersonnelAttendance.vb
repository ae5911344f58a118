' Defines the client-side SOAP types for two web service interfaces. Plain data classes expose
' public properties that XmlSerializer maps to and from elements in one shared XML namespace.
' Event-argument classes carry the results of async calls, and a proxy class sends the attendance
' requests. A caller fills an _Input object and passes it to a proxy method, then gets the
' matching _Output object back, either from the blocking call or through a Completed event after
' an Async call. The proxy keeps the endpoint URL plus a flag recording whether the credential
' setting was decided explicitly, and its constructor and Url setter rely on updating that flag in
' a fixed order.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace CCBApprovalInterface

    ''' <summary>
    ''' Reply of the fee update operation. It names the transaction, the approval and the
    ''' authorising person, reports the outcome through ReturnCode, ReturnError and ReturnMessage,
    ''' and nests one header response object. AnonymousType means the class has no named schema type
    ''' and only describes the content of the element that carries it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateFees_Output

        ''' <summary>
        ''' Backing fields hold exactly what the serializer read, with no validation or trimming.
        ''' Any of them is Nothing when its element was absent from the reply.
        ''' </summary>
        Private transactionIdField As String

        Private authorisedPersonFirstNameField As String

        Private authorisedPersonLastNameField As String

        Private authorisedPersonIdField As String

        Private cCBApprovalIdField As String

        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        Private updateFeeHeaderResponseField As UpdateFeeHeaderResponse

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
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

        ''' <summary>
        ''' The schema declares this element as an XML integer, but the value is kept as text.
        ''' Callers must parse it before comparing codes numerically, and Nothing means the element
        ''' was missing.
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

        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property

        ''' <summary>
        ''' A single nested object rather than an array, so each fee reply carries at most one
        ''' header response.
        ''' </summary>
        Public Property UpdateFeeHeaderResponse() As UpdateFeeHeaderResponse
            Get
                Return Me.updateFeeHeaderResponseField
            End Get
            Set
                Me.updateFeeHeaderResponseField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request body for the personnel update operation. The authorising person, source system code,
    ''' approval id and transaction id travel alongside an array of personnel entries. XmlSerializer
    ''' writes elements in member declaration order, so reordering these properties changes the XML
    ''' the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdatePersonnel_Input

        Private authorisedPersonLastNameField As String

        Private authorisedPersonIdField As String

        ''' <summary>
        ''' Nothing here leaves the list element out of the request entirely. An empty array writes
        ''' the wrapper element with no entries.
        ''' </summary>
        Private listOfUpdateAllPersonnelField() As UpdateAllPersonnel

        Private sourceSystemCodeField As String

        Private cCBApprovalIdField As String

        Private authorisedPersonFirstNameField As String

        Private transactionIdField As String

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

        ''' <summary>
        ''' Serialized as a wrapper element with one child per entry. IsNullable false means a
        ''' Nothing entry is not written as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfUpdateAllPersonnel() As UpdateAllPersonnel()
            Get
                Return Me.listOfUpdateAllPersonnelField
            End Get
            Set
                Me.listOfUpdateAllPersonnelField = value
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

        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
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
    ''' Reply of the personnel update operation. It echoes the identifying fields, reports the
    ''' outcome through the three Return properties, and carries one response entry per personnel
    ''' item in an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdatePersonnel_Output

        Private transactionIdField As String

        Private cCBApprovalIdField As String

        Private authorisedPersonFirstNameField As String

        Private authorisedPersonLastNameField As String

        Private authorisedPersonIdField As String

        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        ''' <summary>
        ''' Array of per-entry responses. It stays Nothing when the reply has no list element, so
        ''' check it before looping.
        ''' </summary>
        Private listOfUpdateAllPersonnelResponsesField() As UpdateAllPersonnelResponse

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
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

        ''' <summary>
        ''' The schema declares this element as an integer, but the value is kept as a string that
        ''' callers parse themselves.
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

        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapper element with one child per response entry. Nothing entries are not written as
        ''' nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfUpdateAllPersonnelResponses() As UpdateAllPersonnelResponse()
            Get
                Return Me.listOfUpdateAllPersonnelResponsesField
            End Get
            Set
                Me.listOfUpdateAllPersonnelResponsesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries the outcome of an async approval query to Completed handlers. The base class keeps
    ''' the error, the cancellation flag and the caller's userState, while results keeps the raw
    ''' deserialized array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryCCBApprovalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Built only inside this assembly, from the Results, Error, Cancelled and UserState values
        ''' of the framework's completion data.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As QueryCCBApproval_Output
            Get
                ' RaiseExceptionIfNecessary throws when the call failed or was cancelled. Check
                ' Error and Cancelled first, or read Result inside a Try, so a handler never
                ' reaches a missing results array.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the deserialized reply body, cast to its reply type.
                Return CType(Me.results(0),QueryCCBApproval_Output)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as the approval query args, here for the profile update reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateProfileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As UpdateProfile_Output
            Get
                ' Throws for a failed or cancelled call before the results array is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UpdateProfile_Output)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the fee update operation. Result yields the UpdateFees_Output shown
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFeesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As UpdateFees_Output
            Get
                ' Accessing Result after an error rethrows it wrapped by the base class instead of
                ' returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UpdateFees_Output)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the personnel update operation. Result yields
    ''' UpdatePersonnel_Output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePersonnelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As UpdatePersonnel_Output
            Get
                ' Guards against reading results when the async call ended in error or
                ' cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UpdatePersonnel_Output)
            End Get
        End Property
    End Class

End Namespace

Namespace CCMSAttendanceInterface

    ''' <summary>
    ''' Client proxy for the attendance operations. It inherits the Web Services Enhancements 3
    ''' client protocol, so configured WSE policy can apply to each call. Every operation has a
    ''' blocking form and an event-based async pair, and each posts one request object and reads one
    ''' reply object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIAAttendanceInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIAAttendanceInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        ''' <summary>
        ''' Callbacks are created lazily, one per operation, and reused across all later async calls
        ''' of that operation.
        ''' </summary>
        Private CreateAttendancesOperationCompleted As System.Threading.SendOrPostCallback

        Private QueryAttendancesOperationCompleted As System.Threading.SendOrPostCallback

        Private CancelAttendanceOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while the constructor's local-endpoint default is still in force. Any
        ''' explicit UseDefaultCredentials assignment, or a remote URL at construction, sets it
        ''' True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' This assignment runs the shadowing Url setter below, not the base property directly.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' For a localhost endpoint on port 1024 or above, default credentials are switched on.
            ' The shadowing setter marks the flag True, so the next line must set it back to False
            ' to leave the choice open. Swapping the two lines would keep default credentials
            ' after a later move to a remote URL.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting URL counts as decided, so later Url changes never alter the
                ' credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that leaving a local endpoint can undo the default credentials
        ''' the constructor turned on.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL was local, nobody set credentials
                ' explicitly, and the new URL is not local. Example: built with a localhost URL on
                ' port 8080, then pointed at a remote host, default credentials become False. If
                ' UseDefaultCredentials had been assigned in between, they stay as assigned.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller assignment, True or False, fixes the setting against later Url
                ' changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised on the async completion path only when at least one handler is attached.
        ''' </summary>
        Public Event CreateAttendancesCompleted As CreateAttendancesCompletedEventHandler

        Public Event QueryAttendancesCompleted As QueryAttendancesCompletedEventHandler

        Public Event CancelAttendanceCompleted As CancelAttendanceCompletedEventHandler

        ''' <summary>
        ''' Document/literal with bare parameters. The input object becomes the whole SOAP body
        ''' element with no operation wrapper, and the action string names the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CreateAttendances", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CreateAttendances(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CreateAttendances_Input As CreateAttendances_Input) As <System.Xml.Serialization.XmlElementAttribute("CreateAttendances_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CreateAttendances_Output
            ' Invoke serializes the input, posts it to Url and blocks until the reply arrives.
            ' SOAP faults and transport errors surface as exceptions rather than as a result
            ' array.
            Dim results() As Object = Me.Invoke("CreateAttendances", New Object() {CreateAttendances_Input})
            ' The reply body is the single element of the results array.
            Return CType(results(0),CreateAttendances_Output)
        End Function

        ''' <summary>
        ''' Overload without userState, so handlers receive Nothing as UserState and cannot tell
        ''' overlapping calls apart by state.
        ''' </summary>
        Public Overloads Sub CreateAttendancesAsync(ByVal CreateAttendances_Input As CreateAttendances_Input)
            Me.CreateAttendancesAsync(CreateAttendances_Input, Nothing)
        End Sub

        Public Overloads Sub CreateAttendancesAsync(ByVal CreateAttendances_Input As CreateAttendances_Input, ByVal userState As Object)
            ' The delegate is created on the first async call and cached for every later one.
            If (Me.CreateAttendancesOperationCompleted Is Nothing) Then
                Me.CreateAttendancesOperationCompleted = AddressOf Me.OnCreateAttendancesOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted back through the synchronization
            ' context that was current when this call started.
            Me.InvokeAsync("CreateAttendances", New Object() {CreateAttendances_Input}, Me.CreateAttendancesOperationCompleted, userState)
        End Sub

        Private Sub OnCreateAttendancesOperationCompleted(ByVal arg As Object)
            ' CreateAttendancesCompletedEvent is the hidden backing delegate of the event. When no
            ' handler is attached, the completion is dropped without building event arguments.
            If (Not (Me.CreateAttendancesCompletedEvent) Is Nothing) Then
                ' The framework always hands its InvokeCompletedEventArgs through the untyped
                ' callback argument, so this cast recovers it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateAttendancesCompleted(Me, New CreateAttendancesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryAttendances", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryAttendances(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryAttendances_Input As QueryAttendances_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryAttendances_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryAttendances_Output
            ' Blocks until the query reply is deserialized. Faults are thrown rather than
            ' returned.
            Dim results() As Object = Me.Invoke("QueryAttendances", New Object() {QueryAttendances_Input})
            Return CType(results(0),QueryAttendances_Output)
        End Function

        Public Overloads Sub QueryAttendancesAsync(ByVal QueryAttendances_Input As QueryAttendances_Input)
            Me.QueryAttendancesAsync(QueryAttendances_Input, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy-delegate and async pattern as CreateAttendancesAsync, for the query operation.
        ''' </summary>
        Public Overloads Sub QueryAttendancesAsync(ByVal QueryAttendances_Input As QueryAttendances_Input, ByVal userState As Object)
            If (Me.QueryAttendancesOperationCompleted Is Nothing) Then
                Me.QueryAttendancesOperationCompleted = AddressOf Me.OnQueryAttendancesOperationCompleted
            End If
            Me.InvokeAsync("QueryAttendances", New Object() {QueryAttendances_Input}, Me.QueryAttendancesOperationCompleted, userState)
        End Sub

        Private Sub OnQueryAttendancesOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler listens for query completion.
            If (Not (Me.QueryAttendancesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueryAttendancesCompleted(Me, New QueryAttendancesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CancelAttendance", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CancelAttendance(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CancelAttendance_Input As CancelAttendance_Input) As <System.Xml.Serialization.XmlElementAttribute("CancelAttendance_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CancelAttendance_Output
            ' Blocking cancel request whose reply body is element 0 of the returned array.
            Dim results() As Object = Me.Invoke("CancelAttendance", New Object() {CancelAttendance_Input})
            Return CType(results(0),CancelAttendance_Output)
        End Function

        Public Overloads Sub CancelAttendanceAsync(ByVal CancelAttendance_Input As CancelAttendance_Input)
            Me.CancelAttendanceAsync(CancelAttendance_Input, Nothing)
        End Sub

        ''' <summary>
        ''' Async cancel request. Completion is reported through CancelAttendanceCompleted with the
        ''' given userState.
        ''' </summary>
        Public Overloads Sub CancelAttendanceAsync(ByVal CancelAttendance_Input As CancelAttendance_Input, ByVal userState As Object)
            If (Me.CancelAttendanceOperationCompleted Is Nothing) Then
                Me.CancelAttendanceOperationCompleted = AddressOf Me.OnCancelAttendanceOperationCompleted
            End If
            Me.InvokeAsync("CancelAttendance", New Object() {CancelAttendance_Input}, Me.CancelAttendanceOperationCompleted, userState)
        End Sub

        Private Sub OnCancelAttendanceOperationCompleted(ByVal arg As Object)
            ' Raises the typed event only when a handler is attached. Otherwise the completion is
            ' dropped.
            If (Not (Me.CancelAttendanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelAttendanceCompleted(Me, New CancelAttendanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels a pending async call started with the same userState. That call then completes
        ''' with Cancelled set, so reading its Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Treats a URL as local only when its host is localhost, compared without regard to case,
        ''' and its port is 1024 or higher. Example: localhost on port 8080 gives True, localhost on
        ''' the default HTTP port 80 gives False, and any other host gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the String.Empty instance return False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for text that is not an absolute URI, so a
            ' malformed or relative endpoint setting fails here, inside the constructor or the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Request body for CreateAttendances. It holds the authorising person, the source system code,
    ''' the transaction id and the array of new attendance entries, written in member declaration
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CreateAttendances_Input

        Private authorisedPersonLastNameField As String

        Private authorisedPersonIdField As String

        ''' <summary>
        ''' Left as Nothing, the list element is omitted from the request. An empty array sends a
        ''' wrapper with no entries.
        ''' </summary>
        Private listOfNewAttendancesField() As NewAttendance

        Private sourceSystemCodeField As String

        Private authorisedPersonFirstNameField As String

        Private transactionIdField As String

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

        ''' <summary>
        ''' Each attendance becomes one child of the list wrapper. Nothing entries are not written
        ''' as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfNewAttendances() As NewAttendance()
            Get
                Return Me.listOfNewAttendancesField
            End Get
            Set
                Me.listOfNewAttendancesField = value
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

        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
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

End Namespace
