' Declares the SOAP body types for retrieving messages and for querying remittances and payments,
' together with a client proxy that sends the remittance and payment queries. A caller fills an
' input object with filters and paging values, then calls QueryRemittance or QueryPayments either
' blocking or through the Async overloads. The proxy has XmlSerializer write that object as a
' literal, bare SOAP body and returns an output object holding a return code, error and message
' text, a last-page marker and an array of Message or Payment rows. Optional Date and Decimal
' members travel with a Boolean XSpecified flag. The proxy also records whether credential use was
' chosen explicitly, so that moving away from a local endpoint turns off default credentials.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3
Imports System.Web.Services.Protocols

Namespace CCMSMessageInterface

    ''' <summary>
    ''' Request body for message retrieval, with filters for a date range, an updated-since time, an
    ''' approval id, a source system code, an only-new flag and paging. AnonymousType maps it to an
    ''' inline schema type, so the XML element name comes from the operation parameter rather than
    ''' the class name. A fresh instance has every Specified flag False and every string Nothing, so
    ''' it sends no filters at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class RetrieveMessages_Input

        ''' <summary>
        ''' Holds the end of the date window, but it reaches the XML only when endDateFieldSpecified
        ''' is True.
        ''' </summary>
        Private endDateField As Date

        ''' <summary>
        ''' A Date can never be Nothing, so this flag is the only way the serializer can tell "no
        ''' end date" apart from the default Date value.
        ''' </summary>
        Private endDateFieldSpecified As Boolean

        Private pageNumberField As String

        Private updatedSinceField As Date

        Private updatedSinceFieldSpecified As Boolean

        Private pageSizeField As String

        Private sourceSystemCodeField As String

        Private cCBApprovalIdField As String

        Private onlyNewMessagesField As String

        Private startDateField As Date

        Private startDateFieldSpecified As Boolean

        Private transactionIdField As String

        ''' <summary>
        ''' DataType date writes only the calendar part, so any time of day set here is dropped from
        ''' the request.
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

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. Set it True after assigning EndDate or
        ''' the element is left out. When reading, the serializer sets it True only if the element
        ''' was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer has no size limit, so the page number is carried as text. Any value put here
        ''' should be a plain integer literal, because the service reads it as a number.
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

        ''' <summary>
        ''' Unlike StartDate and EndDate there is no DataType here, so this is written as a full
        ''' xs:dateTime and its time of day is kept.
        ''' </summary>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be True for UpdatedSince to be sent; otherwise the updated-since filter is left out
        ''' even when a value was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Page size, carried as integer text like PageNumber. Together with PageNumber it selects
        ''' which slice of the results the reply holds.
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

        ''' <summary>
        ''' String members left as Nothing are not written at all, which differs from writing an
        ''' empty element.
        ''' </summary>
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
        ''' Kept as free text. Nothing here limits which values are accepted; the service decides.
        ''' </summary>
        Public Property OnlyNewMessages() As String
            Get
                Return Me.onlyNewMessagesField
            End Get
            Set
                Me.onlyNewMessagesField = value
            End Set
        End Property

        ''' <summary>
        ''' Start of the date window. Only the date part is written, and only when
        ''' StartDateSpecified is True.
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

        ''' <summary>
        ''' Leaving this False drops StartDate from the request even if StartDate holds a value.
        ''' </summary>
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
        ''' Sent as given. The output type has its own TransactionId member, which the caller can
        ''' read back.
        ''' </summary>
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
    ''' One message row inside the ListOfMessages array of a retrieval reply. It is a named schema
    ''' type rather than an anonymous one, because it is reused as the array item type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Message

        Private cCBApprovalIdField As String

        Private messageIdField As String

        ''' <summary>
        ''' After deserialization this holds the default Date whenever the element was missing, so
        ''' read generatedFieldSpecified before trusting it.
        ''' </summary>
        Private generatedField As Date

        ''' <summary>
        ''' Set True by the serializer only when a Generated element was present in the reply.
        ''' </summary>
        Private generatedFieldSpecified As Boolean

        Private sourceField As String

        Private sourceIdField As String

        Private typeField As String

        Private dateOfEffectField As Date

        Private dateOfEffectFieldSpecified As Boolean

        Private commentsField As String

        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property

        Public Property MessageId() As String
            Get
                Return Me.messageIdField
            End Get
            Set
                Me.messageIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Only a date is carried, so the time part of this value is midnight after a read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property Generated() As Date
            Get
                Return Me.generatedField
            End Get
            Set
                Me.generatedField = value
            End Set
        End Property

        ''' <summary>
        ''' Check this flag before using Generated; False means the reply had no generated date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GeneratedSpecified() As Boolean
            Get
                Return Me.generatedFieldSpecified
            End Get
            Set
                Me.generatedFieldSpecified = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
            End Set
        End Property

        Public Property SourceId() As String
            Get
                Return Me.sourceIdField
            End Get
            Set
                Me.sourceIdField = value
            End Set
        End Property

        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property

        ''' <summary>
        ''' The effective date, date-only on the wire, and meaningful only when
        ''' DateOfEffectSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateOfEffect() As Date
            Get
                Return Me.dateOfEffectField
            End Get
            Set
                Me.dateOfEffectField = value
            End Set
        End Property

        ''' <summary>
        ''' False after a read means the reply carried no effective date and DateOfEffect holds the
        ''' default value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateOfEffectSpecified() As Boolean
            Get
                Return Me.dateOfEffectFieldSpecified
            End Get
            Set
                Me.dateOfEffectFieldSpecified = value
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply body for message retrieval. It carries status fields and one page of Message rows, and
    ''' its TransactionId can be compared with the one in the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class RetrieveMessages_Output

        Private transactionIdField As String

        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        Private listOfMessagesField() As Message

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed xs:integer in the schema but kept as text. Parse it before comparing it
        ''' numerically, and expect Nothing if the element was absent.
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

        ''' <summary>
        ''' The last-page indicator is kept as raw text and nothing here interprets it. A loop that
        ''' advances PageNumber has to test it against the service's own convention to know when to
        ''' stop.
        ''' </summary>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a wrapper element holding one Message element per entry. IsNullable False
        ''' means Nothing entries are skipped rather than written as nil. After a read the array is
        ''' Nothing if the wrapper was missing, so guard against both Nothing and zero length.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfMessages() As Message()
            Get
                Return Me.listOfMessagesField
            End Get
            Set
                Me.listOfMessagesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Event data for a completed asynchronous message retrieval. It carries the raw result array
    ''' along with the error, cancellation and user-state values from the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetrieveMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly builds it. The results argument is the array the
        ''' SOAP invoke produced, and its slot 0 holds the reply object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' RaiseExceptionIfNecessary throws first when the call failed or was cancelled, so slot 0
        ''' is read only after a successful call. On failure the results array may not hold a reply.
        ''' </summary>
        Public ReadOnly Property Result() As RetrieveMessages_Output
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RetrieveMessages_Output)
            End Get
        End Property
    End Class
End Namespace

Namespace CCMSRemittanceInterface

    ''' <summary>
    ''' Client proxy for the remittance and payment query operations. Each operation has a blocking
    ''' method, two Async overloads and a private completion handler that turns the framework's
    ''' completion data into a typed event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIARemittanceInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIARemittanceInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        ''' <summary>
        ''' Created on the first QueryRemittanceAsync call and reused after that, so every call
        ''' shares one delegate instance.
        ''' </summary>
        Private QueryRemittanceOperationCompleted As System.Threading.SendOrPostCallback

        Private QueryPaymentsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once credential use is chosen by the caller, or once the constructor sees a
        ''' non-local URL. The Url setter reads it to decide whether to turn off default credentials
        ''' automatically.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The endpoint comes from application settings. For a local development endpoint the proxy
        ''' starts out sending the current Windows credentials without marking that as the caller's
        ''' choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter below. Because the flag is still False at this
            ' point, that setter's credential check also runs during construction.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' A local endpoint means localhost on port 1024 or higher; see
            ' IsLocalFileSystemWebService.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter called here sets the explicit flag to True, so the next line
                ' has to run after it to clear the flag. Otherwise default credentials would stay
                ' on even after the URL moves to a remote host.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the current credential setting counts as final, so a
                ' later URL change leaves credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows rather than Overrides, so this logic runs only when the proxy is referenced as
        ''' this type. Through a base-typed variable the base setter runs and the credential check
        ''' is skipped.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' For example, moving from localhost:8080 to a remote host with no explicit
                ' credential choice turns off default credentials, while moving from one localhost
                ' port to another leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the explicit flag stays False and a
                    ' later move back to a local URL is still handled automatically.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned only after the check, because the condition above has to see the old
                ' URL in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any set through this property counts as an explicit choice, and from then on the Url
        ''' setter no longer changes credentials.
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
        ''' Raised on the context captured by QueryRemittanceAsync. A caller who has not subscribed
        ''' never sees the reply.
        ''' </summary>
        Public Event QueryRemittanceCompleted As QueryRemittanceCompletedEventHandler

        Public Event QueryPaymentsCompleted As QueryPaymentsCompletedEventHandler

        ''' <summary>
        ''' Blocking call. With Bare parameter style the input object itself becomes the SOAP body
        ''' element, and the reply element is read back into QueryRemittance_Output. A SOAP fault
        ''' from the service surfaces as a SoapException instead of a return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryRemittance", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryRemittance(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryRemittance_Input As QueryRemittance_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryRemittance_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryRemittance_Output
            ' Invoke finds the SOAP action and serialization details from this method's attributes
            ' by name, so the string must match the method name exactly.
            Dim results() As Object = Me.Invoke("QueryRemittance", New Object() {QueryRemittance_Input})
            Return CType(results(0),QueryRemittance_Output)
        End Function

        ''' <summary>
        ''' Passes Nothing as the user state. Only one such call can be outstanding at a time, since
        ''' in-flight calls are told apart by their state object.
        ''' </summary>
        Public Overloads Sub QueryRemittanceAsync(ByVal QueryRemittance_Input As QueryRemittance_Input)
            Me.QueryRemittanceAsync(QueryRemittance_Input, Nothing)
        End Sub

        ''' <summary>
        ''' Returns without waiting. The user state identifies the call to CancelAsync and to the
        ''' completion event, and it must be unique among calls still in flight, or the base class
        ''' rejects the new call.
        ''' </summary>
        Public Overloads Sub QueryRemittanceAsync(ByVal QueryRemittance_Input As QueryRemittance_Input, ByVal userState As Object)
            If (Me.QueryRemittanceOperationCompleted Is Nothing) Then
                ' Created on first use only, so repeated calls do not allocate a new delegate each
                ' time.
                Me.QueryRemittanceOperationCompleted = AddressOf Me.OnQueryRemittanceOperationCompleted
            End If
            Me.InvokeAsync("QueryRemittance", New Object() {QueryRemittance_Input}, Me.QueryRemittanceOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs through the SendOrPostCallback on the synchronization context captured when the
        ''' call started, which for a UI caller is the UI thread.
        ''' </summary>
        Private Sub OnQueryRemittanceOperationCompleted(ByVal arg As Object)
            ' QueryRemittanceCompletedEvent is the delegate field Visual Basic declares behind the
            ' event. If nobody has subscribed the reply is discarded without being unpacked.
            If (Not (Me.QueryRemittanceCompletedEvent) Is Nothing) Then
                ' The framework always passes its completion data here as an Object, so it is cast
                ' back to read the results, error and cancellation state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Even failed or cancelled calls raise the event. Handlers should check Error and
                ' Cancelled, or read Result and let it throw.
                RaiseEvent QueryRemittanceCompleted(Me, New QueryRemittanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as QueryRemittance, but the input and reply use the QueryPayments element
        ''' names and types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryPayments", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryPayments(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryPayments_Input As QueryPayments_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryPayments_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryPayments_Output
            ' Must name this method exactly, for the same reason as the remittance call.
            Dim results() As Object = Me.Invoke("QueryPayments", New Object() {QueryPayments_Input})
            Return CType(results(0),QueryPayments_Output)
        End Function

        ''' <summary>
        ''' Uses Nothing as its state, so two of these calls cannot overlap.
        ''' </summary>
        Public Overloads Sub QueryPaymentsAsync(ByVal QueryPayments_Input As QueryPayments_Input)
            Me.QueryPaymentsAsync(QueryPayments_Input, Nothing)
        End Sub

        ''' <summary>
        ''' Shares InvokeAsync's rule that each outstanding call needs a distinct user state.
        ''' </summary>
        Public Overloads Sub QueryPaymentsAsync(ByVal QueryPayments_Input As QueryPayments_Input, ByVal userState As Object)
            If (Me.QueryPaymentsOperationCompleted Is Nothing) Then
                Me.QueryPaymentsOperationCompleted = AddressOf Me.OnQueryPaymentsOperationCompleted
            End If
            Me.InvokeAsync("QueryPayments", New Object() {QueryPayments_Input}, Me.QueryPaymentsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Unpacks and raises QueryPaymentsCompleted only when there is a handler; otherwise the
        ''' reply is dropped.
        ''' </summary>
        Private Sub OnQueryPaymentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueryPaymentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueryPaymentsCompleted(Me, New QueryPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending call whose user state matches. Its completion still fires with
        ''' Cancelled True, so reading Result on it throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or empty input returns False before parsing, so an unset URL never counts as
            ' local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException. That
            ' exception reaches the constructor or the Url setter that called this.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Ports below 1024, including the scheme default ports, fail this test even on
            ' localhost.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Request body for QueryRemittance. It filters by attendance, payment line item, enrolment,
    ''' approval id, clearing number and source system, within a paid-date window and an
    ''' updated-since time, and pages with PageNumber and PageSize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryRemittance_Input

        Private attendanceIdField As String

        Private paymentLineItemIdField As String

        Private enrolmentIdField As String

        ''' <summary>
        ''' Upper end of the paid-date window, sent date-only and only when datePaidToFieldSpecified
        ''' is True.
        ''' </summary>
        Private datePaidToField As Date

        ''' <summary>
        ''' Left False, this drops the upper date bound from the request whatever DatePaidTo holds.
        ''' </summary>
        Private datePaidToFieldSpecified As Boolean

        Private pageNumberField As String

        Private updatedSinceField As Date

        Private updatedSinceFieldSpecified As Boolean

        Private pageSizeField As String

        Private sourceSystemCodeField As String

        Private cCBApprovalIdField As String

        Private datePaidFromField As Date

        Private datePaidFromFieldSpecified As Boolean

        Private clearingNumberField As String

        Private transactionIdField As String

        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
            End Set
        End Property

        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
            End Set
        End Property

        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The time of day is not sent; only the date part reaches the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DatePaidTo() As Date
            Get
                Return Me.datePaidToField
            End Get
            Set
                Me.datePaidToField = value
            End Set
        End Property

        ''' <summary>
        ''' Set this True in the same step as DatePaidTo, or the bound is silently left out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidToSpecified() As Boolean
            Get
                Return Me.datePaidToFieldSpecified
            End Get
            Set
                Me.datePaidToFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The page number goes as integer text; pass a plain integer string.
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

        ''' <summary>
        ''' No DataType, so this is sent as a full dateTime including the time of day.
        ''' </summary>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property

        ''' <summary>
        ''' Required for UpdatedSince to be sent at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Page size as integer text; together with PageNumber it picks the slice of payments
        ''' returned.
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
        ''' Lower end of the paid-date window, date-only.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DatePaidFrom() As Date
            Get
                Return Me.datePaidFromField
            End Get
            Set
                Me.datePaidFromField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be True for DatePaidFrom to appear in the request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidFromSpecified() As Boolean
            Get
                Return Me.datePaidFromFieldSpecified
            End Get
            Set
                Me.datePaidFromFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when not Nothing; an empty string is still written as an empty element.
        ''' </summary>
        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent unchanged; the reply type has its own TransactionId member.
        ''' </summary>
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
    ''' One payment line returned by either query. Amounts are Decimal, so values keep exact decimal
    ''' digits. The GST-inclusive and GST-exclusive amounts are separate members, and nothing here
    ''' checks them against each other or against GSTCode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Payment

        Private gSTCodeField As String

        ''' <summary>
        ''' After a read this is zero if the element was missing; gSTInclusiveAmountFieldSpecified
        ''' tells a real zero apart from an absent amount.
        ''' </summary>
        Private gSTInclusiveAmountField As Decimal

        ''' <summary>
        ''' Set by the serializer only when the amount element was present.
        ''' </summary>
        Private gSTInclusiveAmountFieldSpecified As Boolean

        Private paymentLineItemIdField As String

        Private cCBApprovalIdField As String

        Private gSTExclusiveAmountField As Decimal

        Private gSTExclusiveAmountFieldSpecified As Boolean

        Private attendanceIdField As String

        Private datePaidField As Date

        Private datePaidFieldSpecified As Boolean

        Private enrolmentIdField As String

        Private payeeIdField As String

        Private financialYearField As String

        Private clearingNumberField As String

        Private invoiceNumberField As String

        Private offsetIndicatorField As String

        Private paymentOrRefundField As String

        Private organisationInvoiceNumberField As String

        Private processingDateField As Date

        Private processingDateFieldSpecified As Boolean

        Private paymentTypeField As String

        Private remittanceDescriptionField As String

        Private caseIdField As String

        Private caseClaimIdField As String

        Private entitlementAdjustmentIdField As String

        Private activityIdField As String

        Public Property GSTCode() As String
            Get
                Return Me.gSTCodeField
            End Get
            Set
                Me.gSTCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Carries the value as the serializer's decimal type; read it only when
        ''' GSTInclusiveAmountSpecified is True.
        ''' </summary>
        Public Property GSTInclusiveAmount() As Decimal
            Get
                Return Me.gSTInclusiveAmountField
            End Get
            Set
                Me.gSTInclusiveAmountField = value
            End Set
        End Property

        ''' <summary>
        ''' False means the reply had no inclusive amount, not that the amount was zero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTInclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTInclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTInclusiveAmountFieldSpecified = value
            End Set
        End Property

        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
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
        ''' Read together with GSTExclusiveAmountSpecified; a missing element leaves this at zero.
        ''' </summary>
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                Me.gSTExclusiveAmountField = value
            End Set
        End Property

        ''' <summary>
        ''' The flag that tells whether the exclusive amount was present in the reply.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTExclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTExclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTExclusiveAmountFieldSpecified = value
            End Set
        End Property

        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Date-only on the wire, so the time part is midnight after a read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DatePaid() As Date
            Get
                Return Me.datePaidField
            End Get
            Set
                Me.datePaidField = value
            End Set
        End Property

        ''' <summary>
        ''' Check this before using DatePaid; False means no paid date was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidSpecified() As Boolean
            Get
                Return Me.datePaidFieldSpecified
            End Get
            Set
                Me.datePaidFieldSpecified = value
            End Set
        End Property

        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
            End Set
        End Property

        Public Property PayeeId() As String
            Get
                Return Me.payeeIdField
            End Get
            Set
                Me.payeeIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as text with no parsing or range check here.
        ''' </summary>
        Public Property FinancialYear() As String
            Get
                Return Me.financialYearField
            End Get
            Set
                Me.financialYearField = value
            End Set
        End Property

        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
            End Set
        End Property

        Public Property InvoiceNumber() As String
            Get
                Return Me.invoiceNumberField
            End Get
            Set
                Me.invoiceNumberField = value
            End Set
        End Property

        Public Property OffsetIndicator() As String
            Get
                Return Me.offsetIndicatorField
            End Get
            Set
                Me.offsetIndicatorField = value
            End Set
        End Property

        Public Property PaymentOrRefund() As String
            Get
                Return Me.paymentOrRefundField
            End Get
            Set
                Me.paymentOrRefundField = value
            End Set
        End Property

        Public Property OrganisationInvoiceNumber() As String
            Get
                Return Me.organisationInvoiceNumberField
            End Get
            Set
                Me.organisationInvoiceNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other dates in this type this is a full dateTime, so the time of day is
        ''' preserved.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="dateTime")>  _
        Public Property ProcessingDate() As Date
            Get
                Return Me.processingDateField
            End Get
            Set
                Me.processingDateField = value
            End Set
        End Property

        ''' <summary>
        ''' Set by the serializer when ProcessingDate was present; otherwise ProcessingDate holds
        ''' the default Date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProcessingDateSpecified() As Boolean
            Get
                Return Me.processingDateFieldSpecified
            End Get
            Set
                Me.processingDateFieldSpecified = value
            End Set
        End Property

        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property

        Public Property RemittanceDescription() As String
            Get
                Return Me.remittanceDescriptionField
            End Get
            Set
                Me.remittanceDescriptionField = value
            End Set
        End Property

        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
            End Set
        End Property

        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
            End Set
        End Property

        Public Property EntitlementAdjustmentId() As String
            Get
                Return Me.entitlementAdjustmentIdField
            End Get
            Set
                Me.entitlementAdjustmentIdField = value
            End Set
        End Property

        Public Property ActivityId() As String
            Get
                Return Me.activityIdField
            End Get
            Set
                Me.activityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply body for QueryRemittance. It has the same shape as QueryPayments_Output but is a
    ''' separate class, so the two cannot be assigned to each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryRemittance_Output

        Private transactionIdField As String

        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        Private listOfPaymentsField() As Payment

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Return code as integer text; parse it before any numeric comparison.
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

        ''' <summary>
        ''' Raw text; this type gives no meaning to its values, so paging code must follow the
        ''' service's convention.
        ''' </summary>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property

        ''' <summary>
        ''' A wrapper element of Payment entries with Nothing entries skipped. After a read it is
        ''' Nothing if the wrapper was missing, so handle both Nothing and an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
            Get
                Return Me.listOfPaymentsField
            End Get
            Set
                Me.listOfPaymentsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request body for QueryPayments. It has the same members as QueryRemittance_Input but is a
    ''' distinct type, so a request built for one query has to be copied member by member to reuse
    ''' it for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryPayments_Input

        Private attendanceIdField As String

        Private paymentLineItemIdField As String

        Private enrolmentIdField As String

        ''' <summary>
        ''' Upper paid-date bound, sent date-only and only when its Specified flag is True.
        ''' </summary>
        Private datePaidToField As Date

        ''' <summary>
        ''' Stays False until set, which keeps DatePaidTo out of the request.
        ''' </summary>
        Private datePaidToFieldSpecified As Boolean

        Private pageNumberField As String

        ''' <summary>
        ''' Sent as a full dateTime when updatedSinceFieldSpecified is True.
        ''' </summary>
        Private updatedSinceField As Date

        Private updatedSinceFieldSpecified As Boolean

        Private pageSizeField As String

        Private sourceSystemCodeField As String

        Private cCBApprovalIdField As String

        ''' <summary>
        ''' Lower paid-date bound; needs datePaidFromFieldSpecified to be sent.
        ''' </summary>
        Private datePaidFromField As Date

        ''' <summary>
        ''' Default False, so a new request has no lower date bound.
        ''' </summary>
        Private datePaidFromFieldSpecified As Boolean

        Private clearingNumberField As String

        Private transactionIdField As String

        Public Property AttendanceId() As String
            Get
                Return Me.attendanceIdField
            End Get
            Set
                Me.attendanceIdField = value
            End Set
        End Property

        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
            End Set
        End Property

        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DatePaidTo() As Date
            Get
                Return Me.datePaidToField
            End Get
            Set
                Me.datePaidToField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidToSpecified() As Boolean
            Get
                Return Me.datePaidToFieldSpecified
            End Get
            Set
                Me.datePaidToFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Integer text; for example "2" requests the second page at the current PageSize.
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

        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property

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

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DatePaidFrom() As Date
            Get
                Return Me.datePaidFromField
            End Get
            Set
                Me.datePaidFromField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidFromSpecified() As Boolean
            Get
                Return Me.datePaidFromFieldSpecified
            End Get
            Set
                Me.datePaidFromFieldSpecified = value
            End Set
        End Property

        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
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
    ''' Reply body for QueryPayments, holding status fields and one page of Payment rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryPayments_Output

        Private transactionIdField As String

        Private returnCodeField As String

        Private returnErrorField As String

        Private returnMessageField As String

        Private lastPageField As String

        Private listOfPaymentsField() As Payment

        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer text that may be Nothing if the reply omitted it.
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

        ''' <summary>
        ''' Left uninterpreted here; compare it with the service's convention to stop paging.
        ''' </summary>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property

        ''' <summary>
        ''' Payment entries inside a wrapper element. Expect Nothing when the wrapper is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
            Get
                Return Me.listOfPaymentsField
            End Get
            Set
                Me.listOfPaymentsField = value
            End Set
        End Property
    End Class

End Namespace
