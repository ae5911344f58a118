' Holds SOAP client types for two service contracts: XML-serializable request and response classes
' for enrolment operations, typed completion arguments for asynchronous enrolment calls, and a
' client proxy for case-claim operations. Each proxy operation can run synchronously or
' asynchronously. A synchronous call serializes its one input object into a document/literal bare
' message with Invoke and casts the first returned object to the output type. An asynchronous call
' starts with InvokeAsync, and a private callback later wraps the InvokeCompletedEventArgs in a
' typed argument object and raises the matching event. The proxy's Url and UseDefaultCredentials
' properties share one flag, which decides whether moving off a localhost address turns default
' credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSEnrolmentInterface
    
    ''' <summary>
    ''' Response body for a create-enrolment call, mapped by XmlSerializer to an inline element type
    ''' in the interfaces namespace rather than a named schema type; every member is a plain
    ''' field-backed property, so the class does no validation of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CreateEnrolment_Output
        
        ''' <summary>
        ''' Echoes the caller's transaction identifier; kept as free text with no format check here.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' Declared String although the XML element is typed integer, so callers must parse it
        ''' before any numeric comparison.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Holds the returned Enrolment element; stays Nothing when the response omits it, so
        ''' readers should test it before use.
        ''' </summary>
        Private enrolmentField As Enrolment
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                ' Returns the numeric code exactly as the XML text supplied it; no conversion to a
                ' number happens here.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Enrolment() As Enrolment
            Get
                Return Me.enrolmentField
            End Get
            Set
                Me.enrolmentField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryEnrolments_Input
        
        ''' <summary>
        ''' All query criteria below are optional to the serializer: reference-type fields left as
        ''' Nothing are left out of the request, and each Date criterion has a Boolean companion
        ''' that controls whether it is sent.
        ''' </summary>
        Private endDateEmptyField As String
        
        Private serviceProviderEnrolmentReferenceField As String
        
        ''' <summary>
        ''' Integer-typed in the schema but held as text; a non-numeric value is not rejected here.
        ''' </summary>
        Private pageNumberField As String
        
        Private statusField As String
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing, so on its own this field would always be
        ''' written; updatedSinceFieldSpecified decides whether it is.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' Companion flag read by XmlSerializer through UpdatedSinceSpecified: when False, the
        ''' UpdatedSince element is left out of the request, and when the element is present on
        ''' deserialization, the serializer sets this flag to True.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Its property carries DataType date, so only the calendar date is sent and any time of
        ''' day on the value is dropped.
        ''' </summary>
        Private startDateFromField As Date
        
        Private startDateFromFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike the start and end date criteria, this one and updatedSinceField have no DataType
        ''' override, so they serialize as full date-time values including the time and offset.
        ''' </summary>
        Private eligibilityUpdatedSinceField As Date
        
        Private eligibilityUpdatedSinceFieldSpecified As Boolean
        
        Private endDateFromField As Date
        
        Private endDateFromFieldSpecified As Boolean
        
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private typeField As String
        
        Private returnPaymentsField As String
        
        Private cCBApprovalIdField As String
        
        Private startDateToField As Date
        
        Private startDateToFieldSpecified As Boolean
        
        Private endDateToField As Date
        
        Private endDateToFieldSpecified As Boolean
        
        Private fACSIAEnrolmentIdField As String
        
        Private transactionIdField As String
        
        '''<remarks/>
        Public Property EndDateEmpty() As String
            Get
                Return Me.endDateEmptyField
            End Get
            Set
                Me.endDateEmptyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Return Me.serviceProviderEnrolmentReferenceField
            End Get
            Set
                Me.serviceProviderEnrolmentReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdatedSince() As Date
            Get
                ' The default value Date.MinValue is returned when nothing was set; check
                ' UpdatedSinceSpecified to tell an unset value from a real one.
                Return Me.updatedSinceField
            End Get
            Set
                ' Setting the date does not set its Specified flag; callers must also set
                ' UpdatedSinceSpecified to True or the value is never sent.
                Me.updatedSinceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; XmlSerializer reads it by the
                ' PropertyNameSpecified naming convention.
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDateFrom() As Date
            Get
                Return Me.startDateFromField
            End Get
            Set
                ' As with every Date criterion here, assigning a value alone is not enough:
                ' StartDateFromSpecified must also be True.
                Me.startDateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateFromSpecified() As Boolean
            Get
                Return Me.startDateFromFieldSpecified
            End Get
            Set
                ' Turning this flag off suppresses the element without clearing the stored date,
                ' so a later True sends the old value again.
                Me.startDateFromFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EligibilityUpdatedSince() As Date
            Get
                Return Me.eligibilityUpdatedSinceField
            End Get
            Set
                Me.eligibilityUpdatedSinceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EligibilityUpdatedSinceSpecified() As Boolean
            Get
                Return Me.eligibilityUpdatedSinceFieldSpecified
            End Get
            Set
                ' Pairs with EligibilityUpdatedSince; the same rule as the other Specified flags
                ' applies.
                Me.eligibilityUpdatedSinceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDateFrom() As Date
            Get
                Return Me.endDateFromField
            End Get
            Set
                Me.endDateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateFromSpecified() As Boolean
            Get
                Return Me.endDateFromFieldSpecified
            End Get
            Set
                ' Pairs with EndDateFrom; when it is False, the EndDateFrom element is omitted
                ' even if a date was assigned.
                Me.endDateFromFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                ' Text carrying an integer; no range or positivity check is made before sending.
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnPayments() As String
            Get
                Return Me.returnPaymentsField
            End Get
            Set
                Me.returnPaymentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDateTo() As Date
            Get
                Return Me.startDateToField
            End Get
            Set
                ' Together with StartDateFrom this gives a start-date range; the class does not
                ' check that From is not later than To.
                Me.startDateToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateToSpecified() As Boolean
            Get
                Return Me.startDateToFieldSpecified
            End Get
            Set
                ' Pairs with StartDateTo; leave it False to send an open-ended range.
                Me.startDateToFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDateTo() As Date
            Get
                Return Me.endDateToField
            End Get
            Set
                Me.endDateToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateToSpecified() As Boolean
            Get
                Return Me.endDateToFieldSpecified
            End Get
            Set
                ' Pairs with EndDateTo; the same rule as the other Specified flags applies.
                Me.endDateToFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FACSIAEnrolmentId() As String
            Get
                Return Me.fACSIAEnrolmentIdField
            End Get
            Set
                Me.fACSIAEnrolmentIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                ' Supplied by the caller and echoed back on the matching output object's
                ' TransactionId.
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryEnrolments_Output
        
        ''' <summary>
        ''' Response body for a query-enrolments call; it carries the same four status fields as
        ''' CreateEnrolment_Output, plus a page marker and a list.
        ''' </summary>
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Kept as free text rather than a Boolean, so callers compare its string content
        ''' themselves.
        ''' </summary>
        Private lastPageField As String
        
        ''' <summary>
        ''' Serialized as a wrapper element that holds one child per Enrolment; IsNullable False on
        ''' the item attribute means Nothing entries are skipped instead of being written as nil
        ''' elements.
        ''' </summary>
        Private listOfEnrolmentsField() As Enrolment
        
        '''<remarks/>
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                ' Integer-typed in the schema, returned as text; parse it before a numeric
                ' comparison.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                ' Can be Nothing when the response has no list element, so check for Nothing
                ' before looping over it.
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FormaliseEnrolmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array from the finished invocation; only index 0, the deserialized response
        ''' body, is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build the arguments; exception, cancelled and
        ''' userState go to AsyncCompletedEventArgs, which Result relies on.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FormaliseEnrolment_Output
            Get
                ' Throws before any cast if the call failed (the stored error, wrapped in a
                ' TargetInvocationException) or was cancelled (InvalidOperationException), so a
                ' handler must check Error and Cancelled first or be ready to catch.
                Me.RaiseExceptionIfNecessary
                ' Safe to index only because a successful invocation returns one result per
                ' output; the cast fails if the object is not the expected response type.
                Return CType(Me.results(0),FormaliseEnrolment_Output)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateEnrolmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as the other completion arguments: base state first, then the raw results
        ''' kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UpdateEnrolment_Output
            Get
                ' Failures and cancellation surface here, on first read of Result, not when the
                ' event is raised.
                Me.RaiseExceptionIfNecessary
                ' Takes the single response object and casts it to UpdateEnrolment_Output.
                Return CType(Me.results(0),UpdateEnrolment_Output)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelEnrolmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CancelEnrolment_Output
            Get
                ' Reading Result after a cancelled call throws instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' Returns the first result cast to CancelEnrolment_Output.
                Return CType(Me.results(0),CancelEnrolment_Output)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateEnrolmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CreateEnrolment_Output
            Get
                ' Check Error before reading Result to avoid the exception thrown here.
                Me.RaiseExceptionIfNecessary
                ' Returns the first result cast to CreateEnrolment_Output; its ReturnCode is still
                ' text and needs parsing.
                Return CType(Me.results(0),CreateEnrolment_Output)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryEnrolmentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As QueryEnrolments_Output
            Get
                ' Throws for a failed or cancelled query; otherwise it falls through to the cast.
                Me.RaiseExceptionIfNecessary
                ' Returns the first result cast to QueryEnrolments_Output, whose ListOfEnrolments
                ' may be Nothing.
                Return CType(Me.results(0),QueryEnrolments_Output)
            End Get
        End Property
    End Class
End Namespace

Namespace CCMSISSCaseClaimInterface
    
    ''' <summary>
    ''' Client proxy for the case-claim interface built on WebServicesClientProtocol; every
    ''' operation takes one input object, sends it bare in the interfaces namespace and returns one
    ''' output object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIACaseClaimInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIACaseClaimInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Delegates handed to InvokeAsync as completion callbacks; each is created on the first
        ''' async call of its operation and reused after that.
        ''' </summary>
        Private QueryISInnovativeSolutionsCaseClaimOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateISCaseClaimOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QueryISCaseClaimOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelISCaseClaimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the current UseDefaultCredentials value was chosen by a caller, so the
        ''' Url setter only undoes values that the constructor set for a localhost address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowing Url property below, not straight to the base, so its
            ' credential rule applies from the start.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' A localhost address on port 1024 or higher turns default credentials on
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowing setter, which marks the value as explicit; the next
                ' line must come after it to mark it automatic again.
                Me.UseDefaultCredentials = true
                ' With the flag False, a later Url change to a non-local address switches default
                ' credentials back off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address, the credential setting counts as explicit, so later Url
                ' changes never touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving from a localhost address to a remote one can also
        ''' reset credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three must hold: the current address is local, credentials were turned on
                ' automatically, and the new address is not local. For example, a localhost
                ' address on port 8080 changed to a remote host turns credentials off, while a
                ' change to another local port leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Set on the base so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored after the check, because the check compares the old
                ' address with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any caller assignment marks the setting as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From now on the Url setter leaves credentials as the caller set them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event QueryISInnovativeSolutionsCaseClaimCompleted As QueryISInnovativeSolutionsCaseClaimCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateISCaseClaimCompleted As CreateISCaseClaimCompletedEventHandler
        
        '''<remarks/>
        Public Event QueryISCaseClaimCompleted As QueryISCaseClaimCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelISCaseClaimCompleted As CancelISCaseClaimCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryISInnovativeSolutionsCaseClaim", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryISInnovativeSolutionsCaseClaim(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryISInnovativeSolutionsCaseClaim_Input As QueryISInnovativeSolutionsCaseClaim_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryISInnovativeSolutionsCaseClaim_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryISInnovativeSolutionsCaseClaim_Output
            ' Invoke runs the call on the current thread, passing the input as the only parameter;
            ' SOAP faults and transport errors are thrown from here.
            Dim results() As Object = Me.Invoke("QueryISInnovativeSolutionsCaseClaim", New Object() {QueryISInnovativeSolutionsCaseClaim_Input})
            ' Index 0 is the deserialized response element, cast to the declared output type.
            Return CType(results(0),QueryISInnovativeSolutionsCaseClaim_Output)
        End Function
        
        '''<remarks/>
        Public Overloads Sub QueryISInnovativeSolutionsCaseClaimAsync(ByVal QueryISInnovativeSolutionsCaseClaim_Input As QueryISInnovativeSolutionsCaseClaim_Input)
            ' Passes a Nothing user state, which gives no way to cancel this particular call
            ' through CancelAsync.
            Me.QueryISInnovativeSolutionsCaseClaimAsync(QueryISInnovativeSolutionsCaseClaim_Input, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub QueryISInnovativeSolutionsCaseClaimAsync(ByVal QueryISInnovativeSolutionsCaseClaim_Input As QueryISInnovativeSolutionsCaseClaim_Input, ByVal userState As Object)
            ' Creates the callback delegate only on first use; later calls reuse it.
            If (Me.QueryISInnovativeSolutionsCaseClaimOperationCompleted Is Nothing) Then
                Me.QueryISInnovativeSolutionsCaseClaimOperationCompleted = AddressOf Me.OnQueryISInnovativeSolutionsCaseClaimOperationCompleted
            End If
            ' Returns at once; the delegate runs when the call finishes, posted through the
            ' synchronization context captured for the operation, and userState travels through
            ' unchanged.
            Me.InvokeAsync("QueryISInnovativeSolutionsCaseClaim", New Object() {QueryISInnovativeSolutionsCaseClaim_Input}, Me.QueryISInnovativeSolutionsCaseClaimOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the async query; it turns the untyped argument into the typed
        ''' event.
        ''' </summary>
        Private Sub OnQueryISInnovativeSolutionsCaseClaimOperationCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing field; when nothing is subscribed, the result is
            ' discarded without being examined.
            If (Not (Me.QueryISInnovativeSolutionsCaseClaimCompletedEvent) Is Nothing) Then
                ' The framework always passes InvokeCompletedEventArgs here, so the cast recovers
                ' Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors are not thrown here; they travel inside the arguments and surface when a
                ' handler reads Result.
                RaiseEvent QueryISInnovativeSolutionsCaseClaimCompleted(Me, New QueryISInnovativeSolutionsCaseClaimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CreateISCaseClaim", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CreateISCaseClaim(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CreateISCaseClaim_Input As CreateISCaseClaim_Input) As <System.Xml.Serialization.XmlElementAttribute("CreateISCaseClaim_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CreateISCaseClaim_Output
            ' Synchronous create: it blocks until the response arrives and throws on a fault.
            Dim results() As Object = Me.Invoke("CreateISCaseClaim", New Object() {CreateISCaseClaim_Input})
            Return CType(results(0),CreateISCaseClaim_Output)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateISCaseClaimAsync(ByVal CreateISCaseClaim_Input As CreateISCaseClaim_Input)
            ' Shortcut with a Nothing user state.
            Me.CreateISCaseClaimAsync(CreateISCaseClaim_Input, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateISCaseClaimAsync(ByVal CreateISCaseClaim_Input As CreateISCaseClaim_Input, ByVal userState As Object)
            ' Lazily creates the shared completion delegate.
            If (Me.CreateISCaseClaimOperationCompleted Is Nothing) Then
                Me.CreateISCaseClaimOperationCompleted = AddressOf Me.OnCreateISCaseClaimOperationCompleted
            End If
            ' Starts the call in the background; the result arrives only through
            ' CreateISCaseClaimCompleted.
            Me.InvokeAsync("CreateISCaseClaim", New Object() {CreateISCaseClaim_Input}, Me.CreateISCaseClaimOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateISCaseClaimOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached.
            If (Not (Me.CreateISCaseClaimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome so that handlers get a typed Result that throws if the call
                ' failed.
                RaiseEvent CreateISCaseClaimCompleted(Me, New CreateISCaseClaimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryISCaseClaim", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryISCaseClaim(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryISCaseClaim_Input As QueryISCaseClaim_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryISCaseClaim_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryISCaseClaim_Output
            ' Synchronous query: it blocks and throws on a fault.
            Dim results() As Object = Me.Invoke("QueryISCaseClaim", New Object() {QueryISCaseClaim_Input})
            Return CType(results(0),QueryISCaseClaim_Output)
        End Function
        
        '''<remarks/>
        Public Overloads Sub QueryISCaseClaimAsync(ByVal QueryISCaseClaim_Input As QueryISCaseClaim_Input)
            ' Shortcut with a Nothing user state.
            Me.QueryISCaseClaimAsync(QueryISCaseClaim_Input, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub QueryISCaseClaimAsync(ByVal QueryISCaseClaim_Input As QueryISCaseClaim_Input, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.QueryISCaseClaimOperationCompleted Is Nothing) Then
                Me.QueryISCaseClaimOperationCompleted = AddressOf Me.OnQueryISCaseClaimOperationCompleted
            End If
            ' Background query; the outcome arrives through QueryISCaseClaimCompleted.
            Me.InvokeAsync("QueryISCaseClaim", New Object() {QueryISCaseClaim_Input}, Me.QueryISCaseClaimOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueryISCaseClaimOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.QueryISCaseClaimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the error and cancelled state along instead of throwing them on the
                ' callback thread.
                RaiseEvent QueryISCaseClaimCompleted(Me, New QueryISCaseClaimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:CancelISCaseClaim", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CancelISCaseClaim(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal CancelISCaseClaim_Input As CancelISCaseClaim_Input) As <System.Xml.Serialization.XmlElementAttribute("CancelISCaseClaim_Output", [Namespace]:="http://facsia.gov.au/interfaces")> CancelISCaseClaim_Output
            ' Synchronous cancel-claim request; it blocks and throws on a fault.
            Dim results() As Object = Me.Invoke("CancelISCaseClaim", New Object() {CancelISCaseClaim_Input})
            Return CType(results(0),CancelISCaseClaim_Output)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelISCaseClaimAsync(ByVal CancelISCaseClaim_Input As CancelISCaseClaim_Input)
            ' Shortcut with a Nothing user state.
            Me.CancelISCaseClaimAsync(CancelISCaseClaim_Input, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelISCaseClaimAsync(ByVal CancelISCaseClaim_Input As CancelISCaseClaim_Input, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.CancelISCaseClaimOperationCompleted Is Nothing) Then
                Me.CancelISCaseClaimOperationCompleted = AddressOf Me.OnCancelISCaseClaimOperationCompleted
            End If
            ' Background cancel-claim request; the outcome arrives through
            ' CancelISCaseClaimCompleted.
            Me.InvokeAsync("CancelISCaseClaim", New Object() {CancelISCaseClaim_Input}, Me.CancelISCaseClaimOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelISCaseClaimOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.CancelISCaseClaimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the typed Result, which throws if the call failed or was
                ' cancelled.
                RaiseEvent CancelISCaseClaimCompleted(Me, New CancelISCaseClaimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passes the request to the base, which stops the pending async call started with the
            ' same userState; its completion then reports Cancelled, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address points at a local development server, which the constructor
        ''' and the Url setter use to manage default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address counts as non-local, and no parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException,
            ' which reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Only ports 1024 and above on the host name localhost qualify, compared without
            ' regard to case; a loopback IP address, or localhost on port 80, returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other address is treated as non-local.
            Return false
        End Function
    End Class
    
End Namespace
