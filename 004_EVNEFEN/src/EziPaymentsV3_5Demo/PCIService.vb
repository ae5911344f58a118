Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EziPaymentsV3_5Demo

    ''' <summary>
    ''' Client of EziDebit's PCI service (v3.5): a customer's bank account and credit card. The address is
    ''' set through Url or the constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="PCIService", [Namespace]:="https://px.ezidebit.com.au/")>
    Public Class PCIService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(url As String)
            MyBase.New
            Me.Url = url
        End Sub

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/IPCIService/EditCustomerBankAccount", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerBankAccount(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal BankAccountName As String, ByVal BankAccountBSB As String, ByVal BankAccountNumber As String, ByVal Reactivate As String, ByVal Username As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("EditCustomerBankAccount", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, BankAccountName, BankAccountBSB, BankAccountNumber, Reactivate, Username})
            Return CType(results(0), EziResponseOfstring)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/IPCIService/EditCustomerCreditCard", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerCreditCard(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal NameOnCreditCard As String, ByVal CreditCardNumber As String, ByVal CreditCardExpiryYear As Integer, ByVal CreditCardExpiryMonth As Integer, ByVal Reactivate As String, ByVal Username As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("EditCustomerCreditCard", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, NameOnCreditCard, CreditCardNumber, CreditCardExpiryYear, CreditCardExpiryMonth, Reactivate, Username})
            Return CType(results(0), EziResponseOfstring)
        End Function
    End Class
End Namespace
