Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace CCMSDiagnosticV2

    '''<summary>
    '''An enumeration of known fault categories.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum FaultCategory

        ''' <summary>
        ''' Members travel in XML as their names, so renaming one breaks deserialization. A category
        ''' sent by the service that is not listed here makes the XmlSerializer throw.
        ''' </summary>
        Timeout

        Unreachable

        ValidationError

        UnknownOperation

        InternalServerError

        Other
    End Enum

    ''' <summary>
    ''' ConfigurationName must match the contract named in the client endpoint configuration. Ping
    ''' and PingAsync share one Action, so WCF treats them as one operation, and that Action must
    ''' stay identical on both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://api.socialservices.gov.au/CCMS/Diagnostic", ConfigurationName:="CCMSDiagnosticV2.IDiagnostic")>  _
    Public Interface IDiagnostic

        '''<summary>
        '''Diagnostic operation designed to be used to check the availability of the service and the connection back to DHS systems. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Diagnostic/Ping", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/Diagnostic/Ping", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessedTransaction)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TransactionResult)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlDetailsOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(timeSliceType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(noteType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consentType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(sortablePageableType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessingInstructions)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Header)),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Ping(ByVal request As PingRequest) As PingResponse

        '''<summary>
        '''Diagnostic operation designed to be used to check the availability of the service and the connection back to DHS systems. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Diagnostic/Ping", ReplyAction:="*")>  _
        Function PingAsync(ByVal request As PingRequest) As System.Threading.Tasks.Task(Of PingResponse)
    End Interface

    '''<summary>
    '''An enumeration of allowed message log levels.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum MessageLevel

        ''' <summary>
        ''' This is serialized by name in the Common namespace. Member order only sets the numeric
        ''' values used in code.
        ''' </summary>
        Debug

        Information

        Warning

        ''' <summary>
        ''' The brackets escape the keyword; the XML text is still Error.
        ''' </summary>
        [Error]
    End Enum

    '''<summary>
    '''An enumeration of known status codes.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum TransactionStatusCode

        ''' <summary>
        ''' Warning and Error here are separate from the MessageLevel members of the same name.
        ''' </summary>
        Success

        Warning

        Failed

        [Error]
    End Enum
End Namespace
