Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WS_Messages

    ''' <summary>
    ''' Client of the messages web service: runs a statement, or a query whose rows come back as a data set.
    ''' The address is set through Url.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="Service", [Namespace]:="http://tempuri.org/")>
    Public Class Service
        Inherits Microsoft.Web.Services3.WebServicesClientProtocol

        Public Sub New()
            MyBase.New
        End Sub

        <SoapDocumentMethodAttribute("http://tempuri.org/RunQuery", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function RunQuery(ByVal strSQL As String) As String
            Dim results() As Object = Me.Invoke("RunQuery", New Object() {strSQL})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("http://tempuri.org/GetCustomerRecord", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetCustomerRecord(ByVal strSQL As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomerRecord", New Object() {strSQL})
            Return CType(results(0), System.Data.DataSet)
        End Function
    End Class
End Namespace
