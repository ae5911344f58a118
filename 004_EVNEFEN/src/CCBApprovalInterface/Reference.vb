' Calls four operations of a remote SOAP service and defines XML-serializable classes that carry
' their message bodies. A caller fills an input object and either calls the blocking method, which
' passes it to the base Invoke and casts the first result to the output type, or an Async
' overload, which routes completion through a cached callback into a typed event. The endpoint is
' read from application settings, and a private flag ties Url to UseDefaultCredentials so a local
' endpoint's default credentials are dropped on moving to a remote one unless the caller set them.
' Optional dates are sent only when their Specified flag is true.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace CCBApprovalInterface
    
    ''' <summary>
    ''' Each public operation maps to a SOAP action in the binding named here. The WSE client
    ''' protocol base lets WS-* policy and security be applied to these calls, and through its base
    ''' chain it supplies the Invoke, InvokeAsync and CancelAsync used below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIACCBApprovalInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIACCBApprovalInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Callback delegates for the four async operations. Each is created on the first Async
        ''' call of its operation and then reused, so every later call passes the same delegate
        ''' object to InvokeAsync.
        ''' </summary>
        Private QueryCCBApprovalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateProfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFeesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePersonnelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller, or the constructor for a non-local endpoint, has settled
        ''' UseDefaultCredentials. While it is False, the Url setter may switch default credentials
        ''' off when the endpoint moves from a local address to a remote one.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings and decides the starting credential mode
        ''' from whether that endpoint is local.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigned through the shadowed Url property, so the credential check runs even here.
            ' No endpoint is stored yet, so the previous address cannot count as local and the
            ' reset branch does not fire.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' A local endpoint turns default credentials on. Example: a localhost URL on port 8080
            ' leaves UseDefaultCredentials True and the flag False, while the same host on port 80
            ' takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above, because that property's setter has just set
                ' the flag to True; clearing it again leaves this automatic choice open to the Url
                ' setter's reset.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote endpoint keeps the base default for credentials and marks the choice as
                ' settled, so later Url changes never touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that every assignment, including the constructor's, passes the
        ''' credential check before the address is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Resets credentials only when all three conditions hold: the current address is
                ' local, the caller never set UseDefaultCredentials, and the new address is not
                ' local. Example: after construction against localhost port 8080, assigning a
                ' remote host turns default credentials off. If the caller had first set
                ' UseDefaultCredentials True, the flag is True and the credentials stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to the base property rather than the shadowed one, so this automatic
                    ' change is not recorded as a caller choice and the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check reads the previous address from
                ' the base.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any caller assignment, True or False, is recorded as
        ''' explicit and is then protected from the Url setter's reset.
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
        ''' Each event is raised from the matching completion callback. It carries the raw results,
        ''' any error, the cancelled flag and the userState of the call that started it.
        ''' </summary>
        Public Event QueryCCBApprovalCompleted As QueryCCBApprovalCompletedEventHandler
        
        Public Event UpdateProfileCompleted As UpdateProfileCompletedEventHandler
        
        Public Event UpdateFeesCompleted As UpdateFeesCompletedEventHandler
        
        Public Event UpdatePersonnelCompleted As UpdatePersonnelCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal bare style makes the input object itself the SOAP body element, with no
        ''' wrapper named after the operation. The reply body element is read back as
        ''' QueryCCBApproval_Output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryCCBApproval", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryCCBApproval(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryCCBApproval_Input As QueryCCBApproval_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryCCBApproval_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryCCBApproval_Output
            ' The string must match this method's name, because Invoke looks up this method's SOAP
            ' attributes by that name. SOAP faults and transport failures surface as exceptions
            ' thrown from here rather than as a returned value.
            Dim results() As Object = Me.Invoke("QueryCCBApproval", New Object() {QueryCCBApproval_Input})
            ' With the bare style the reply holds a single body element, so the output object is
            ' the first and only entry in the results.
            Return CType(results(0),QueryCCBApproval_Output)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a call started through this overload is cancelled with
        ''' CancelAsync(Nothing).
        ''' </summary>
        Public Overloads Sub QueryCCBApprovalAsync(ByVal QueryCCBApproval_Input As QueryCCBApproval_Input)
            Me.QueryCCBApprovalAsync(QueryCCBApproval_Input, Nothing)
        End Sub
        
        Public Overloads Sub QueryCCBApprovalAsync(ByVal QueryCCBApproval_Input As QueryCCBApproval_Input, ByVal userState As Object)
            ' Created lazily and then kept, so the delegate handed to InvokeAsync is the same
            ' object on every call.
            If (Me.QueryCCBApprovalOperationCompleted Is Nothing) Then
                Me.QueryCCBApprovalOperationCompleted = AddressOf Me.OnQueryCCBApprovalOperationCompleted
            End If
            ' Returns at once. The base class sends the request and later calls the callback with
            ' the outcome and this userState attached.
            Me.InvokeAsync("QueryCCBApproval", New Object() {QueryCCBApproval_Input}, Me.QueryCCBApprovalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion arguments into the operation's typed event arguments.
        ''' </summary>
        Private Sub OnQueryCCBApprovalOperationCompleted(ByVal arg As Object)
            ' QueryCCBApprovalCompletedEvent is the hidden delegate field behind the event. When
            ' no handler is attached, the result is dropped silently, including any error.
            If (Not (Me.QueryCCBApprovalCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds
                ' for calls started by the method above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, next to the raw Results
                ' array.
                RaiseEvent QueryCCBApprovalCompleted(Me, New QueryCCBApprovalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same bare document/literal mapping as the query, so the UpdateProfile_Input
        ''' object forms the whole request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:UpdateProfile", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UpdateProfile(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal UpdateProfile_Input As UpdateProfile_Input) As <System.Xml.Serialization.XmlElementAttribute("UpdateProfile_Output", [Namespace]:="http://facsia.gov.au/interfaces")> UpdateProfile_Output
            ' Invoke serializes the argument, posts it to the current Url and blocks until the
            ' reply is read or the call fails.
            Dim results() As Object = Me.Invoke("UpdateProfile", New Object() {UpdateProfile_Input})
            Return CType(results(0),UpdateProfile_Output)
        End Function
        
        Public Overloads Sub UpdateProfileAsync(ByVal UpdateProfile_Input As UpdateProfile_Input)
            Me.UpdateProfileAsync(UpdateProfile_Input, Nothing)
        End Sub
        
        Public Overloads Sub UpdateProfileAsync(ByVal UpdateProfile_Input As UpdateProfile_Input, ByVal userState As Object)
            ' Uses the same lazy, reused callback as the query operation. It is held in its own
            ' field so that completions of different operations never cross.
            If (Me.UpdateProfileOperationCompleted Is Nothing) Then
                Me.UpdateProfileOperationCompleted = AddressOf Me.OnUpdateProfileOperationCompleted
            End If
            Me.InvokeAsync("UpdateProfile", New Object() {UpdateProfile_Input}, Me.UpdateProfileOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateProfileOperationCompleted(ByVal arg As Object)
            ' Checked before the cast, so a call with no subscribers costs only this test.
            If (Not (Me.UpdateProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateProfileCompleted(Me, New UpdateProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation follows the same blocking pattern: one input object goes out as the body,
        ''' and one output element comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:UpdateFees", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UpdateFees(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal UpdateFees_Input As UpdateFees_Input) As <System.Xml.Serialization.XmlElementAttribute("UpdateFees_Output", [Namespace]:="http://facsia.gov.au/interfaces")> UpdateFees_Output
            Dim results() As Object = Me.Invoke("UpdateFees", New Object() {UpdateFees_Input})
            Return CType(results(0),UpdateFees_Output)
        End Function
        
        Public Overloads Sub UpdateFeesAsync(ByVal UpdateFees_Input As UpdateFees_Input)
            Me.UpdateFeesAsync(UpdateFees_Input, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFeesAsync(ByVal UpdateFees_Input As UpdateFees_Input, ByVal userState As Object)
            If (Me.UpdateFeesOperationCompleted Is Nothing) Then
                Me.UpdateFeesOperationCompleted = AddressOf Me.OnUpdateFeesOperationCompleted
            End If
            ' Concurrent fee updates share one callback delegate, so the userState passed here is
            ' the only way handlers can tell their completions apart.
            Me.InvokeAsync("UpdateFees", New Object() {UpdateFees_Input}, Me.UpdateFeesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFeesOperationCompleted(ByVal arg As Object)
            ' Without a handler, a failed fee update is not reported anywhere.
            If (Not (Me.UpdateFeesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFeesCompleted(Me, New UpdateFeesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation follows the same pattern; the UpdatePersonnel_Input object is sent as the
        ''' entire request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:UpdatePersonnel", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UpdatePersonnel(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal UpdatePersonnel_Input As UpdatePersonnel_Input) As <System.Xml.Serialization.XmlElementAttribute("UpdatePersonnel_Output", [Namespace]:="http://facsia.gov.au/interfaces")> UpdatePersonnel_Output
            ' The result array comes from deserializing the single reply element, so index 0 is
            ' the only entry.
            Dim results() As Object = Me.Invoke("UpdatePersonnel", New Object() {UpdatePersonnel_Input})
            Return CType(results(0),UpdatePersonnel_Output)
        End Function
        
        Public Overloads Sub UpdatePersonnelAsync(ByVal UpdatePersonnel_Input As UpdatePersonnel_Input)
            Me.UpdatePersonnelAsync(UpdatePersonnel_Input, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePersonnelAsync(ByVal UpdatePersonnel_Input As UpdatePersonnel_Input, ByVal userState As Object)
            If (Me.UpdatePersonnelOperationCompleted Is Nothing) Then
                ' This field is cached separately from the other three operations' callback
                ' fields, so one operation's callback is never reused for another.
                Me.UpdatePersonnelOperationCompleted = AddressOf Me.OnUpdatePersonnelOperationCompleted
            End If
            Me.InvokeAsync("UpdatePersonnel", New Object() {UpdatePersonnel_Input}, Me.UpdatePersonnelOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePersonnelOperationCompleted(ByVal arg As Object)
            ' As with the other callbacks, the typed event is raised only when at least one
            ' handler is attached.
            If (Not (Me.UpdatePersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePersonnelCompleted(Me, New UpdatePersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base method only to forward to it. The pending call started with this same
        ''' userState then completes with Cancelled set, and raises its event if handlers exist.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when it parses as an absolute URI, its host text equals
        ''' localhost in any letter case, and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for text it cannot parse as an absolute URI.
            ' Such a value therefore fails here, whether it came through the constructor or the
            ' Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for the query operation. It is marked as an anonymous XML type, so its schema
    ''' type is declared inline inside the request element rather than as a named type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryCCBApproval_Input
        
        ''' <summary>
        ''' The Return options are plain strings sent as element text, so the service decides which
        ''' values it accepts. A property left as Nothing omits its element.
        ''' </summary>
        Private returnEndDatedPersonnelField As String
        
        Private pageNumberField As String
        
        Private returnProfileHistoryField As String
        
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private cCBApprovalIdField As String
        
        Private updatedByDEEWRSinceField As Date
        
        Private updatedByDEEWRSinceFieldSpecified As Boolean
        
        Private returnCarerDataField As String
        
        Private transactionIdField As String
        
        Public Property ReturnEndDatedPersonnel() As String
            Get
                Return Me.returnEndDatedPersonnelField
            End Get
            Set
                Me.returnEndDatedPersonnelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text because xs:integer has no size limit and the serializer maps it to String.
        ''' The caller supplies the digits, for example page 2 as the string 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        Public Property ReturnProfileHistory() As String
            Get
                Return Me.returnProfileHistoryField
            End Get
            Set
                Me.returnProfileHistoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same xs:integer-as-text mapping as PageNumber, so a page size of 50 is the
        ''' string 50.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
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
        
        ''' <summary>
        ''' Sent as a full xs:dateTime with the time included, since no DataType narrows it. A Date
        ''' can never be Nothing, so the flag below decides whether the element is sent at all.
        ''' </summary>
        Public Property UpdatedByDEEWRSince() As Date
            Get
                Return Me.updatedByDEEWRSinceField
            End Get
            Set
                Me.updatedByDEEWRSinceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is never written as an element. The serializer writes the date only while it
        ''' is True and sets it True when the date is read, so setting the date alone sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedByDEEWRSinceSpecified() As Boolean
            Get
                Return Me.updatedByDEEWRSinceFieldSpecified
            End Get
            Set
                Me.updatedByDEEWRSinceFieldSpecified = value
            End Set
        End Property
        
        Public Property ReturnCarerData() As String
            Get
                Return Me.returnCarerDataField
            End Get
            Set
                Me.returnCarerDataField = value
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
    ''' One personnel record as the service returns it. It has every field of UpdateAllPersonnel
    ''' plus five more: PersonnelRowId, Current, Status, CarerStatus and AuthorisationStatus. Its
    ''' XML type is named rather than anonymous.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateAllPersonnelResponse
        
        ''' <summary>
        ''' This field exists only in this reply shape. UpdateAllPersonnel has no such field, so the
        ''' value cannot be sent back through that class.
        ''' </summary>
        Private personnelRowIdField As String
        
        ''' <summary>
        ''' Each Date here has a Specified flag because a value type cannot be Nothing. If a reply
        ''' lacks the element, the date stays at Date.MinValue and its flag stays False.
        ''' </summary>
        Private doEField As Date
        
        Private doEFieldSpecified As Boolean
        
        Private currentField As String
        
        Private statusField As String
        
        Private sPPersonnelIdField As String
        
        Private cCMSPersonnelIdField As String
        
        Private nqaIdField As String
        
        Private relationshipField As String
        
        Private carerStatusField As String
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private lastNameField As String
        
        Private firstNameField As String
        
        Private titleField As String
        
        Private positionTypeField As String
        
        Private positionTitleField As String
        
        Private roleField As String
        
        Private dOBField As Date
        
        Private dOBFieldSpecified As Boolean
        
        Private emailAddressField As String
        
        Private qualification1Field As String
        
        Private qualification2Field As String
        
        Private qualification3Field As String
        
        Private qualificationOtherField As String
        
        Private isContactField As String
        
        Private isKeyPersonField As String
        
        Private isAuthorisedPersonField As String
        
        Private authorisationStatusField As String
        
        Private phoneNumberField As String
        
        Private carerCRNField As String
        
        Private addressField As Address
        
        Public Property PersonnelRowId() As String
            Get
                Return Me.personnelRowIdField
            End Get
            Set
                Me.personnelRowIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar part, in yyyy-MM-dd form, so any time of day held
        ''' here is lost on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DoE() As Date
            Get
                Return Me.doEField
            End Get
            Set
                Me.doEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read this before trusting DoE: when it is False, the reply had no such element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DoESpecified() As Boolean
            Get
                Return Me.doEFieldSpecified
            End Get
            Set
                Me.doEFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as strings with no parsing here, so comparisons must use the exact text the service
        ''' sends.
        ''' </summary>
        Public Property Current() As String
            Get
                Return Me.currentField
            End Get
            Set
                Me.currentField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property SPPersonnelId() As String
            Get
                Return Me.sPPersonnelIdField
            End Get
            Set
                Me.sPPersonnelIdField = value
            End Set
        End Property
        
        Public Property CCMSPersonnelId() As String
            Get
                Return Me.cCMSPersonnelIdField
            End Get
            Set
                Me.cCMSPersonnelIdField = value
            End Set
        End Property
        
        Public Property NqaId() As String
            Get
                Return Me.nqaIdField
            End Get
            Set
                Me.nqaIdField = value
            End Set
        End Property
        
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
            End Set
        End Property
        
        Public Property CarerStatus() As String
            Get
                Return Me.carerStatusField
            End Get
            Set
                Me.carerStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StartDate and EndDate are independent. Nothing here checks that EndDate comes later, and
        ''' EndDateSpecified False means the reply had no end date element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        Public Property PositionType() As String
            Get
                Return Me.positionTypeField
            End Get
            Set
                Me.positionTypeField = value
            End Set
        End Property
        
        Public Property PositionTitle() As String
            Get
                Return Me.positionTitleField
            End Get
            Set
                Me.positionTitleField = value
            End Set
        End Property
        
        Public Property Role() As String
            Get
                Return Me.roleField
            End Get
            Set
                Me.roleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same date-only mapping and Specified rule as DoE.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBSpecified() As Boolean
            Get
                Return Me.dOBFieldSpecified
            End Get
            Set
                Me.dOBFieldSpecified = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three numbered slots plus QualificationOther are separate elements, so this shape
        ''' cannot carry more than those four entries.
        ''' </summary>
        Public Property Qualification1() As String
            Get
                Return Me.qualification1Field
            End Get
            Set
                Me.qualification1Field = value
            End Set
        End Property
        
        Public Property Qualification2() As String
            Get
                Return Me.qualification2Field
            End Get
            Set
                Me.qualification2Field = value
            End Set
        End Property
        
        Public Property Qualification3() As String
            Get
                Return Me.qualification3Field
            End Get
            Set
                Me.qualification3Field = value
            End Set
        End Property
        
        Public Property QualificationOther() As String
            Get
                Return Me.qualificationOtherField
            End Get
            Set
                Me.qualificationOtherField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These marker fields are strings rather than Booleans, so whatever text arrives is kept
        ''' unchanged and no conversion can fail while reading.
        ''' </summary>
        Public Property IsContact() As String
            Get
                Return Me.isContactField
            End Get
            Set
                Me.isContactField = value
            End Set
        End Property
        
        Public Property IsKeyPerson() As String
            Get
                Return Me.isKeyPersonField
            End Get
            Set
                Me.isKeyPersonField = value
            End Set
        End Property
        
        Public Property IsAuthorisedPerson() As String
            Get
                Return Me.isAuthorisedPersonField
            End Get
            Set
                Me.isAuthorisedPersonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Present only in the reply; the request class has no matching property.
        ''' </summary>
        Public Property AuthorisationStatus() As String
            Get
                Return Me.authorisationStatusField
            End Get
            Set
                Me.authorisationStatusField = value
            End Set
        End Property
        
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property
        
        Public Property CarerCRN() As String
            Get
                Return Me.carerCRNField
            End Get
            Set
                Me.carerCRNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Refers to the shared Address type. When Nothing, no address element is written, and on
        ''' reading it stays Nothing if the reply has none.
        ''' </summary>
        Public Property Address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Address shared by both personnel classes. Every part is an optional string, so a Postcode
    ''' keeps any leading zeros.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Address
        
        Private buildingField As String
        
        Private streetField As String
        
        Private suburbField As String
        
        Private stateField As String
        
        Private postcodeField As String
        
        Public Property Building() As String
            Get
                Return Me.buildingField
            End Get
            Set
                Me.buildingField = value
            End Set
        End Property
        
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
        
        Public Property Suburb() As String
            Get
                Return Me.suburbField
            End Get
            Set
                Me.suburbField = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One personnel record as sent to the service. It has the fields of UpdateAllPersonnelResponse
    ''' minus the five reply-only ones, and the two classes share no base type, so copying a reply
    ''' into a request means copying each shared property by hand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateAllPersonnel
        
        ''' <summary>
        ''' DoE and each later Date need their Specified flag set to True, or the element is left
        ''' out of the request.
        ''' </summary>
        Private doEField As Date
        
        Private doEFieldSpecified As Boolean
        
        Private sPPersonnelIdField As String
        
        Private cCMSPersonnelIdField As String
        
        Private nqaIdField As String
        
        Private relationshipField As String
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private lastNameField As String
        
        Private firstNameField As String
        
        Private titleField As String
        
        Private positionTypeField As String
        
        Private positionTitleField As String
        
        Private roleField As String
        
        Private dOBField As Date
        
        Private dOBFieldSpecified As Boolean
        
        Private emailAddressField As String
        
        Private qualification1Field As String
        
        Private qualification2Field As String
        
        Private qualification3Field As String
        
        Private qualificationOtherField As String
        
        Private isContactField As String
        
        Private isKeyPersonField As String
        
        Private isAuthorisedPersonField As String
        
        Private phoneNumberField As String
        
        Private carerCRNField As String
        
        Private addressField As Address
        
        ''' <summary>
        ''' Date-only on the wire, as in the reply class, so a time of day set here is dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DoE() As Date
            Get
                Return Me.doEField
            End Get
            Set
                Me.doEField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DoESpecified() As Boolean
            Get
                Return Me.doEFieldSpecified
            End Get
            Set
                Me.doEFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Two identifier fields sit side by side, and this class sets no rule that either one must
        ''' be present.
        ''' </summary>
        Public Property SPPersonnelId() As String
            Get
                Return Me.sPPersonnelIdField
            End Get
            Set
                Me.sPPersonnelIdField = value
            End Set
        End Property
        
        Public Property CCMSPersonnelId() As String
            Get
                Return Me.cCMSPersonnelIdField
            End Get
            Set
                Me.cCMSPersonnelIdField = value
            End Set
        End Property
        
        Public Property NqaId() As String
            Get
                Return Me.nqaIdField
            End Get
            Set
                Me.nqaIdField = value
            End Set
        End Property
        
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaving EndDateSpecified False sends no end date element. Setting it True with an unset
        ''' date sends Date.MinValue's calendar day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        Public Property PositionType() As String
            Get
                Return Me.positionTypeField
            End Get
            Set
                Me.positionTypeField = value
            End Set
        End Property
        
        Public Property PositionTitle() As String
            Get
                Return Me.positionTitleField
            End Get
            Set
                Me.positionTitleField = value
            End Set
        End Property
        
        Public Property Role() As String
            Get
                Return Me.roleField
            End Get
            Set
                Me.roleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same pairing as the other dates: DOB is sent only when DOBSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBSpecified() As Boolean
            Get
                Return Me.dOBFieldSpecified
            End Get
            Set
                Me.dOBFieldSpecified = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        Public Property Qualification1() As String
            Get
                Return Me.qualification1Field
            End Get
            Set
                Me.qualification1Field = value
            End Set
        End Property
        
        Public Property Qualification2() As String
            Get
                Return Me.qualification2Field
            End Get
            Set
                Me.qualification2Field = value
            End Set
        End Property
        
        Public Property Qualification3() As String
            Get
                Return Me.qualification3Field
            End Get
            Set
                Me.qualification3Field = value
            End Set
        End Property
        
        Public Property QualificationOther() As String
            Get
                Return Me.qualificationOtherField
            End Get
            Set
                Me.qualificationOtherField = value
            End Set
        End Property
        
        Public Property IsContact() As String
            Get
                Return Me.isContactField
            End Get
            Set
                Me.isContactField = value
            End Set
        End Property
        
        Public Property IsKeyPerson() As String
            Get
                Return Me.isKeyPersonField
            End Get
            Set
                Me.isKeyPersonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as raw text, so the service's accepted values govern what belongs here.
        ''' </summary>
        Public Property IsAuthorisedPerson() As String
            Get
                Return Me.isAuthorisedPersonField
            End Get
            Set
                Me.isAuthorisedPersonField = value
            End Set
        End Property
        
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property
        
        Public Property CarerCRN() As String
            Get
                Return Me.carerCRNField
            End Get
            Set
                Me.carerCRNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Address class is shared with the reply type, so one Address object may be assigned
        ''' to both. The object is held by reference and not copied, so a later change to it shows
        ''' in both.
        ''' </summary>
        Public Property Address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
    End Class
    
End Namespace
