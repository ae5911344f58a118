' Sends one Centre record to a SOAP web service and returns a ReturnStatus. The record carries its
' parents, and each parent carries its children and weekly accounts. UploadService builds on the
' Microsoft.Web.Services3 client protocol and reads its endpoint from application settings. It
' calls the RPC-style Upload operation either synchronously through Invoke, or asynchronously
' through InvokeAsync, in which case it raises UploadCompleted with an UploadCompletedEventArgs.
' It also tracks whether the caller has chosen UseDefaultCredentials, so that credentials it
' turned on for a local address are switched off when Url moves to a non-local one. The other
' classes are SOAP-encoded data types in the urn:ActionWebService namespace.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3


Namespace Web_Upload_Referance
    
    ''' <summary>
    ''' SoapInclude registers Account, Child and Parent with the SOAP-encoded serializer for the
    ''' objects reached through Centre. WebServiceBinding names the binding and the namespace that
    ''' the RPC calls use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadUploadBinding", [Namespace]:="urn:ActionWebService"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Account)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Child)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Parent))>  _
    Public Class UploadService
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync. It is created on the first asynchronous call and reused
        ''' for every later one.
        ''' </summary>
        Private UploadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials counts as chosen, either by the caller or because the
        ''' first address was not local. It is False only while the constructor's automatic choice
        ''' for a local address stands.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run before Url can be assigned.
            MyBase.New
            ' The endpoint comes from the KM5_CCCA_UploadService application setting, and
            ' assigning it goes through the shadowed Url setter below.
            Me.Url = My.MySettings.Default.KM5_CCCA_UploadService
            ' A localhost address on port 1024 or above turns on the current user's default
            ' credentials automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the assignment above, because the UseDefaultCredentials setter has
                ' just set the flag to True. The Url setter needs it False to undo this automatic
                ' choice later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as an explicit choice, so later Url changes
                ' never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can revisit the credential choice made
        ''' in the constructor.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: an instance built with localhost on port 8080 got credentials
                ' automatically. Setting Url to a remote host then passes all three tests and
                ' switches them off. Had the caller set UseDefaultCredentials itself, the flag
                ' would be True and the setting would be left alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so this automatic change does not mark
                    ' the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is replaced only after the check, because the check needs the old
                ' value in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment by a caller, even of the current value, marks the choice as
                ' explicit, so the Url setter stops adjusting it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event UploadCompleted As UploadCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("/upload/api/Upload", RequestNamespace:="urn:ActionWebService", ResponseNamespace:="urn:ActionWebService")>  _
        Public Function Upload(ByVal centre As Centre) As <System.Xml.Serialization.SoapElementAttribute("return")> ReturnStatus
            ' Invoke sends the SOAP RPC call named Upload with centre as its only argument and
            ' blocks until the reply arrives. SoapRpcMethod supplies the action and namespaces,
            ' and the reply's return element comes back as element 0. A SOAP fault from the
            ' service is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("Upload", New Object() {centre})
            ' Casts the single reply value; a reply that maps to Nothing returns Nothing.
            Return CType(results(0),ReturnStatus)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadAsync(ByVal centre As Centre)
            ' Convenience overload that passes no user state to the full overload.
            Me.UploadAsync(centre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadAsync(ByVal centre As Centre, ByVal userState As Object)
            ' Creates the delegate once, so later asynchronous calls reuse the same instance.
            If (Me.UploadOperationCompleted Is Nothing) Then
                Me.UploadOperationCompleted = AddressOf Me.OnUploadOperationCompleted
            End If
            ' InvokeAsync returns at once. When the call ends, the callback runs with an
            ' InvokeCompletedEventArgs, posted through the asynchronous operation captured at this
            ' call, so a caller on a UI thread is notified on that thread.
            Me.InvokeAsync("Upload", New Object() {centre}, Me.UploadOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadOperationCompleted(ByVal arg As Object)
            ' UploadCompletedEvent is the hidden field behind the UploadCompleted event. Testing
            ' it skips building event arguments when no handler is attached.
            If (Not (Me.UploadCompletedEvent) Is Nothing) Then
                ' The callback receives Object, so it is cast to the type InvokeAsync passes.
                ' Results, Error, Cancelled and UserState are copied unchanged into the event
                ' arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadCompleted(Me, New UploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending asynchronous call started with
            ' the same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:ActionWebService")>  _
    Public Class Centre
        
        ''' <summary>
        ''' Root of the uploaded data: one centre identified by crn, with its name, software text
        ''' and the parents array. Every member is a string or an array, so any of them may be
        ''' Nothing.
        ''' </summary>
        Private crnField As String
        
        Private centre_nameField As String
        
        Private softwareField As String
        
        ''' <summary>
        ''' Each Parent holds its own children and accounts arrays, so the whole centre travels as
        ''' one nested SOAP-encoded graph in a single Upload call.
        ''' </summary>
        Private parentsField() As Parent
        
        '''<remarks/>
        Public Property crn() As String
            Get
                Return Me.crnField
            End Get
            Set
                Me.crnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property centre_name() As String
            Get
                Return Me.centre_nameField
            End Get
            Set
                Me.centre_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property software() As String
            Get
                Return Me.softwareField
            End Get
            Set
                Me.softwareField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property parents() As Parent()
            Get
                Return Me.parentsField
            End Get
            Set
                Me.parentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:ActionWebService")>  _
    Public Class Parent
        
        ''' <summary>
        ''' The date of birth is split into separate day, month and year Integers. Nothing here
        ''' validates them, and any part never set stays 0.
        ''' </summary>
        Private dob_dayField As Integer
        
        ''' <summary>
        ''' Customer reference kept as text, matching crn on Centre and Child.
        ''' </summary>
        Private crnField As String
        
        ''' <summary>
        ''' Children of this parent; may be Nothing or empty, and nothing links a Child back to its
        ''' Parent except this array.
        ''' </summary>
        Private childrenField() As Child
        
        Private suburbField As String
        
        Private first_nameField As String
        
        Private dob_monthField As Integer
        
        ''' <summary>
        ''' Postcode, phone numbers, licence and the medicare and health-care numbers are all
        ''' strings, so leading zeros and spaces pass through unchanged.
        ''' </summary>
        Private postcodeField As String
        
        Private home_phoneField As String
        
        Private emailField As String
        
        Private dob_yearField As Integer
        
        Private stateField As String
        
        ''' <summary>
        ''' Weekly account lines for this parent. Each Account carries its own week and year, and
        ''' nothing here orders them or prevents duplicate weeks.
        ''' </summary>
        Private accountsField() As Account
        
        Private mobile_phoneField As String
        
        Private licenceField As String
        
        Private medicare_numberField As String
        
        Private address_line_1Field As String
        
        Private last_nameField As String
        
        Private health_care_numberField As String
        
        Private address_line_2Field As String
        
        '''<remarks/>
        Public Property dob_day() As Integer
            Get
                Return Me.dob_dayField
            End Get
            Set
                Me.dob_dayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property crn() As String
            Get
                Return Me.crnField
            End Get
            Set
                Me.crnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property children() As Child()
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property suburb() As String
            Get
                Return Me.suburbField
            End Get
            Set
                Me.suburbField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property first_name() As String
            Get
                Return Me.first_nameField
            End Get
            Set
                Me.first_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dob_month() As Integer
            Get
                Return Me.dob_monthField
            End Get
            Set
                Me.dob_monthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property home_phone() As String
            Get
                Return Me.home_phoneField
            End Get
            Set
                Me.home_phoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dob_year() As Integer
            Get
                Return Me.dob_yearField
            End Get
            Set
                Me.dob_yearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accounts() As Account()
            Get
                Return Me.accountsField
            End Get
            Set
                Me.accountsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property mobile_phone() As String
            Get
                Return Me.mobile_phoneField
            End Get
            Set
                Me.mobile_phoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property licence() As String
            Get
                Return Me.licenceField
            End Get
            Set
                Me.licenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property medicare_number() As String
            Get
                Return Me.medicare_numberField
            End Get
            Set
                Me.medicare_numberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property address_line_1() As String
            Get
                Return Me.address_line_1Field
            End Get
            Set
                Me.address_line_1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property last_name() As String
            Get
                Return Me.last_nameField
            End Get
            Set
                Me.last_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property health_care_number() As String
            Get
                Return Me.health_care_numberField
            End Get
            Set
                Me.health_care_numberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property address_line_2() As String
            Get
                Return Me.address_line_2Field
            End Get
            Set
                Me.address_line_2Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:ActionWebService")>  _
    Public Class Child
        
        ''' <summary>
        ''' Same split date of birth and crn text as Parent, but without address, contact or account
        ''' data.
        ''' </summary>
        Private dob_dayField As Integer
        
        Private crnField As String
        
        Private first_nameField As String
        
        ''' <summary>
        ''' With no Specified companion, an unset month cannot be told apart from a month of 0.
        ''' </summary>
        Private dob_monthField As Integer
        
        Private dob_yearField As Integer
        
        Private last_nameField As String
        
        '''<remarks/>
        Public Property dob_day() As Integer
            Get
                Return Me.dob_dayField
            End Get
            Set
                Me.dob_dayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property crn() As String
            Get
                Return Me.crnField
            End Get
            Set
                Me.crnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property first_name() As String
            Get
                Return Me.first_nameField
            End Get
            Set
                Me.first_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dob_month() As Integer
            Get
                Return Me.dob_monthField
            End Get
            Set
                Me.dob_monthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dob_year() As Integer
            Get
                Return Me.dob_yearField
            End Get
            Set
                Me.dob_yearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property last_name() As String
            Get
                Return Me.last_nameField
            End Get
            Set
                Me.last_nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:ActionWebService")>  _
    Public Class ReturnStatus
        
        ''' <summary>
        ''' Free-text messages returned by the service alongside the success flag.
        ''' </summary>
        Private messagesField As String
        
        ''' <summary>
        ''' A plain Boolean, so a ReturnStatus that never had it set reads as False.
        ''' </summary>
        Private successField As Boolean
        
        '''<remarks/>
        Public Property messages() As String
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:ActionWebService")>  _
    Public Class Account
        
        ''' <summary>
        ''' True when the line is marked as requested for collection; it defaults to False.
        ''' </summary>
        Private collection_requestedField As Boolean
        
        ''' <summary>
        ''' week and year identify the billing period and have no range check here.
        ''' </summary>
        Private weekField As Integer
        
        Private yearField As Integer
        
        ''' <summary>
        ''' Amounts are binary Doubles, so decimal amounts such as 0.1 are approximated. Nothing
        ''' here derives balance from fees and payments; all three are set independently.
        ''' </summary>
        Private feesField As Double
        
        Private paymentsField As Double
        
        ''' <summary>
        ''' Stored as given. Example: fees 100 and payments 40 do not make this 60 unless the caller
        ''' sets it.
        ''' </summary>
        Private balanceField As Double
        
        '''<remarks/>
        Public Property collection_requested() As Boolean
            Get
                Return Me.collection_requestedField
            End Get
            Set
                Me.collection_requestedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property week() As Integer
            Get
                Return Me.weekField
            End Get
            Set
                Me.weekField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property year() As Integer
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fees() As Double
            Get
                Return Me.feesField
            End Get
            Set
                Me.feesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property payments() As Double
            Get
                Return Me.paymentsField
            End Get
            Set
                Me.paymentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property balance() As Double
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of a finished asynchronous Upload; element 0 is the ReturnStatus.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly builds it, as OnUploadOperationCompleted does. The error,
        ''' cancellation flag and user state are kept by the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnStatus
            Get
                ' Throws a TargetInvocationException wrapping Error for a failed call, or
                ' InvalidOperationException for a cancelled one, before any result is returned.
                Me.RaiseExceptionIfNecessary
                ' The cast assumes element 0 is a ReturnStatus; a different type throws
                ' InvalidCastException.
                Return CType(Me.results(0),ReturnStatus)
            End Get
        End Property
    End Class
    
End Namespace
