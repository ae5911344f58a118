Option Strict Off
Option Explicit On

' Answers of the CCMS IS case claim service (v2) and the Common types its contract names as known types.
Namespace CCMSISCaseClaimV2

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateISCaseClaimResponse

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public CreateISCaseClaim_Output As CreateISCaseClaim_Output

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Header As Header, ByVal CreateISCaseClaim_Output As CreateISCaseClaim_Output)
            MyBase.New
            Me.Header = Header
            Me.CreateISCaseClaim_Output = CreateISCaseClaim_Output
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISCaseClaimResponse

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public QueryISCaseClaim_Output As QueryISCaseClaim_Output

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Header As Header, ByVal QueryISCaseClaim_Output As QueryISCaseClaim_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryISCaseClaim_Output = QueryISCaseClaim_Output
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CancelISCaseClaimResponse

        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public CancelISCaseClaim_Output As CancelISCaseClaim_Output

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Header As Header, ByVal CancelISCaseClaim_Output As CancelISCaseClaim_Output)
            MyBase.New
            Me.Header = Header
            Me.CancelISCaseClaim_Output = CancelISCaseClaim_Output
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlDetailsOutputType
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class timeSliceType
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class noteType
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class consentType
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class sortablePageableType
    End Class
End Namespace
