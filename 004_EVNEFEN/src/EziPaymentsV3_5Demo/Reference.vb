' Defines the messages a SOAP client exchanges with a payment web service, and the event-argument
' types that deliver the results of its asynchronous calls. The EziResponse classes wrap a call's
' outcome as an integer error code and an error message; three of them also carry a typed Data
' payload of AccountDetails, RealtimePaymentResponse or NewCustomer. The XmlSerializer maps each
' class to XML in the namespace named by its XmlType attribute. It writes each Integer member only
' when the matching Specified flag is True, and sets that flag when it reads the element from a
' reply. Each CompletedEventArgs class holds the raw results array of one finished asynchronous
' call. Its Result property rethrows any failure or cancellation before casting element 0 to the
' matching response type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace EziPaymentsV3_5Demo
    
    ''' <summary>
    ''' Reply wrapper whose type is the Result of the EditCustomerBankAccount,
    ''' EditCustomerCreditCard and TestFunction completions below. Serializable allows binary or
    ''' session serialization of an instance. DebuggerStepThrough makes the debugger step over these
    ''' one-line accessors. XmlType puts the element in the service namespace, so the serializer
    ''' matches reply elements only when they are in that namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class EziResponseOfstring
        
        Private dataField As String
        
        ''' <summary>
        ''' Numeric error code from the service. It defaults to 0, so the value only means something
        ''' when errorFieldSpecified is True.
        ''' </summary>
        Private errorField As Integer
        
        ''' <summary>
        ''' The serializer sets this when the reply contains an Error element. It reads it before
        ''' writing one, so while it is False, Error is left out of outgoing XML.
        ''' </summary>
        Private errorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Message text paired with the error code. It is Nothing when the reply omits the element
        ''' or marks it nil.
        ''' </summary>
        Private errorMessageField As String
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                ' Error is a Visual Basic keyword, so the property name is bracketed; the XML
                ' element is still named Error.
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ErrorSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. The serializer only uses it
                ' through the naming pattern of Error followed by Specified.
                Return Me.errorFieldSpecified
            End Get
            Set
                Me.errorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ErrorMessage() As String
            Get
                ' IsNullable means a Nothing message is written as an empty element marked
                ' xsi:nil, not dropped, and reads back as Nothing.
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class AccountDetails
        
        ''' <summary>
        ''' Stored payment account of one customer, as returned inside an account-details reply. The
        ''' bank-account fields (AccountHolderName, AccountNumber, BSB) and the card fields sit side
        ''' by side, and nothing in this class requires that only one set is filled.
        ''' </summary>
        Private accountHolderNameField As String
        
        Private accountNumberField As String
        
        ''' <summary>
        ''' BSB is held as text, so leading zeros and any separator pass through serialization
        ''' unchanged.
        ''' </summary>
        Private bSBField As String
        
        Private cardHolderNameField As String
        
        ''' <summary>
        ''' The card number is text, not a number, so leading digits and long lengths are carried
        ''' exactly.
        ''' </summary>
        Private creditCardNumberField As String
        
        ''' <summary>
        ''' Month and year are plain Integers with no range check here; an unset value reads as 0.
        ''' </summary>
        Private expiryMonthField As Integer
        
        ''' <summary>
        ''' Must be True for ExpiryMonth to be written to XML. The serializer sets it when a reply
        ''' contains the element.
        ''' </summary>
        Private expiryMonthFieldSpecified As Boolean
        
        Private expiryYearField As Integer
        
        ''' <summary>
        ''' Companion flag for ExpiryYear, with the same rule as expiryMonthFieldSpecified.
        ''' </summary>
        Private expiryYearFieldSpecified As Boolean
        
        ''' <summary>
        ''' Payment method as free text from the service; this class defines no allowed values.
        ''' </summary>
        Private paymentMethodField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AccountHolderName() As String
            Get
                Return Me.accountHolderNameField
            End Get
            Set
                Me.accountHolderNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property BSB() As String
            Get
                Return Me.bSBField
            End Get
            Set
                Me.bSBField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CardHolderName() As String
            Get
                Return Me.cardHolderNameField
            End Get
            Set
                Me.cardHolderNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CreditCardNumber() As String
            Get
                Return Me.creditCardNumberField
            End Get
            Set
                Me.creditCardNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryMonth() As Integer
            Get
                Return Me.expiryMonthField
            End Get
            Set
                Me.expiryMonthField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExpiryMonthSpecified() As Boolean
            Get
                ' Setting ExpiryMonth alone does not send it. Code that builds an AccountDetails
                ' must also set this to True, or the month element is omitted.
                Return Me.expiryMonthFieldSpecified
            End Get
            Set
                Me.expiryMonthFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryYear() As Integer
            Get
                Return Me.expiryYearField
            End Get
            Set
                Me.expiryYearField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExpiryYearSpecified() As Boolean
            Get
                ' Likewise ExpiryYear is only sent when this is True. Example: ExpiryYear = 2030
                ' with this flag still False serializes with no year element at all.
                Return Me.expiryYearFieldSpecified
            End Get
            Set
                Me.expiryYearFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentMethod() As String
            Get
                Return Me.paymentMethodField
            End Get
            Set
                Me.paymentMethodField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class EziResponseOfAccountDetailsTHgMB7oL
        
        ''' <summary>
        ''' Account-details payload. It is Nothing when the reply has no Data element or marks it
        ''' nil, so test it before dereferencing.
        ''' </summary>
        Private dataField As AccountDetails
        
        ''' <summary>
        ''' Error code with the same meaning as in EziResponseOfstring; 0 unless errorFieldSpecified
        ''' shows it came from the reply.
        ''' </summary>
        Private errorField As Integer
        
        ''' <summary>
        ''' Set by the serializer when the reply carries an Error element; while False, Error is not
        ''' written.
        ''' </summary>
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As AccountDetails
            Get
                ' Returns the deserialized AccountDetails object itself, so changes made through
                ' it show in this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ErrorSpecified() As Boolean
            Get
                Return Me.errorFieldSpecified
            End Get
            Set
                Me.errorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class RealtimePaymentResponse
        
        ''' <summary>
        ''' Outcome of a real-time card or token payment. Every member is a string, so result codes
        ''' are compared as text and nothing here parses them.
        ''' </summary>
        Private bankReceiptIDField As String
        
        Private exchangePaymentIDField As String
        
        ''' <summary>
        ''' PaymentResult, PaymentResultCode and PaymentResultText are separate strings; no code
        ''' here keeps them consistent with each other.
        ''' </summary>
        Private paymentResultField As String
        
        Private paymentResultCodeField As String
        
        Private paymentResultTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property BankReceiptID() As String
            Get
                ' Each string member is nullable in XML, so a nil element and a missing element
                ' both read back as Nothing.
                Return Me.bankReceiptIDField
            End Get
            Set
                Me.bankReceiptIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExchangePaymentID() As String
            Get
                Return Me.exchangePaymentIDField
            End Get
            Set
                Me.exchangePaymentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentResult() As String
            Get
                Return Me.paymentResultField
            End Get
            Set
                Me.paymentResultField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentResultCode() As String
            Get
                Return Me.paymentResultCodeField
            End Get
            Set
                Me.paymentResultCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentResultText() As String
            Get
                Return Me.paymentResultTextField
            End Get
            Set
                Me.paymentResultTextField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class EziResponseOfRealtimePaymentResponseTHgMB7oL
        
        ''' <summary>
        ''' Payment payload, shared by the credit-card and token payment completions. It is Nothing
        ''' when the reply carries no Data element.
        ''' </summary>
        Private dataField As RealtimePaymentResponse
        
        ''' <summary>
        ''' Error code for the payment call; only meaningful when errorFieldSpecified is True.
        ''' </summary>
        Private errorField As Integer
        
        ''' <summary>
        ''' Set when the Error element is present in a reply; controls whether Error is written when
        ''' serializing.
        ''' </summary>
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As RealtimePaymentResponse
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ErrorSpecified() As Boolean
            Get
                Return Me.errorFieldSpecified
            End Get
            Set
                Me.errorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Ezidebit.PaymentExchange.V3_3.D"& _
        "ataContracts")>  _
    Public Class NewCustomer
        
        ''' <summary>
        ''' Payload of add-debit replies. Its XmlType namespace differs from the other types in this
        ''' file, so its CustomerRef element is only matched in that data-contract namespace;
        ''' otherwise the serializer skips it and CustomerRef stays 0.
        ''' </summary>
        Private customerRefField As Integer
        
        ''' <summary>
        ''' CustomerRef is only meaningful when this flag is True, because a missing reference also
        ''' reads as 0.
        ''' </summary>
        Private customerRefFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property CustomerRef() As Integer
            Get
                Return Me.customerRefField
            End Get
            Set
                Me.customerRefField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CustomerRefSpecified() As Boolean
            Get
                Return Me.customerRefFieldSpecified
            End Get
            Set
                Me.customerRefFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Public Class EziResponseOfNewCustomerXcXH3liW
        
        ''' <summary>
        ''' New-customer payload for the bank and card debit completions; Nothing when the reply has
        ''' no Data element.
        ''' </summary>
        Private dataField As NewCustomer
        
        Private errorField As Integer
        
        ''' <summary>
        ''' True only when the reply actually contained an Error element.
        ''' </summary>
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As NewCustomer
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ErrorSpecified() As Boolean
            Get
                Return Me.errorFieldSpecified
            End Get
            Set
                Me.errorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditCustomerBankAccountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the finished call, as passed in by the client proxy; element 0 is
        ''' the service reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates it. The exception, cancellation flag and
        ''' user state go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if
                ' the call failed, or InvalidOperationException if it was cancelled. So Result
                ' never returns a value from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' The cast assumes element 0 is an EziResponseOfstring. Nothing there yields
                ' Nothing; any other type throws InvalidCastException.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditCustomerCreditCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same results-array pattern as the bank-account completion, filled for the credit-card
        ''' edit call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' Check Error or Cancelled before reading Result to avoid the exception this
                ' throws for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to the plain string reply type shared with the bank-account
                ' edit.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddCardDebitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous card debit call; element 0 holds the new-customer reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfNewCustomerXcXH3liW
            Get
                ' Throws first if the call failed or was cancelled, so the cast below only runs
                ' for a completed call.
                Me.RaiseExceptionIfNecessary
                ' Returns the wrapper, not NewCustomer itself; CustomerRef is read through Data
                ' and its Specified flag.
                Return CType(Me.results(0),EziResponseOfNewCustomerXcXH3liW)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddBankDebitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous bank debit call, holding the same reply type as the card
        ''' debit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfNewCustomerXcXH3liW
            Get
                ' Rethrows a stored failure wrapped in TargetInvocationException, or throws
                ' InvalidOperationException after cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfNewCustomerXcXH3liW)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessRealtimeCreditCardPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous real-time credit-card payment; element 0 holds the payment
        ''' reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfRealtimePaymentResponseTHgMB7oL
            Get
                ' A failed payment call surfaces here as an exception, not as a Nothing result.
                Me.RaiseExceptionIfNecessary
                ' The same reply type is returned by the token payment completion below.
                Return CType(Me.results(0),EziResponseOfRealtimePaymentResponseTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerAccountDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous account-details query.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfAccountDetailsTHgMB7oL
            Get
                ' Throws for a failed or cancelled call before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                ' Data on the returned wrapper may still be Nothing even when this succeeds,
                ' because the reply can omit it.
                Return CType(Me.results(0),EziResponseOfAccountDetailsTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessRealtimeTokenPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous real-time token payment.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfRealtimePaymentResponseTHgMB7oL
            Get
                ' Same failure and cancellation handling as the other completion types.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfRealtimePaymentResponseTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestFunctionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of the asynchronous TestFunction call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' Reading Result after a failed call throws; read Error instead to inspect the
                ' failure.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to the plain string reply type.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
End Namespace
