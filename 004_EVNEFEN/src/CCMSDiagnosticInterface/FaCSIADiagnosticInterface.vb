' SOAP client over the WSE 3.0 client protocol, exposing one Ping operation in blocking and
' event-based asynchronous forms. The constructor reads the endpoint URL from application settings
' and turns on default credentials when that URL is localhost on port 1024 or above. The shadowed
' Url and UseDefaultCredentials share useDefaultCredentialsSetExplicitly, so that automatic choice
' is undone on a move to a non-local URL unless a caller set credentials. PingAsync routes
' completion through OnPingOperationCompleted, which raises PingCompleted.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSDiagnosticInterface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FaCSIADiagnosticInterface", [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class FaCSIADiagnosticInterface
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol
        
        ''' <summary>
        ''' Created on the first PingAsync and reused after that.
        ''' </summary>
        Private PingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's automatic local-URL credential choice is in force.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.KM5_CCBApprovalInterface_FaCSIACCBApprovalInterface
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' This checks the old URL before assigning the new one. For example, moving from
                ' localhost:8080 to a remote host turns default credentials off, unless they were
                ' set explicitly.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' Marks the choice as the caller's, so a later Url change leaves it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event PingCompleted As PingCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("document/http://facsia.gov.au/interfaces:Ping", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Ping(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://facsia.gov.au/interfaces")> ByVal Ping_Input As Ping_Input) As <System.Xml.Serialization.XmlElementAttribute("Ping_Output", [Namespace]:="http://facsia.gov.au/interfaces")> Ping_Output
            ' Invoke sends the document-literal, bare request; slot 0 of the result array is the
            ' reply.
            Dim results() As Object = Me.Invoke("Ping", New Object() {Ping_Input})
            Return CType(results(0),Ping_Output)
        End Function
        
        Public Overloads Sub PingAsync(ByVal Ping_Input As Ping_Input)
            Me.PingAsync(Ping_Input, Nothing)
        End Sub
        
        Public Overloads Sub PingAsync(ByVal Ping_Input As Ping_Input, ByVal userState As Object)
            If (Me.PingOperationCompleted Is Nothing) Then
                Me.PingOperationCompleted = AddressOf Me.OnPingOperationCompleted
            End If
            Me.InvokeAsync("Ping", New Object() {Ping_Input}, Me.PingOperationCompleted, userState)
        End Sub
        
        Private Sub OnPingOperationCompleted(ByVal arg As Object)
            ' PingCompletedEvent is the event's hidden delegate; with no handlers attached, the
            ' result is dropped.
            If (Not (Me.PingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PingCompleted(Me, New PingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The userState must be the same object passed to PingAsync to cancel that call.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a non-empty string that is not an absolute URI.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are needed. For example, localhost:8080 gives True, while localhost
            ' on port 80 and otherhost:8080 both give False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
