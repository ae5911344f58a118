' Declares the client contract and shared enumerations for the IS case claim service. The
' interface maps four operations to SOAP actions: two queries, plus create and cancel, which
' change state. Each operation has a synchronous method and a Task-returning method bound to the
' same action. The enums are XML-serializable value sets placed in the service's Common schema
' namespaces. The XML serializer writes each enum value as its member name, so renaming a member
' changes what is sent and what can be read. The same enum names are declared again in the other
' service namespaces as separate .NET types, so a value from one namespace is not the same type as
' one from another. Option Strict Off lets this file use late binding and implicit narrowing
' conversions.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2

    '''<summary>
    '''An enumeration of known fault categories.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum FaultCategory

        ''' <summary>
        ''' With no explicit values, members are numbered from zero in declared order, Timeout 0 up
        ''' to Other 5. Timeout is therefore what an unassigned FaultCategory field holds, even when
        ''' no timeout happened.
        ''' </summary>
        Timeout

        Unreachable

        ''' <summary>
        ''' Serialized by name, so this value appears in XML as ValidationError. Inserting a member
        ''' above it would shift the numbers of every later member but not their XML text.
        ''' </summary>
        ValidationError

        UnknownOperation

        InternalServerError

        ''' <summary>
        ''' Other is the last member, with value 5. If the XML carries a name that matches no
        ''' member, the XML serializer fails to read the message; it does not fall back to Other.
        ''' </summary>
        Other
    End Enum

    ''' <summary>
    ''' ConfigurationName is the contract name an endpoint in the application configuration must
    ''' give for a client channel to use this interface. ReplyAction "*" accepts a reply with any
    ''' action header. WCF treats a synchronous method and a Task-returning method with the same
    ''' Action as one operation. Only the synchronous methods carry the fault contract, known-type
    ''' list and XmlSerializerFormat attributes, and all four synchronous methods list identical
    ''' known types. With SupportFaults true, a Fault detail from the service is read by the
    ''' XmlSerializer and surfaces on the client as FaultException(Of Fault).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://api.socialservices.gov.au/CCMS/ISCaseClaim", ConfigurationName:="CCMSISCaseClaimV2.IISCaseClaim")>  _
    Public Interface IISCaseClaim

        '''<summary>
        '''Query accepted and processed Innovative Solution Case Claims. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISInnovativeSolutionsCaseClaim", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISInnovativeSolutionsCaseClaim"& _ 
            "", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessedTransaction)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TransactionResult)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlDetailsOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(timeSliceType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(noteType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consentType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(sortablePageableType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(NewISCaseClaim)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessingInstructions)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Header)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISInnovativeSolutionsCaseClaim())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISCaseClaim())),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryISInnovativeSolutionsCaseClaim(ByVal request As QueryISInnovativeSolutionsCaseClaimRequest) As QueryISInnovativeSolutionsCaseClaimResponse

        '''<summary>
        '''Query accepted and processed Innovative Solution Case Claims. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISInnovativeSolutionsCaseClaim", ReplyAction:="*")>  _
        Function QueryISInnovativeSolutionsCaseClaimAsync(ByVal request As QueryISInnovativeSolutionsCaseClaimRequest) As System.Threading.Tasks.Task(Of QueryISInnovativeSolutionsCaseClaimResponse)

        '''<summary>
        '''Creates a new Innovative Solutions (IS) Case Claim. This operation changes system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CreateISCaseClaim", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CreateISCaseClaim", Name:="Fault"& _ 
            "", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessedTransaction)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TransactionResult)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlDetailsOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(timeSliceType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(noteType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consentType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(sortablePageableType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(NewISCaseClaim)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessingInstructions)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Header)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISInnovativeSolutionsCaseClaim())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISCaseClaim())),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CreateISCaseClaim(ByVal request As CreateISCaseClaimRequest) As CreateISCaseClaimResponse

        '''<summary>
        '''Creates a new Innovative Solutions (IS) Case Claim. This operation changes system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CreateISCaseClaim", ReplyAction:="*")>  _
        Function CreateISCaseClaimAsync(ByVal request As CreateISCaseClaimRequest) As System.Threading.Tasks.Task(Of CreateISCaseClaimResponse)

        '''<summary>
        '''Query IS Case Claims. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISCaseClaim", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISCaseClaim", Name:="Fault",  _
            [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessedTransaction)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TransactionResult)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlDetailsOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(timeSliceType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(noteType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consentType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(sortablePageableType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(NewISCaseClaim)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessingInstructions)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Header)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISInnovativeSolutionsCaseClaim())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISCaseClaim())),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryISCaseClaim(ByVal request As QueryISCaseClaimRequest) As QueryISCaseClaimResponse

        '''<summary>
        '''Query IS Case Claims. This operation does not change system state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/QueryISCaseClaim", ReplyAction:="*")>  _
        Function QueryISCaseClaimAsync(ByVal request As QueryISCaseClaimRequest) As System.Threading.Tasks.Task(Of QueryISCaseClaimResponse)

        '''<summary>
        '''Cancels an already accepted and processed Innovative Solutions (IS) Case Claim, effectively reversing the case claim. This operation changes system
        '''state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CancelISCaseClaim", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CancelISCaseClaim", Name:="Faul"& _ 
            "t", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessedTransaction)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TransactionResult)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlDetailsOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(timeSliceType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(noteType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consentType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(sortablePageableType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(pagingControlOutputType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(NewISCaseClaim)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CancelISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(QueryISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Output)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(CreateISCaseClaim_Input)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ProcessingInstructions)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Header)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISInnovativeSolutionsCaseClaim())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ISCaseClaim())),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CancelISCaseClaim(ByVal request As CancelISCaseClaimRequest) As CancelISCaseClaimResponse

        '''<summary>
        '''Cancels an already accepted and processed Innovative Solutions (IS) Case Claim, effectively reversing the case claim. This operation changes system
        '''state.
        '''</summary>
        '''<param name="request">The request message</param>
        '''<returns>The response message</returns>
        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCaseClaim/CancelISCaseClaim", ReplyAction:="*")>  _
        Function CancelISCaseClaimAsync(ByVal request As CancelISCaseClaimRequest) As System.Threading.Tasks.Task(Of CancelISCaseClaimResponse)
    End Interface

    '''<summary>
    '''An enumeration of allowed message log levels.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum MessageLevel

        ''' <summary>
        ''' Debug is 0, Information 1, Warning 2 and [Error] 3, so numeric comparisons order the
        ''' levels in that sequence. Reordering members would change such comparisons and change the
        ''' default, which is currently Debug.
        ''' </summary>
        Debug

        Information

        Warning

        ''' <summary>
        ''' Brackets only escape the Error keyword; the member's name, and so its XML text, is
        ''' Error.
        ''' </summary>
        [Error]
    End Enum

    '''<summary>
    '''An enumeration of known status codes.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum TransactionStatusCode

        ''' <summary>
        ''' Success is 0, so a TransactionStatusCode that was never assigned reads as Success rather
        ''' than as any failure.
        ''' </summary>
        Success

        Warning

        ''' <summary>
        ''' Failed is 2 and [Error] is 3, two separate values. A test such as status = Failed does
        ''' not match a status of Error, and neither test matches Warning.
        ''' </summary>
        Failed

        [Error]
    End Enum

    '''<summary>
    '''An enumeration of string values that can be used in place of boolean: Y for true, N for false.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Enum stringBYN

        ''' <summary>
        ''' Y is 0, so an unassigned stringBYN field holds Y. This enum belongs to the Common/v2 XML
        ''' namespace, not Common like the enums above, and it serializes as the literal text Y or
        ''' N.
        ''' </summary>
        Y

        ''' <summary>
        ''' N is 1. Numeric conversion reverses the meaning: CBool(stringBYN.Y) gives False because
        ''' Y is 0, and N gives True. Turning these values into a Boolean therefore needs an
        ''' explicit mapping by member.
        ''' </summary>
        N
    End Enum
End Namespace
