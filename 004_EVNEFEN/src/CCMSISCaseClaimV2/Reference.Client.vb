' Provides the client side of a case-claim SOAP service on WCF. Two message contracts describe the
' Query and Cancel requests, and ISCaseClaimClient offers four operations, each in four forms. The
' request-taking overload of an operation passes the whole message straight to the ClientBase
' channel. The convenience overload builds a new request from a header, processing instructions
' and an input part, then calls back through the IISCaseClaim interface so the same channel method
' runs. The synchronous convenience overloads write the reply header back into the caller's ByRef
' variable and return only the output part, while the asynchronous ones return the full response
' task.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Threading.Tasks


Namespace CCMSISCaseClaimV2
    
    ''' <summary>
    ''' IsWrapped is false, so the message has no enclosing operation element. The two header fields
    ''' travel as separate SOAP header elements, and the single body member is written straight into
    ''' the SOAP body. Its element name and namespace therefore have to match what the service
    ''' expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISCaseClaimRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As EVNEFEN.CCMSISCaseClaimV2.Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions
        
        ''' <summary>
        ''' This is the only body member. Order 0 fixes its position in the body, so any body member
        ''' added later needs a higher Order to keep this one first.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public QueryISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaim_Input
        
        ''' <summary>
        ''' Leaves all three parts Nothing, so callers must assign them before sending, as the
        ''' client's convenience overloads do one field at a time.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the three arguments exactly as given, with no checks, so Nothing arguments are
        ''' kept as Nothing.
        ''' </summary>
        Public Sub New(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal QueryISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaim_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryISCaseClaim_Input = QueryISCaseClaim_Input
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same unwrapped layout as QueryISCaseClaimRequest, with the cancel input as the only
    ''' body member. The Header and ProcessingInstructions types are the same as in that class, so
    ''' one Header instance can be assigned to either request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CancelISCaseClaimRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As EVNEFEN.CCMSISCaseClaimV2.Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public CancelISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaim_Input
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal CancelISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaim_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.CancelISCaseClaim_Input = CancelISCaseClaim_Input
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase supplies the channel, and each IISCaseClaim member forwards to it. One instance
    ''' holds one channel, and once that channel faults it cannot be reused, so the instance has to
    ''' be aborted and replaced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ISCaseClaimClient
        Inherits System.ServiceModel.ClientBase(Of EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim)
        Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim
        
        ''' <summary>
        ''' Uses the endpoint configured for IISCaseClaim in the application configuration.
        ''' ClientBase throws if it finds no such endpoint, or if more than one endpoint matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named endpoint element from configuration, which lets several endpoints for this
        ''' contract exist side by side.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding settings from the named configuration but replaces the address with
        ''' the given URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Works like the string overload, except that an EndpointAddress can also carry identity
        ''' and address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, so no configuration entry is read.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISInnovativeSolutionsCaseClaim(ByVal request As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest) As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimResponse Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.QueryISInnovativeSolutionsCaseClaim
            ' Reading MyBase.Channel creates and opens the channel on first use, so the first call
            ' on a new instance carries that setup cost.
            Return MyBase.Channel.QueryISInnovativeSolutionsCaseClaim(request)
        End Function
        
        ''' <summary>
        ''' Header is ByRef because the reply carries its own header, which replaces the caller's
        ''' value. For example, if the caller passes header H1 and the service answers with H2, the
        ''' variable holds H2 afterwards and the output part is returned. If the call throws, the
        ''' assignment never runs and the variable keeps H1.
        ''' </summary>
        Public Function QueryISInnovativeSolutionsCaseClaim(ByRef Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal QueryISInnovativeSolutionsCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaim_Input) As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaim_Output
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISInnovativeSolutionsCaseClaim_Input = QueryISInnovativeSolutionsCaseClaim_Input
            ' Calling through the interface cast, rather than MyBase.Channel directly, routes both
            ' synchronous forms through the one implementing member above.
            Dim retVal As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimResponse = CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).QueryISInnovativeSolutionsCaseClaim(inValue)
            Header = retVal.Header
            Return retVal.QueryISInnovativeSolutionsCaseClaim_Output
        End Function
        
        ''' <summary>
        ''' Forwards the request to the channel's task-based method, so service faults surface
        ''' through the returned task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISInnovativeSolutionsCaseClaimAsync(ByVal request As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimResponse) Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.QueryISInnovativeSolutionsCaseClaimAsync
            Return MyBase.Channel.QueryISInnovativeSolutionsCaseClaimAsync(request)
        End Function
        
        ''' <summary>
        ''' Header is ByVal here, unlike in the synchronous overload, so the reply header is not
        ''' copied back. Callers read it from the Header of the completed response.
        ''' </summary>
        Public Function QueryISInnovativeSolutionsCaseClaimAsync(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal QueryISInnovativeSolutionsCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaim_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimResponse)
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.QueryISInnovativeSolutionsCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISInnovativeSolutionsCaseClaim_Input = QueryISInnovativeSolutionsCaseClaim_Input
            ' Returns the channel's task without awaiting it, so no continuation runs in this
            ' method.
            Return CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).QueryISInnovativeSolutionsCaseClaimAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CreateISCaseClaim(ByVal request As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest) As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimResponse Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.CreateISCaseClaim
            ' The request object is passed to the channel unchanged, with the same forwarding as
            ' the other interface members.
            Return MyBase.Channel.CreateISCaseClaim(request)
        End Function
        
        ''' <summary>
        ''' Packs the three parts into a CreateISCaseClaimRequest and calls the interface member. It
        ''' then overwrites the caller's Header with the reply's header and returns only the create
        ''' output part.
        ''' </summary>
        Public Function CreateISCaseClaim(ByRef Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal CreateISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaim_Input) As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaim_Output
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.CreateISCaseClaim_Input = CreateISCaseClaim_Input
            Dim retVal As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimResponse = CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).CreateISCaseClaim(inValue)
            Header = retVal.Header
            Return retVal.CreateISCaseClaim_Output
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CreateISCaseClaimAsync(ByVal request As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimResponse) Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.CreateISCaseClaimAsync
            Return MyBase.Channel.CreateISCaseClaimAsync(request)
        End Function
        
        ''' <summary>
        ''' The reply header is not copied back here; read it from the completed
        ''' CreateISCaseClaimResponse.
        ''' </summary>
        Public Function CreateISCaseClaimAsync(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal CreateISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaim_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimResponse)
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.CreateISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.CreateISCaseClaim_Input = CreateISCaseClaim_Input
            Return CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).CreateISCaseClaimAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISCaseClaim(ByVal request As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest) As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimResponse Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.QueryISCaseClaim
            Return MyBase.Channel.QueryISCaseClaim(request)
        End Function
        
        Public Function QueryISCaseClaim(ByRef Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal QueryISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaim_Input) As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaim_Output
            ' Fills the QueryISCaseClaimRequest contract declared at the top of this file through
            ' its parameterless constructor, setting the two headers and the body member one by
            ' one.
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISCaseClaim_Input = QueryISCaseClaim_Input
            Dim retVal As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimResponse = CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).QueryISCaseClaim(inValue)
            ' Replaces the caller's header variable before the output is returned, so a header
            ' reused for the next call is the one the service sent back.
            Header = retVal.Header
            Return retVal.QueryISCaseClaim_Output
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function QueryISCaseClaimAsync(ByVal request As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimResponse) Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.QueryISCaseClaimAsync
            Return MyBase.Channel.QueryISCaseClaimAsync(request)
        End Function
        
        ''' <summary>
        ''' As with the other async overloads, callers take the reply header from the completed
        ''' QueryISCaseClaimResponse.
        ''' </summary>
        Public Function QueryISCaseClaimAsync(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal QueryISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaim_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimResponse)
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.QueryISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.QueryISCaseClaim_Input = QueryISCaseClaim_Input
            Return CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).QueryISCaseClaimAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CancelISCaseClaim(ByVal request As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest) As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimResponse Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.CancelISCaseClaim
            Return MyBase.Channel.CancelISCaseClaim(request)
        End Function
        
        ''' <summary>
        ''' Follows the same header round trip as the other synchronous overloads. The caller's
        ''' Header variable is replaced by the reply's header, and only the cancel output part is
        ''' returned.
        ''' </summary>
        Public Function CancelISCaseClaim(ByRef Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal CancelISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaim_Input) As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaim_Output
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.CancelISCaseClaim_Input = CancelISCaseClaim_Input
            Dim retVal As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimResponse = CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).CancelISCaseClaim(inValue)
            Header = retVal.Header
            Return retVal.CancelISCaseClaim_Output
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CancelISCaseClaimAsync(ByVal request As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimResponse) Implements EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim.CancelISCaseClaimAsync
            Return MyBase.Channel.CancelISCaseClaimAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the channel's pending task. Aborting the client before that task completes makes
        ''' the call fail.
        ''' </summary>
        Public Function CancelISCaseClaimAsync(ByVal Header As EVNEFEN.CCMSISCaseClaimV2.Header, ByVal ProcessingInstructions As EVNEFEN.CCMSISCaseClaimV2.ProcessingInstructions, ByVal CancelISCaseClaim_Input As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaim_Input) As System.Threading.Tasks.Task(Of EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimResponse)
            Dim inValue As EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest = New EVNEFEN.CCMSISCaseClaimV2.CancelISCaseClaimRequest()
            inValue.Header = Header
            inValue.ProcessingInstructions = ProcessingInstructions
            inValue.CancelISCaseClaim_Input = CancelISCaseClaim_Input
            Return CType(Me,EVNEFEN.CCMSISCaseClaimV2.IISCaseClaim).CancelISCaseClaimAsync(inValue)
        End Function
    End Class
End Namespace
