' Declares the callbacks a messaging web service client raises when its asynchronous calls finish.
' The operations range from customer lookups and message upload, retrieval and deletion to running
' a query. Each delegate receives the object that raised the event and an args object specific to
' one operation. That args type is the only link between a handler and its call, so handlers
' cannot be shared across operations with different args.
Option Strict Off
Option Explicit On

Namespace WS_Messages

    ''' <summary>
    ''' This delegate is marked as generated by the System.Web.Services tooling. Regenerating the
    ''' service reference rewrites these declarations, so handling logic belongs in the code that
    ''' subscribes to the events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CustomerExistsCompletedEventHandler(ByVal sender As Object, ByVal e As CustomerExistsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub DeleteMessageCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteMessageCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetCustomerRecordCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerRecordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetMessagesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetMyMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyMessagesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub ReturnSingleStringCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnSingleStringCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub RunQueryCompletedEventHandler(ByVal sender As Object, ByVal e As RunQueryCompletedEventArgs)

    ''' <summary>
    ''' This follows the same (sender, e) shape as the delegates above; only the args class differs.
    ''' Adding an operation means declaring another delegate like it with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UploadMessageCompletedEventHandler(ByVal sender As Object, ByVal e As UploadMessageCompletedEventArgs)
End Namespace
