' Declares the callbacks a web service client raises when its asynchronous calls finish. Each
' delegate takes the object that raised the event and an event-arguments object tied to one
' operation, such as a payment status query, a refund or a GetScheduledPayments call. The args
' type in the signature is the only thing that links a handler to an operation, so a handler
' written for one call cannot be attached to another call's completion event. Option Strict Off
' allows late binding and implicit narrowing conversions anywhere in the file.
Option Strict Off
Option Explicit On

Namespace EziPaymentsV3_5DemoNonPCI

    ''' <summary>
    ''' The GeneratedCode attribute marks the delegate as written by the System.Web.Services
    ''' tooling. Regenerating the service reference rewrites these declarations, so behaviour should
    ''' be added in the code that handles the events, not here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetPaymentDetailPlusNextPaymentInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentDetailPlusNextPaymentInfoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetPaymentStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentStatusCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetScheduledPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetScheduledPaymentsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub IsBsbValidCompletedEventHandler(ByVal sender As Object, ByVal e As IsBsbValidCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub IsSystemLockedCompletedEventHandler(ByVal sender As Object, ByVal e As IsSystemLockedCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub PaymentExchangeVersionCompletedEventHandler(ByVal sender As Object, ByVal e As PaymentExchangeVersionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub ProcessRefundCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessRefundCompletedEventArgs)

    ''' <summary>
    ''' This follows the same (sender, e) shape as every delegate above; only the args class
    ''' changes. Supporting another operation needs one more delegate of this form with its own args
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub TestFunctionCompletedEventHandler(ByVal sender As Object, ByVal e As TestFunctionCompletedEventArgs)
End Namespace
