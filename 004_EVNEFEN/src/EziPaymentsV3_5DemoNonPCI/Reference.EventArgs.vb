' Carries the outcome of six asynchronous web-service calls back to their completion handlers, one
' event-argument class per operation. Each class keeps the raw results array handed to its Friend
' constructor and passes the error, cancellation flag and caller state to AsyncCompletedEventArgs.
' Reading Result first checks the stored outcome through RaiseExceptionIfNecessary and only then
' casts the first array element to that operation's response type. Handlers should therefore test
' Error or Cancelled before touching Result, or be ready for it to throw.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EziPaymentsV3_5DemoNonPCI
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsSystemLockedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped array whose element 0 holds the deserialized response; no other index is read
        ''' here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one; the base class stores exception,
        ''' cancelled and userState for its Error, Cancelled and UserState properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' Throws before the array is read: a TargetInvocationException wrapping Error when
                ' one was recorded, otherwise an InvalidOperationException when Cancelled is True,
                ' so a failed call never reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' CType raises InvalidCastException if element 0 holds some other type; a Nothing
                ' element comes back as Nothing.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PaymentExchangeVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessRefundCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfRefundPaymentTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be an EziResponseOfRefundPaymentTHgMB7oL or the cast fails.
                Return CType(Me.results(0),EziResponseOfRefundPaymentTHgMB7oL)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBPayCRNCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfDataTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfDataTHgMB7oL)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerFeesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfArrayOfCustomerFeeTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfArrayOfCustomerFeeTHgMB7oL)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EziResponseOfArrayOfCustomerTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only when neither Error nor Cancelled is set; the cast targets
                ' EziResponseOfArrayOfCustomerTHgMB7oL.
                Return CType(Me.results(0),EziResponseOfArrayOfCustomerTHgMB7oL)
            End Get
        End Property
    End Class
    
End Namespace
