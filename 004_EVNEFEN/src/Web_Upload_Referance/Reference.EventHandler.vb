' Declares the single callback raised when an asynchronous Upload call to the web service
' finishes.
Option Strict Off
Option Explicit On

Namespace Web_Upload_Referance

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UploadCompletedEventHandler(ByVal sender As Object, ByVal e As UploadCompletedEventArgs)
End Namespace
