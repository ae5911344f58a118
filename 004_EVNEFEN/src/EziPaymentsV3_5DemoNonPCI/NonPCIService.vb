Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EziPaymentsV3_5DemoNonPCI

    ''' <summary>
    ''' Client of EziDebit's non-PCI service (v3.5): customers and scheduled payments. The address is set
    ''' through Url or the constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="NonPCIService", [Namespace]:="https://px.ezidebit.com.au/")>
    Public Class NonPCIService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(url As String)
            MyBase.New
            Me.Url = url
        End Sub

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/IsSystemLocked", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function IsSystemLocked(ByVal DigitalKey As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("IsSystemLocked", New Object() {DigitalKey})
            Return CType(results(0), EziResponseOfstring)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/AddCustomer", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AddCustomer(ByVal DigitalKey As String, ByVal YourSystemReference As String, ByVal YourGeneralReference As String, ByVal LastName As String, ByVal FirstName As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal AddressSuburb As String, ByVal AddressState As String, ByVal AddressPostCode As String, ByVal EmailAddress As String, ByVal MobilePhoneNumber As String, ByVal ContractStartDate As String, ByVal SmsPaymentReminder As String, ByVal SmsFailedNotification As String, ByVal SmsExpiredCard As String, ByVal Username As String) As EziResponseOfNewCustomerXcXH3liW
            Dim results() As Object = Me.Invoke("AddCustomer", New Object() {DigitalKey, YourSystemReference, YourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState, AddressPostCode, EmailAddress, MobilePhoneNumber, ContractStartDate, SmsPaymentReminder, SmsFailedNotification, SmsExpiredCard, Username})
            Return CType(results(0), EziResponseOfNewCustomerXcXH3liW)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/EditCustomerDetails", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EditCustomerDetails(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal NewYourSystemReference As String, ByVal YourGeneralReference As String, ByVal LastName As String, ByVal FirstName As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal AddressSuburb As String, ByVal AddressState As String, ByVal AddressPostCode As String, ByVal EmailAddress As String, ByVal MobilePhoneNumber As String, ByVal SmsPaymentReminder As String, ByVal SmsFailedNotification As String, ByVal SmsExpiredCard As String, ByVal Username As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("EditCustomerDetails", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, NewYourSystemReference, YourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState, AddressPostCode, EmailAddress, MobilePhoneNumber, SmsPaymentReminder, SmsFailedNotification, SmsExpiredCard, Username})
            Return CType(results(0), EziResponseOfstring)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/GetCustomerDetails", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetCustomerDetails(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String) As EziResponseOfCustomerDetailsTHgMB7oL
            Dim results() As Object = Me.Invoke("GetCustomerDetails", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference})
            Return CType(results(0), EziResponseOfCustomerDetailsTHgMB7oL)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/AddPayment", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AddPayment(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal DebitDate As String, ByVal PaymentAmountInCents As Long, <XmlIgnore()> ByVal PaymentAmountInCentsSpecified As Boolean, ByVal PaymentReference As String, ByVal Username As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("AddPayment", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, DebitDate, PaymentAmountInCents, PaymentAmountInCentsSpecified, PaymentReference, Username})
            Return CType(results(0), EziResponseOfstring)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/DeletePayment", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function DeletePayment(ByVal DigitalKey As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String, ByVal PaymentReference As String, ByVal DebitDate As String, ByVal PaymentAmountInCents As Long, <XmlIgnore()> ByVal PaymentAmountInCentsSpecified As Boolean, ByVal Username As String) As EziResponseOfstring
            Dim results() As Object = Me.Invoke("DeletePayment", New Object() {DigitalKey, EziDebitCustomerID, YourSystemReference, PaymentReference, DebitDate, PaymentAmountInCents, PaymentAmountInCentsSpecified, Username})
            Return CType(results(0), EziResponseOfstring)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/GetPayments", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetPayments(ByVal DigitalKey As String, ByVal PaymentType As String, ByVal PaymentMethod As String, ByVal PaymentSource As String, ByVal PaymentReference As String, ByVal DateFrom As String, ByVal DateTo As String, ByVal DateField As String, ByVal EziDebitCustomerID As String, ByVal YourSystemReference As String) As EziResponseOfArrayOfPaymentTHgMB7oL
            Dim results() As Object = Me.Invoke("GetPayments", New Object() {DigitalKey, PaymentType, PaymentMethod, PaymentSource, PaymentReference, DateFrom, DateTo, DateField, EziDebitCustomerID, YourSystemReference})
            Return CType(results(0), EziResponseOfArrayOfPaymentTHgMB7oL)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/GetPaymentDetail", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetPaymentDetail(ByVal DigitalKey As String, ByVal PaymentReference As String) As EziResponseOfPaymentDetailTHgMB7oL
            Dim results() As Object = Me.Invoke("GetPaymentDetail", New Object() {DigitalKey, PaymentReference})
            Return CType(results(0), EziResponseOfPaymentDetailTHgMB7oL)
        End Function

        <SoapDocumentMethodAttribute("https://px.ezidebit.com.au/INonPCIService/ProcessRefund", RequestNamespace:="https://px.ezidebit.com.au/", ResponseNamespace:="https://px.ezidebit.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ProcessRefund(ByVal DigitalKey As String, ByVal PaymentID As String, ByVal BankReceiptID As String, ByVal RefundAmountInCents As Integer, <XmlIgnore()> ByVal RefundAmountInCentsSpecified As Boolean) As EziResponseOfRefundPaymentTHgMB7oL
            Dim results() As Object = Me.Invoke("ProcessRefund", New Object() {DigitalKey, PaymentID, BankReceiptID, RefundAmountInCents, RefundAmountInCentsSpecified})
            Return CType(results(0), EziResponseOfRefundPaymentTHgMB7oL)
        End Function
    End Class
End Namespace
