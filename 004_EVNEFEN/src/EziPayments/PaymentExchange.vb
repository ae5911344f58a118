Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EziPayments

    ''' <summary>
    ''' Client of EziDebit's older PaymentExchange web service. Answers are status codes ("S" for success)
    ''' or data sets; the address is set through Url.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="PaymentExchange", [Namespace]:="https://px.ezidebit.com.au/")>
    Public Class PaymentExchange
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
        End Sub

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/IsSytemLocked", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function IsSytemLocked(ByVal DigitalKey As String) As String
            Dim results() As Object = Me.Invoke("IsSytemLocked", New Object() {DigitalKey})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/AddCustomer", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AddCustomer(ByVal DigitalKey As String, ByVal YourSystemReference As String, ByVal YourGeneralReference As String, ByVal LastName As String, ByVal FirstName As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal AddressSuburb As String, ByVal AddressState As String, ByVal AddressPostCode As String, ByVal EmailAddress As String, ByVal MobilePhoneNumber As String, ByVal ContractStartDate As String, ByVal SmsPaymentReminder As String, ByVal SmsFailedNotification As String, ByVal SmsExpiredCard As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("AddCustomer", New Object() {DigitalKey, YourSystemReference, YourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState, AddressPostCode, EmailAddress, MobilePhoneNumber, ContractStartDate, SmsPaymentReminder, SmsFailedNotification, SmsExpiredCard, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/EditCustomerDetails", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerDetails(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal NewYourSystemReference As String, ByVal YourGeneralReference As String, ByVal LastName As String, ByVal FirstName As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal AddressSuburb As String, ByVal AddressState As String, ByVal AddressPostCode As String, ByVal EmailAddress As String, ByVal MobilePhoneNumber As String, ByVal SmsPaymentReminder As String, ByVal SmsFailedNotification As String, ByVal SmsExpiredCard As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("EditCustomerDetails", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, NewYourSystemReference, YourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState, AddressPostCode, EmailAddress, MobilePhoneNumber, SmsPaymentReminder, SmsFailedNotification, SmsExpiredCard, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/GetCustomerDetails", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetCustomerDetails(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomerDetails", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference})
            Return CType(results(0), System.Data.DataSet)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/EditCustomerBankAccount", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerBankAccount(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal BankAccountName As String, ByVal BankAccountBSB As String, ByVal BankAccountNumber As String, ByVal Reactivate As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("EditCustomerBankAccount", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, BankAccountName, BankAccountBSB, BankAccountNumber, Reactivate, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/EditCustomerCreditCard", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerCreditCard(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal NameOnCreditCard As String, ByVal CreditCardNumber As String, ByVal CreditCardExpiryYear As Integer, ByVal CreditCardExpiryMonth As Integer, ByVal CreditCardCCV As String, ByVal Reactivate As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("EditCustomerCreditCard", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, NameOnCreditCard, CreditCardNumber, CreditCardExpiryYear, CreditCardExpiryMonth, CreditCardCCV, Reactivate, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/AddPayment", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AddPayment(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal DebitDate As String, ByVal PaymentAmountInCents As Long, ByVal PaymentReference As String, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("AddPayment", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, DebitDate, PaymentAmountInCents, PaymentReference, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/DeletePayment", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function DeletePayment(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal PaymentReference As String, ByVal DebitDate As String, ByVal PaymentAmountInCents As Long, ByVal Username As String) As String
            Dim results() As Object = Me.Invoke("DeletePayment", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, PaymentReference, DebitDate, PaymentAmountInCents, Username})
            Return CType(results(0), String)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/GetPaymentsEx", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetPaymentsEx(ByVal DigitalKey As String, ByVal PaymentType As String, ByVal PaymentMethod As String, ByVal PaymentSource As String, ByVal PaymentReference As String, ByVal DateFrom As String, ByVal DateTo As String, ByVal DateField As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPaymentsEx", New Object() {DigitalKey, PaymentType, PaymentMethod, PaymentSource, PaymentReference, DateFrom, DateTo, DateField, EziDebitCustomerID, YourSystemReference})
            Return CType(results(0), System.Data.DataSet)
        End Function
    End Class
End Namespace
