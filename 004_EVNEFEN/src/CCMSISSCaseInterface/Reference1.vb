' Wraps two SOAP query operations in a client proxy and defines the data classes that their
' requests and replies are serialized from. The proxy takes its endpoint from application settings
' when it is constructed. Each operation can then be called synchronously through Invoke, which
' blocks and returns the typed output, or started through InvokeAsync. An asynchronous completion
' reaches a private handler that raises the matching Completed event. Url, UseDefaultCredentials
' and the useDefaultCredentialsSetExplicitly flag work together: default credentials switched on
' automatically for a localhost endpoint are switched off again if the URL moves elsewhere, unless
' the caller has chosen a setting. The remaining classes are property bags whose names and XML
' attributes fix the wire format.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3

Namespace CCMSISSCaseInterface
    
    ''' <summary>
    ''' Inherits WebServicesClientProtocol from Microsoft.Web.Services3, so the WSE pipeline
    ''' configured on an instance applies to every call made through Invoke and InvokeAsync. The
    ''' SoapDocumentMethod attribute on each operation method below ties that method to its SOAP
    ''' action.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIAISSCaseInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIAISSCaseInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Each completion delegate is created on the first asynchronous call of its operation and
        ''' reused afterwards. Nothing here only means that no asynchronous call of that kind has
        ''' started yet.
        ''' </summary>
        Private QueryISInnovativeSolutionsCaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QueryISCasesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once a caller assigns UseDefaultCredentials, or when the constructor finds
        ''' a non-local URL. The Url setter undoes the automatic localhost credential choice only
        ''' while this flag is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from the settings value named on the next line. Assigning through
        ''' Me.Url runs the shadowing setter, whose first test is False while the inherited URL is
        ''' still Nothing or empty, so the value is simply stored.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            ' For a localhost endpoint on port 1024 or above, default credentials are turned on.
            ' The property setter used on the next line marks the flag True, so the line after it
            ' must run afterwards to record the choice as automatic. If the two lines were
            ' swapped, the flag would stay True and the Url setter would never undo the choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other URL counts as explicitly configured. Later URL changes therefore never
                ' alter credentials unless the first URL was local.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property shadows rather than overrides the base property. Code that reaches the
        ''' object through a base-class reference sets the URL without the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the proxy was built with a localhost endpoint on port 8080, so
                ' credentials were switched on automatically and the flag is False. Setting a URL
                ' on another host then passes all three tests, and credentials are switched off
                ' before the new URL is stored. Had the caller assigned UseDefaultCredentials in
                ' between, the flag would be True and that choice would be kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the choice as explicit and block any
                    ' later undo.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, counts as an explicit choice and stops the
        ''' Url setter from changing credentials from then on.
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
        ''' Raised when the matching Async call finishes. If no handler is attached, the completion
        ''' and its result are dropped.
        ''' </summary>
        Public Event QueryISInnovativeSolutionsCaseCompleted As QueryISInnovativeSolutionsCaseCompletedEventHandler
        
        Public Event QueryISCasesCompleted As QueryISCasesCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with Bare parameters means the input object itself becomes the SOAP
        ''' body element, named by its XmlElement attribute. The reply body element is deserialized
        ''' straight into the output type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryISInnovativeSolutionsCase", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryISInnovativeSolutionsCase(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryISInnovativeSolutionsCase_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryISInnovativeSolutionsCase_Output
            ' Invoke finds the operation by the name string passed here, so that string must match
            ' this method's name. The call blocks until the reply arrives, and a SOAP fault or
            ' transport error surfaces as an exception from this call. Entry 0 of the result array
            ' is the return value.
            Dim results() As Object = Me.Invoke("QueryISInnovativeSolutionsCase", New Object() {QueryISInnovativeSolutionsCase_Input})
            Return CType(results(0),QueryISInnovativeSolutionsCase_Output)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so calls started through this overload cannot be told apart
        ''' from one another for cancellation.
        ''' </summary>
        Public Overloads Sub QueryISInnovativeSolutionsCaseAsync(ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input)
            Me.QueryISInnovativeSolutionsCaseAsync(QueryISInnovativeSolutionsCase_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the event args' UserState, and CancelAsync uses it to
        ''' pick the call to stop. Overlapping calls therefore need distinct values to be tracked or
        ''' cancelled.
        ''' </summary>
        Public Overloads Sub QueryISInnovativeSolutionsCaseAsync(ByVal QueryISInnovativeSolutionsCase_Input As QueryISInnovativeSolutionsCase_Input, ByVal userState As Object)
            If (Me.QueryISInnovativeSolutionsCaseOperationCompleted Is Nothing) Then
                Me.QueryISInnovativeSolutionsCaseOperationCompleted = AddressOf Me.OnQueryISInnovativeSolutionsCaseOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the exchange ends, the stored callback
            ' receives an InvokeCompletedEventArgs, posted through the synchronization context
            ' captured at this call where one exists.
            Me.InvokeAsync("QueryISInnovativeSolutionsCase", New Object() {QueryISInnovativeSolutionsCase_Input}, Me.QueryISInnovativeSolutionsCaseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Tests the hidden backing field that Visual Basic declares for the event, named with an
        ''' Event suffix, so the method does no work when nobody listens.
        ''' </summary>
        Private Sub OnQueryISInnovativeSolutionsCaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueryISInnovativeSolutionsCaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The untyped Results, Error, Cancelled and UserState are repackaged into a typed
                ' args object so that handlers receive the operation's own output type.
                RaiseEvent QueryISInnovativeSolutionsCaseCompleted(Me, New QueryISInnovativeSolutionsCaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Second operation, wired exactly like the first: a SOAP action string, a bare input
        ''' element and an output element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:QueryISCases", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryISCases(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal QueryISCases_Input As QueryISCases_Input) As <System.Xml.Serialization.XmlElementAttribute("QueryISCases_Output", [Namespace]:="http://facsia.gov.au/interfaces")> QueryISCases_Output
            ' The name string must match this method's name for Invoke to find the operation.
            Dim results() As Object = Me.Invoke("QueryISCases", New Object() {QueryISCases_Input})
            Return CType(results(0),QueryISCases_Output)
        End Function
        
        Public Overloads Sub QueryISCasesAsync(ByVal QueryISCases_Input As QueryISCases_Input)
            Me.QueryISCasesAsync(QueryISCases_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created once and shared by every later QueryISCases asynchronous call on
        ''' this instance.
        ''' </summary>
        Public Overloads Sub QueryISCasesAsync(ByVal QueryISCases_Input As QueryISCases_Input, ByVal userState As Object)
            If (Me.QueryISCasesOperationCompleted Is Nothing) Then
                Me.QueryISCasesOperationCompleted = AddressOf Me.OnQueryISCasesOperationCompleted
            End If
            Me.InvokeAsync("QueryISCases", New Object() {QueryISCases_Input}, Me.QueryISCasesOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueryISCasesOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the reply arrives, the result is discarded and
            ' nothing is raised.
            If (Not (Me.QueryISCasesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueryISCasesCompleted(Me, New QueryISCasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method and only forwards to it. Stopping a call that userState
        ''' identifies makes its Completed event report Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Only a Nothing or empty argument returns False early. Any other string must be an
        ''' absolute URI, or the Uri constructor throws, and that exception reaches the constructor
        ''' or the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Holds the query filter for the innovative-solutions case search. String members are omitted
    ''' while they are Nothing, and each Date filter is sent only when its Specified flag is True.
    ''' UpdatedSince carries a time of day as xs:dateTime, while the four From/To bounds are
    ''' date-only and drop any time part.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISInnovativeSolutionsCase_Input
        
        Private endDateEmptyField As String
        
        Private caseIdField As String
        
        Private pageNumberField As String
        
        Private statusField As String
        
        Private updatedSinceField As Date
        
        Private updatedSinceFieldSpecified As Boolean
        
        Private executedField As String
        
        ''' <summary>
        ''' The From and To bounds are independent. Setting only one Specified flag sends a
        ''' one-sided range, and nothing here checks that From is not later than To.
        ''' </summary>
        Private startDateFromField As Date
        
        Private startDateFromFieldSpecified As Boolean
        
        Private endDateFromField As Date
        
        Private endDateFromFieldSpecified As Boolean
        
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private cCBApprovalIdField As String
        
        Private startDateToField As Date
        
        Private startDateToFieldSpecified As Boolean
        
        Private endDateToField As Date
        
        Private endDateToFieldSpecified As Boolean
        
        Private transactionIdField As String
        
        Private acquittalStatusField As String
        
        ''' <summary>
        ''' Plain text that is sent as given; no values for it are defined or checked in this class.
        ''' </summary>
        Public Property EndDateEmpty() As String
            Get
                Return Me.endDateEmptyField
            End Get
            Set
                Me.endDateEmptyField = value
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
        
        ''' <summary>
        ''' Sent as xs:integer text without conversion, so any non-numeric string reaches the
        ''' service unchanged.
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
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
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
        
        Public Property Executed() As String
            Get
                Return Me.executedField
            End Get
            Set
                Me.executedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only: a value holding 18:45 is sent as just its day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDateFrom() As Date
            Get
                Return Me.startDateFromField
            End Get
            Set
                Me.startDateFromField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. Unless it is True, StartDateFrom is not
        ''' emitted at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateFromSpecified() As Boolean
            Get
                Return Me.startDateFromFieldSpecified
            End Get
            Set
                Me.startDateFromFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDateFrom() As Date
            Get
                Return Me.endDateFromField
            End Get
            Set
                Me.endDateFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateFromSpecified() As Boolean
            Get
                Return Me.endDateFromFieldSpecified
            End Get
            Set
                Me.endDateFromFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Travels as integer text like PageNumber, and this class does not check the value against
        ''' any limit.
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
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDateTo() As Date
            Get
                Return Me.startDateToField
            End Get
            Set
                Me.startDateToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateToSpecified() As Boolean
            Get
                Return Me.startDateToFieldSpecified
            End Get
            Set
                Me.startDateToFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Upper bound of the end-date range, date-only like the other three bounds.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDateTo() As Date
            Get
                Return Me.endDateToField
            End Get
            Set
                Me.endDateToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Left False, EndDateTo is not sent even if a value was assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateToSpecified() As Boolean
            Get
                Return Me.endDateToFieldSpecified
            End Get
            Set
                Me.endDateToFieldSpecified = value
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
        
        Public Property AcquittalStatus() As String
            Get
                Return Me.acquittalStatusField
            End Get
            Set
                Me.acquittalStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A named schema type, because AnonymousType is not set, so it can appear nested in other
    ''' messages. All five values are plain text with no DataType, so no format is checked on
    ''' writing or reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Carer
        
        Private primaryCarerField As String
        
        Private sPPersonnelIdField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private postcodeField As String
        
        Public Property PrimaryCarer() As String
            Get
                Return Me.primaryCarerField
            End Get
            Set
                Me.primaryCarerField = value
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
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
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
    ''' Ties a child to enrolment identifiers. ChildDateOfBirth is date-only and is sent only when
    ''' ChildDateOfBirthSpecified is True, while the identifier strings are omitted while Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISEnrolment
        
        Private childCRNField As String
        
        Private childServiceClientIdField As String
        
        Private faHCSIAChildIdField As String
        
        Private childDateOfBirthField As Date
        
        Private childDateOfBirthFieldSpecified As Boolean
        
        Private faCSIAEnrolmentIdField As String
        
        Private serviceProviderEnrolmentReferenceField As String
        
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set
                Me.childCRNField = value
            End Set
        End Property
        
        Public Property ChildServiceClientId() As String
            Get
                Return Me.childServiceClientIdField
            End Get
            Set
                Me.childServiceClientIdField = value
            End Set
        End Property
        
        Public Property FaHCSIAChildId() As String
            Get
                Return Me.faHCSIAChildIdField
            End Get
            Set
                Me.faHCSIAChildIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildDateOfBirth() As Date
            Get
                Return Me.childDateOfBirthField
            End Get
            Set
                Me.childDateOfBirthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True whenever ChildDateOfBirth is filled, or the birth date is silently left
        ''' out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDateOfBirthSpecified() As Boolean
            Get
                Return Me.childDateOfBirthFieldSpecified
            End Get
            Set
                Me.childDateOfBirthFieldSpecified = value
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
        
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Return Me.serviceProviderEnrolmentReferenceField
            End Get
            Set
                Me.serviceProviderEnrolmentReferenceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Every member, including those with numeric-sounding names, is held as text without a
    ''' DataType. Arithmetic therefore needs explicit parsing, and whatever format the service sends
    ''' is accepted unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class SupportHours
        
        Private balanceField As String
        
        Private hoursField As String
        
        Private paymentTypeField As String
        
        Private periodField As String
        
        Private toleranceField As String
        
        Public Property Balance() As String
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        Public Property Hours() As String
            Get
                Return Me.hoursField
            End Get
            Set
                Me.hoursField = value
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
        
        Public Property Period() As String
            Get
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
            End Set
        End Property
        
        Public Property Tolerance() As String
            Get
                Return Me.toleranceField
            End Get
            Set
                Me.toleranceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Also all text, so values such as DayHours and MaximumHrsForSetting are neither parsed nor
    ''' compared with each other here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CareHours
        
        Private dayOfCareField As String
        
        Private maximumHrsForSettingField As String
        
        Private paymentTypeField As String
        
        Private dayHoursField As String
        
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set
                Me.dayOfCareField = value
            End Set
        End Property
        
        Public Property MaximumHrsForSetting() As String
            Get
                Return Me.maximumHrsForSettingField
            End Get
            Set
                Me.maximumHrsForSettingField = value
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
        
        Public Property DayHours() As String
            Get
                Return Me.dayHoursField
            End Get
            Set
                Me.dayHoursField = value
            End Set
        End Property
    End Class
    
End Namespace
