Option Strict Off
Option Explicit On

' Common types of the CCMS messages service (v2) that its Fault and ProcessedTransaction records hold.
Namespace CCMSMessagesV2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class TransactionStatus

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionStatusCode As TransactionStatusCode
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
    Public Enum TransactionStatusCode
        Success
        Warning
        Failed
        [Error]
    End Enum
End Namespace
