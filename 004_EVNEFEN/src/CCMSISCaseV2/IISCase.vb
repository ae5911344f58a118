Option Strict Off
Option Explicit On

' Service contract of the CCMS IS case service (v2), with the Common enumerations its records use.
Namespace CCMSISCaseV2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://api.socialservices.gov.au/CCMS/ISCase", ConfigurationName:="CCMSISCaseV2.IISCase")>  _
    Public Interface IISCase

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISInnovativeSolutionsCase", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISInnovativeSolutionsCase", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryISInnovativeSolutionsCase(ByVal request As QueryISInnovativeSolutionsCaseRequest) As QueryISInnovativeSolutionsCaseResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISInnovativeSolutionsCase", ReplyAction:="*")>  _
        Function QueryISInnovativeSolutionsCaseAsync(ByVal request As QueryISInnovativeSolutionsCaseRequest) As System.Threading.Tasks.Task(Of QueryISInnovativeSolutionsCaseResponse)

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISCases", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISCases", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryISCases(ByVal request As QueryISCasesRequest) As QueryISCasesResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/ISCase/QueryISCases", ReplyAction:="*")>  _
        Function QueryISCasesAsync(ByVal request As QueryISCasesRequest) As System.Threading.Tasks.Task(Of QueryISCasesResponse)

    End Interface

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum MessageLevel
        Debug
        Information
        Warning
        [Error]
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum TransactionStatusCode
        Success
        Warning
        Failed
        [Error]
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Enum stringBYN
        Y
        N
    End Enum
End Namespace
