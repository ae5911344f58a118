' Defines the request and response shapes that XmlSerializer maps to SOAP body elements for the
' create, query and cancel claim operations. It also defines the event-argument classes that carry
' an asynchronous call's result back to its handler. Callers fill in an _Input object, which is
' written as XML, and each _Output object is rebuilt from the reply. Because of that, the public
' property names and the XML attributes on them fix the wire format, and renaming one changes what
' is sent or read. Each *CompletedEventArgs class keeps the untyped result array of an
' asynchronous call and casts its first entry to the typed output only when Result is read.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services3

Namespace CCMSISSCaseClaimInterface
    
    ''' <summary>
    ''' AnonymousType:=true makes this class describe the content of one element rather than a
    ''' reusable named schema type. It therefore appears in XML only under the element name its
    ''' operation gives it. The outcome travels as three text fields, and ReceivedISCaseClaim stays
    ''' Nothing when the reply carries no such element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CreateISCaseClaim_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' The nested claim object is rebuilt by the serializer from its own child element, and
        ''' nothing here checks it against the return code.
        ''' </summary>
        Private receivedISCaseClaimField As ReceivedISCaseClaim
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The XML type is xs:integer, which has no size limit, while the property is a String. The
        ''' digits therefore pass through as text with no .NET numeric overflow, and callers must
        ''' parse the value themselves and expect Nothing when the element is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        Public Property ReceivedISCaseClaim() As ReceivedISCaseClaim
            Get
                Return Me.receivedISCaseClaimField
            End Get
            Set
                Me.receivedISCaseClaimField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the search criteria for a claim query. String filters are left out of the XML while
    ''' they are Nothing. The two Date filters are value types that can never be Nothing, so each
    ''' one depends on its paired Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISCaseClaim_Input
        
        Private pageNumberField As String
        
        ''' <summary>
        ''' This is a value type, so its default value exists even when unused. The flag below
        ''' decides whether it is emitted at all.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' XmlSerializer links a member to its Specified companion by the Name+Specified naming
        ''' convention, so setting UpdatedSince alone sends nothing.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        Private iSCaseClaimStatusField As String
        
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        Private iSCaseTypeField As String
        
        Private cCBApprovalIdField As String
        
        Private iSCaseIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        Private iSCaseClaimIdField As String
        
        Private transactionIdField As String
        
        ''' <summary>
        ''' PageNumber and PageSize travel as xs:integer text. For example, PageNumber "2" with
        ''' PageSize "50" is sent as exactly those digits, and no range check is made here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No DataType is given, so the value is written as a full xs:dateTime that includes the
        ''' time of day, unlike the date-only WeekEnding below.
        ''' </summary>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, and it only controls whether
        ''' UpdatedSince is emitted. When an object is read from XML, the serializer sets it True if
        ''' the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property
        
        Public Property ISCaseClaimStatus() As String
            Get
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
            End Set
        End Property
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar part, so a WeekEnding holding a time such as
        ''' 15:30 is sent as just its day and the time is lost.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True together with WeekEnding. While it is False, the Date stays in memory
        ''' but no WeekEnding element is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        Public Property ISCaseType() As String
            Get
                Return Me.iSCaseTypeField
            End Get
            Set
                Me.iSCaseTypeField = value
            End Set
        End Property
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
            End Set
        End Property
        
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
            End Set
        End Property
        
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
            End Set
        End Property
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries one page of claims plus the same text status fields as the other outputs. LastPage
    ''' is plain text that is not interpreted here, so a caller paging through results has to
    ''' examine its value itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryISCaseClaim_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        ''' <summary>
        ''' The whole page arrives as one array. It is Nothing when the reply has no list wrapper
        ''' element, which is different from an empty array.
        ''' </summary>
        Private listOfISCaseClaimsField() As ISCaseClaim
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The array is written as a ListOfISCaseClaims wrapper with one child element per
        ''' ISCaseClaim. IsNullable false means Nothing entries are skipped rather than written as
        ''' nil elements, so the count read back can be smaller than the count set.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfISCaseClaims() As ISCaseClaim()
            Get
                Return Me.listOfISCaseClaimsField
            End Get
            Set
                Me.listOfISCaseClaimsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The details of what to cancel live in the nested ISCaseClaimCancellation object. Each of the
    ''' three members is omitted from the XML while it is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelISCaseClaim_Input
        
        Private sourceSystemCodeField As String
        
        Private iSCaseClaimCancellationField As ISCaseClaimCancellation
        
        Private transactionIdField As String
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property ISCaseClaimCancellation() As ISCaseClaimCancellation
            Get
                Return Me.iSCaseClaimCancellationField
            End Get
            Set
                Me.iSCaseClaimCancellationField = value
            End Set
        End Property
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as the create reply, except that the nested object is the cancelled claim. That
    ''' object is Nothing when the reply has no such element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelISCaseClaim_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private cancelledISCaseClaimField As CancelledISCaseClaim
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
            End Set
        End Property
        
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
            End Set
        End Property
        
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
            End Set
        End Property
        
        Public Property CancelledISCaseClaim() As CancelledISCaseClaim
            Get
                Return Me.cancelledISCaseClaimField
            End Get
            Set
                Me.cancelledISCaseClaimField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Passed to handlers when an asynchronous query finishes. Error, Cancelled and UserState come
    ''' from the AsyncCompletedEventArgs base, and the reply itself stays untyped until Result is
    ''' read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryISInnovativeSolutionsCaseClaimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build it. The constructor keeps a reference to
        ''' the result array produced by the asynchronous invocation.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As QueryISInnovativeSolutionsCaseClaim_Output
            Get
                ' Throws before the cast when the call failed or was cancelled. It raises a
                ' TargetInvocationException wrapping Error, or an InvalidOperationException when
                ' Cancelled is True, so handlers should test Error and Cancelled before reading
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the operation's single return value, and the cast requires that
                ' entry to be of the matching output type.
                Return CType(Me.results(0),QueryISInnovativeSolutionsCaseClaim_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the query args above, but Result yields the create operation's reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateISCaseClaimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CreateISCaseClaim_Output
            Get
                ' Rethrows a stored failure or cancellation, exactly as in the other args classes,
                ' before the first array entry is cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CreateISCaseClaim_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern, but for the claim query; Result yields one page of claims.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryISCaseClaimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As QueryISCaseClaim_Output
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),QueryISCaseClaim_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern, but for cancellation; Result yields CancelISCaseClaim_Output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelISCaseClaimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CancelISCaseClaim_Output
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed or cancelled call never reaches this cast, because the check on the
                ' previous line throws first.
                Return CType(Me.results(0),CancelISCaseClaim_Output)
            End Get
        End Property
    End Class
End Namespace
