' Defines the client side of two SOAP services: completion-argument types for asynchronous
' remittance and payment queries, a proxy that sends one care-provided-and-vacancies update, and
' the XML-serialised request and response shapes that the update uses. A caller builds an
' UpdateCareProvidedandVacancies_Input holding a CareProvidedUpdate with its Vacancy array, then
' calls either the blocking method or the Async method. The blocking method serialises the input
' and casts the first returned element. The Async path routes completion through one cached
' callback that raises an event whose Result property rethrows any failure. The proxy's only
' shared state is the endpoint URL and a flag recording whether default credentials were chosen by
' the caller or switched on automatically for a localhost endpoint.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSRemittanceInterface
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous remittance query to event handlers. The base class
    ''' holds the error, cancellation and user state, and this class adds the raw result array so
    ''' Result can cast its first element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryRemittanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results from the asynchronous invoke; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one. Error and cancellation go to the
        ''' base class so that RaiseExceptionIfNecessary can see them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As QueryRemittance_Output
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if the call failed, so a handler that
                ' reads Result after a failure gets an exception rather than a null.
                Me.RaiseExceptionIfNecessary
                ' Reached only for a call that completed without error or cancellation, where
                ' element 0 is the deserialised response.
                Return CType(Me.results(0),QueryRemittance_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the remittance arguments, but typed for the payments query result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryPaymentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows a stored error or cancellation before casting, exactly as the remittance Result
        ''' does.
        ''' </summary>
        Public ReadOnly Property Result() As QueryPayments_Output
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),QueryPayments_Output)
            End Get
        End Property
    End Class
End Namespace

Namespace CCMSVacanciesInterface
    
    ''' <summary>
    ''' SOAP client for the care-provided and vacancies operation, built on the WSE 3 client
    ''' protocol base. Url and UseDefaultCredentials are shadowed so the class can tell
    ''' caller-chosen credentials from ones it switched on itself for a local endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIACareProvidedVacanciesInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class FaCSIACareProvidedVacanciesInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Created lazily on the first asynchronous call and reused by every later one, so each
        ''' call shares the same completion method.
        ''' </summary>
        Private UpdateCareProvidedandVacanciesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local
        ''' endpoint. Any explicit assignment through the shadowed property sets it to true, and the
        ''' Url setter then leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter. At this point MyBase.Url is still empty, so
            ' the local-endpoint test on the old value is false and the setter only stores the new
            ' address.
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which marks the flag true, so
                ' the next line must run after it to record that the choice was automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local endpoint, credentials count as caller-owned, so later Url
                ' changes never alter them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo credentials this
        ''' class switched on by itself.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to MyBase so the flag stays false and the reset is not recorded as a
                    ' caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that every caller assignment is recorded.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that repeats the current value, and
                ' it stops the Url setter from changing credentials afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each completed asynchronous update, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Public Event UpdateCareProvidedandVacanciesCompleted As UpdateCareProvidedandVacanciesCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with a bare parameter style: the input object itself becomes the SOAP
        ''' body element, and the returned body element is read straight into the output type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:UpdateCareProvidedandVacancies", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UpdateCareProvidedandVacancies(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal UpdateCareProvidedandVacancies_Input As UpdateCareProvidedandVacancies_Input) As <System.Xml.Serialization.XmlElementAttribute("UpdateCareProvidedandVacancies_Output", [Namespace]:="http://facsia.gov.au/interfaces")> UpdateCareProvidedandVacancies_Output
            ' Blocks until the reply arrives. A SOAP fault or transport failure surfaces as an
            ' exception from Invoke, so no return value is produced.
            Dim results() As Object = Me.Invoke("UpdateCareProvidedandVacancies", New Object() {UpdateCareProvidedandVacancies_Input})
            ' The single body element comes back as element 0 of the result array.
            Return CType(results(0),UpdateCareProvidedandVacancies_Output)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state. Its calls cannot be singled out later by
        ''' CancelAsync through a state object.
        ''' </summary>
        Public Overloads Sub UpdateCareProvidedandVacanciesAsync(ByVal UpdateCareProvidedandVacancies_Input As UpdateCareProvidedandVacancies_Input)
            Me.UpdateCareProvidedandVacanciesAsync(UpdateCareProvidedandVacancies_Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the call to the completion event and is the key that CancelAsync
        ''' uses to find the call.
        ''' </summary>
        Public Overloads Sub UpdateCareProvidedandVacanciesAsync(ByVal UpdateCareProvidedandVacancies_Input As UpdateCareProvidedandVacancies_Input, ByVal userState As Object)
            ' The delegate is created only once per proxy instance.
            If (Me.UpdateCareProvidedandVacanciesOperationCompleted Is Nothing) Then
                Me.UpdateCareProvidedandVacanciesOperationCompleted = AddressOf Me.OnUpdateCareProvidedandVacanciesOperationCompleted
            End If
            ' Returns at once. When the call finishes, the base class posts the cached callback
            ' with an InvokeCompletedEventArgs, through the synchronisation context captured when
            ' the call started.
            Me.InvokeAsync("UpdateCareProvidedandVacancies", New Object() {UpdateCareProvidedandVacancies_Input}, Me.UpdateCareProvidedandVacanciesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback. It receives the InvokeCompletedEventArgs built by the base class
        ''' and turns it into the typed event arguments.
        ''' </summary>
        Private Sub OnUpdateCareProvidedandVacanciesOperationCompleted(ByVal arg As Object)
            ' UpdateCareProvidedandVacanciesCompletedEvent is the backing delegate Visual Basic
            ' creates for the event. When it is Nothing, no handler is attached and the result is
            ' dropped without being cast.
            If (Not (Me.UpdateCareProvidedandVacanciesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged; the typed
                ' Result property does the casting later.
                RaiseEvent UpdateCareProvidedandVacanciesCompleted(Me, New UpdateCareProvidedandVacanciesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the outstanding call started with this same userState object; the base class
        ''' does the matching.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty URL is treated as not local, and Uri parsing is skipped for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Requires an absolute URI; a relative or malformed string makes the constructor
            ' throw, and the exception reaches whichever caller is setting Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for the update. It is an anonymous XML type, so it is written only as the
    ''' top-level element named by the operation.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateCareProvidedandVacancies_Input
        
        ''' <summary>
        ''' Text code that identifies the system sending the update.
        ''' </summary>
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' The weekly report being submitted, including its list of vacancies.
        ''' </summary>
        Private careProvidedUpdateField As CareProvidedUpdate
        
        ''' <summary>
        ''' Transaction identifier; the output type also has a TransactionId field of its own.
        ''' </summary>
        Private transactionIdField As String
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property CareProvidedUpdate() As CareProvidedUpdate
            Get
                Return Me.careProvidedUpdateField
            End Get
            Set
                Me.careProvidedUpdateField = value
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
    ''' One weekly report: who authorised it, which approval it belongs to, service status, counts
    ''' of care provided, and the vacancy entries.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CareProvidedUpdate
        
        ''' <summary>
        ''' Serialised as a wrapper element holding one child element per Vacancy.
        ''' </summary>
        Private listOfVacanciesField() As Vacancy
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' Written only when weekEndingFieldSpecified is True, so the default date value is never
        ''' sent by accident.
        ''' </summary>
        Private weekEndingField As Date
        
        ''' <summary>
        ''' Companion flag for WeekEnding. The XML serializer reads it before writing the date and
        ''' sets it to True when it reads a WeekEnding element.
        ''' </summary>
        Private weekEndingFieldSpecified As Boolean
        
        Private serviceEmailField As String
        
        Private serviceOperationalField As String
        
        Private inHomeCareVacanciesField As String
        
        Private totalVacanciesField As String
        
        Private careProvided0To24MonthsField As String
        
        Private careProvided25To35MonthsField As String
        
        Private careProvided36PlusMonthsNotAtSchoolField As String
        
        Private careProvidedSchoolChildField As String
        
        Private careProvidedPermanentField As String
        
        Private careProvidedCasualField As String
        
        Private careProvidedFullDayField As String
        
        Private careProvidedHalfDayField As String
        
        Private careProvidedPeriodOtherField As String
        
        ''' <summary>
        ''' Because IsNullable is False, Nothing entries in the array are left out instead of being
        ''' written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfVacancies() As Vacancy()
            Get
                Return Me.listOfVacanciesField
            End Get
            Set
                Me.listOfVacanciesField = value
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
        ''' Serialised as a date without a time part, so any time of day held in the Date value is
        ''' dropped on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True by the caller, or WeekEnding is left out of the request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        Public Property ServiceEmail() As String
            Get
                Return Me.serviceEmailField
            End Get
            Set
                Me.serviceEmailField = value
            End Set
        End Property
        
        Public Property ServiceOperational() As String
            Get
                Return Me.serviceOperationalField
            End Get
            Set
                Me.serviceOperationalField = value
            End Set
        End Property
        
        Public Property InHomeCareVacancies() As String
            Get
                Return Me.inHomeCareVacanciesField
            End Get
            Set
                Me.inHomeCareVacanciesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The schema type is integer but the value is held as a String; nothing in this class
        ''' checks that the text is numeric.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property TotalVacancies() As String
            Get
                Return Me.totalVacanciesField
            End Get
            Set
                Me.totalVacanciesField = value
            End Set
        End Property
        
        Public Property CareProvided0To24Months() As String
            Get
                Return Me.careProvided0To24MonthsField
            End Get
            Set
                Me.careProvided0To24MonthsField = value
            End Set
        End Property
        
        Public Property CareProvided25To35Months() As String
            Get
                Return Me.careProvided25To35MonthsField
            End Get
            Set
                Me.careProvided25To35MonthsField = value
            End Set
        End Property
        
        Public Property CareProvided36PlusMonthsNotAtSchool() As String
            Get
                Return Me.careProvided36PlusMonthsNotAtSchoolField
            End Get
            Set
                Me.careProvided36PlusMonthsNotAtSchoolField = value
            End Set
        End Property
        
        Public Property CareProvidedSchoolChild() As String
            Get
                Return Me.careProvidedSchoolChildField
            End Get
            Set
                Me.careProvidedSchoolChildField = value
            End Set
        End Property
        
        Public Property CareProvidedPermanent() As String
            Get
                Return Me.careProvidedPermanentField
            End Get
            Set
                Me.careProvidedPermanentField = value
            End Set
        End Property
        
        Public Property CareProvidedCasual() As String
            Get
                Return Me.careProvidedCasualField
            End Get
            Set
                Me.careProvidedCasualField = value
            End Set
        End Property
        
        Public Property CareProvidedFullDay() As String
            Get
                Return Me.careProvidedFullDayField
            End Get
            Set
                Me.careProvidedFullDayField = value
            End Set
        End Property
        
        Public Property CareProvidedHalfDay() As String
            Get
                Return Me.careProvidedHalfDayField
            End Get
            Set
                Me.careProvidedHalfDayField = value
            End Set
        End Property
        
        Public Property CareProvidedPeriodOther() As String
            Get
                Return Me.careProvidedPeriodOtherField
            End Get
            Set
                Me.careProvidedPeriodOtherField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One vacancy entry within a CareProvidedUpdate, with its date, location, carer and the counts
    ''' by age group and care period.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Vacancy
        
        Private vacancyDateField As Date
        
        ''' <summary>
        ''' Companion flag for VacancyDate; VacancyDate is serialised only while this is True.
        ''' </summary>
        Private vacancyDateFieldSpecified As Boolean
        
        Private vacancyPostcodeField As String
        
        Private vacancyCarerIdField As String
        
        Private vacancy0To24MonthsField As String
        
        Private vacancy25To35MonthsField As String
        
        Private vacancy36PlusMonthsNotAtSchoolField As String
        
        Private vacancySchoolChildField As String
        
        Private vacancyPermanentField As String
        
        Private vacancyCasualField As String
        
        Private vacancyFullDayField As String
        
        Private vacancyHalfDayField As String
        
        Private vacancyPeriodOtherField As String
        
        Private vacancyNumberofVacanciesField As String
        
        ''' <summary>
        ''' Written as a date only, so the time of day is dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property VacancyDate() As Date
            Get
                Return Me.vacancyDateField
            End Get
            Set
                Me.vacancyDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True, or VacancyDate is left out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VacancyDateSpecified() As Boolean
            Get
                Return Me.vacancyDateFieldSpecified
            End Get
            Set
                Me.vacancyDateFieldSpecified = value
            End Set
        End Property
        
        Public Property VacancyPostcode() As String
            Get
                Return Me.vacancyPostcodeField
            End Get
            Set
                Me.vacancyPostcodeField = value
            End Set
        End Property
        
        Public Property VacancyCarerId() As String
            Get
                Return Me.vacancyCarerIdField
            End Get
            Set
                Me.vacancyCarerIdField = value
            End Set
        End Property
        
        Public Property Vacancy0To24Months() As String
            Get
                Return Me.vacancy0To24MonthsField
            End Get
            Set
                Me.vacancy0To24MonthsField = value
            End Set
        End Property
        
        Public Property Vacancy25To35Months() As String
            Get
                Return Me.vacancy25To35MonthsField
            End Get
            Set
                Me.vacancy25To35MonthsField = value
            End Set
        End Property
        
        Public Property Vacancy36PlusMonthsNotAtSchool() As String
            Get
                Return Me.vacancy36PlusMonthsNotAtSchoolField
            End Get
            Set
                Me.vacancy36PlusMonthsNotAtSchoolField = value
            End Set
        End Property
        
        Public Property VacancySchoolChild() As String
            Get
                Return Me.vacancySchoolChildField
            End Get
            Set
                Me.vacancySchoolChildField = value
            End Set
        End Property
        
        Public Property VacancyPermanent() As String
            Get
                Return Me.vacancyPermanentField
            End Get
            Set
                Me.vacancyPermanentField = value
            End Set
        End Property
        
        Public Property VacancyCasual() As String
            Get
                Return Me.vacancyCasualField
            End Get
            Set
                Me.vacancyCasualField = value
            End Set
        End Property
        
        Public Property VacancyFullDay() As String
            Get
                Return Me.vacancyFullDayField
            End Get
            Set
                Me.vacancyFullDayField = value
            End Set
        End Property
        
        Public Property VacancyHalfDay() As String
            Get
                Return Me.vacancyHalfDayField
            End Get
            Set
                Me.vacancyHalfDayField = value
            End Set
        End Property
        
        Public Property VacancyPeriodOther() As String
            Get
                Return Me.vacancyPeriodOtherField
            End Get
            Set
                Me.vacancyPeriodOtherField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text but declared as an xsd integer on the wire; no numeric check is made here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property VacancyNumberofVacancies() As String
            Get
                Return Me.vacancyNumberofVacanciesField
            End Get
            Set
                Me.vacancyNumberofVacanciesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Receipt returned for an accepted report. It repeats the approval and week, and adds a return
    ''' status, a report identifier and the time of submission.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ReceivedCareProvided
        
        Private transactionIdField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' Read only if the reply contains the element; otherwise weekEndingFieldSpecified stays
        ''' False and this keeps its default value.
        ''' </summary>
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer status code held as text; it is paired with ReturnError and ReturnMessage.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private careProvidedReportIdField As String
        
        ''' <summary>
        ''' Unlike the week-ending dates, this has no date-only data type, so it keeps a full date
        ''' and time.
        ''' </summary>
        Private timeOfSubmissionField As Date
        
        ''' <summary>
        ''' Becomes True only when the reply included TimeOfSubmission. Check it before trusting
        ''' that value.
        ''' </summary>
        Private timeOfSubmissionFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as an xsd integer but kept as a String, so callers must parse it themselves to
        ''' compare it with numbers.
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
        
        Public Property CareProvidedReportId() As String
            Get
                Return Me.careProvidedReportIdField
            End Get
            Set
                Me.careProvidedReportIdField = value
            End Set
        End Property
        
        Public Property TimeOfSubmission() As Date
            Get
                Return Me.timeOfSubmissionField
            End Get
            Set
                Me.timeOfSubmissionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TimeOfSubmissionSpecified() As Boolean
            Get
                Return Me.timeOfSubmissionFieldSpecified
            End Get
            Set
                Me.timeOfSubmissionFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response body for the update, with an overall return status and, when one is present, the
    ''' receipt for the report.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateCareProvidedandVacancies_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Nothing when the reply has no ReceivedCareProvided element. Callers should test it
        ''' before reading the receipt fields.
        ''' </summary>
        Private receivedCareProvidedField As ReceivedCareProvided
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Overall status for the request, kept as text even though the schema types it as integer.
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
        
        Public Property ReceivedCareProvided() As ReceivedCareProvided
            Get
                Return Me.receivedCareProvidedField
            End Get
            Set
                Me.receivedCareProvidedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Typed arguments for UpdateCareProvidedandVacanciesCompleted, built only by the proxy's
    ''' completion callback.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateCareProvidedandVacanciesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same array that Invoke would return; element 0 holds the response when the call
        ''' succeeded.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As UpdateCareProvidedandVacancies_Output
            Get
                ' Reading Result rethrows the stored error (wrapped in TargetInvocationException)
                ' or signals cancellation, so handlers should check Error and Cancelled first if
                ' they want no exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UpdateCareProvidedandVacancies_Output)
            End Get
        End Property
    End Class
End Namespace
