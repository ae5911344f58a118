Option Strict Off
Option Explicit On

' Service contract and answers of the CCMS remittance service (v2), with the Common enumerations its records use.
Namespace CCMSRemittanceV2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://api.socialservices.gov.au/CCMS/Remittance", ConfigurationName:="CCMSRemittanceV2.IRemittance")>  _
    Public Interface IRemittance

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryRemittance", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryRemittance", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryRemittance(ByVal request As QueryRemittanceRequest) As QueryRemittanceResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryRemittance", ReplyAction:="*")>  _
        Function QueryRemittanceAsync(ByVal request As QueryRemittanceRequest) As System.Threading.Tasks.Task(Of QueryRemittanceResponse)

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryPayments", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(Fault), Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryPayments", Name:="Fault", [Namespace]:="http://api.socialservices.gov.au/Common"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function QueryPayments(ByVal request As QueryPaymentsRequest) As QueryPaymentsResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://api.socialservices.gov.au/CCMS/Remittance/QueryPayments", ReplyAction:="*")>  _
        Function QueryPaymentsAsync(ByVal request As QueryPaymentsRequest) As System.Threading.Tasks.Task(Of QueryPaymentsResponse)

    End Interface

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryRemittanceResponse

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance", Order:=0)>  _
        Public QueryRemittance_Output As QueryRemittance_Output

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Header As Header, ByVal QueryRemittance_Output As QueryRemittance_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryRemittance_Output = QueryRemittance_Output
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryPaymentsResponse

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance", Order:=0)>  _
        Public QueryPayments_Output As QueryPayments_Output

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Header As Header, ByVal QueryPayments_Output As QueryPayments_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryPayments_Output = QueryPayments_Output
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum FaultCategory
        Timeout
        Unreachable
        ValidationError
        UnknownOperation
        InternalServerError
        Other
    End Enum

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
End Namespace
