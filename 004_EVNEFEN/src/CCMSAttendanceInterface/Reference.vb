' Data shapes that the XmlSerializer maps to and from the SOAP bodies of an attendance service,
' with three completion-argument classes for its asynchronous calls. A caller fills an _Input
' object, which is serialized into the request body. The response body is read back into the
' matching _Output object, whose ReturnCode, ReturnError and ReturnMessage travel alongside the
' payload. For asynchronous calls the raw result array is wrapped in a CompletedEventArgs class,
' whose Result property either rethrows the call's failure or hands back element 0 as the typed
' output. Every data class is plain fields behind pass-through properties, so nothing is checked
' or converted until XML serialization runs.
Option Strict On
Option Explicit On


Namespace CCMSAttendanceInterface
    
    ''' <summary>
    ''' Response of a create-attendances call. AnonymousType marks it as the inline type of a schema
    ''' element, so it has no named XML type of its own. The three count properties are independent
    ''' values, and nothing here ties the processed count to the sum of the other two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CreateAttendances_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private numberOfAttendancesProcessedField As String
        
        Private numberOfAttendancesSuccessfullyProcessedField As String
        
        Private numberOfAttendancesUnsuccessfullyProcessedField As String
        
        Private listOfReceivedAttendancesField() As ReceivedAttendance
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as String but declared as XML Schema integer, so the code reads it as digit text.
        ''' Parse it before any numeric test, for example Integer.Parse(ReturnCode) before comparing
        ''' it with a number.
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
        
        ''' <summary>
        ''' The counts arrive as integer-typed text. Parse each one before doing arithmetic: "3" and
        ''' "2" joined with &amp; or + give "32", but once parsed they add to 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property NumberOfAttendancesProcessed() As String
            Get
                Return Me.numberOfAttendancesProcessedField
            End Get
            Set
                Me.numberOfAttendancesProcessedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property NumberOfAttendancesSuccessfullyProcessed() As String
            Get
                Return Me.numberOfAttendancesSuccessfullyProcessedField
            End Get
            Set
                Me.numberOfAttendancesSuccessfullyProcessedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property NumberOfAttendancesUnsuccessfullyProcessed() As String
            Get
                Return Me.numberOfAttendancesUnsuccessfullyProcessedField
            End Get
            Set
                Me.numberOfAttendancesUnsuccessfullyProcessedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a wrapper element named after the property, with one child element per array
        ''' item. IsNullable false makes a Nothing item be left out rather than written as a nil
        ''' element. If the response has no wrapper, the setter is never called and the property
        ''' stays Nothing, so check it before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfReceivedAttendances() As ReceivedAttendance()
            Get
                Return Me.listOfReceivedAttendancesField
            End Get
            Set
                Me.listOfReceivedAttendancesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Query filter sent to the service. String filters left as Nothing are omitted from the
    ''' request. The two Date filters cannot be Nothing, so their Specified flags decide whether
    ''' they are sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryAttendances_Input
        
        Private faCSIAEnrolmentIdField As String
        
        Private returnSessionsField As String
        
        Private attendanceStatusField As String
        
        Private serviceProviderAttendanceReferenceField As String
        
        Private pageNumberField As String
        
        ''' <summary>
        ''' Date is a value type, so this field always holds a value, by default 1 January of year
        ''' 1. Whether that value reaches the wire depends only on updatedSinceFieldSpecified.
        ''' </summary>
        Private updatedSinceField As Date
        
        Private updatedSinceFieldSpecified As Boolean
        
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        Private cCBApprovalIdField As String
        
        Private serviceProviderAttendanceBatchNumberField As String
        
        Private faCSIAAttendanceIdField As String
        
        Private transactionIdField As String
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        Public Property ReturnSessions() As String
            Get
                Return Me.returnSessionsField
            End Get
            Set
                Me.returnSessionsField = value
            End Set
        End Property
        
        Public Property AttendanceStatus() As String
            Get
                Return Me.attendanceStatusField
            End Get
            Set
                Me.attendanceStatusField = value
            End Set
        End Property
        
        Public Property ServiceProviderAttendanceReference() As String
            Get
                Return Me.serviceProviderAttendanceReferenceField
            End Get
            Set
                Me.serviceProviderAttendanceReferenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer-typed text, like the response counts. Use Integer.ToString to set it, because
        ''' any non-numeric text breaks the integer schema type.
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
        ''' With no DataType, this Date is written as a full xs:dateTime that includes the time of
        ''' day, unlike WeekEnding.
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
        ''' XmlSerializer pairs this flag with UpdatedSince by its name. UpdatedSince is written
        ''' only while the flag is True, and on reading the flag is set to True when the element was
        ''' present. XmlIgnore keeps the flag itself out of the XML. If you set UpdatedSince but not
        ''' this flag, no date filter is sent.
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
        ''' DataType date writes only the calendar date. A value of 14:30 on some day is sent as
        ''' that day, and the time is dropped.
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
        ''' Same pairing as UpdatedSinceSpecified: WeekEnding is sent only while this flag is True,
        ''' and a WeekEnding left at its default is sent if the flag is set.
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
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        Public Property ServiceProviderAttendanceBatchNumber() As String
            Get
                Return Me.serviceProviderAttendanceBatchNumberField
            End Get
            Set
                Me.serviceProviderAttendanceBatchNumberField = value
            End Set
        End Property
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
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
    ''' Response of a query. ListOfAttendances follows the same array rules as
    ''' ListOfReceivedAttendances. LastPage is plain text with no schema type here, so its values
    ''' are read as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryAttendances_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private listOfAttendancesField() As Attendance
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same integer-typed text as the other ReturnCode properties; parse it before comparing it
        ''' numerically.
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
        
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same wrapper-and-items layout as ListOfReceivedAttendances. The property is Nothing
        ''' when the response carries no list element, and an empty array when the wrapper is
        ''' present but has no items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAttendances() As Attendance()
            Get
                Return Me.listOfAttendancesField
            End Get
            Set
                Me.listOfAttendancesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request to cancel one attendance. The details travel in the nested AttendanceCancellation
    ''' element, which is left out of the XML while the property is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelAttendance_Input
        
        Private sourceSystemCodeField As String
        
        Private attendanceCancellationField As AttendanceCancellation
        
        Private transactionIdField As String
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
            End Set
        End Property
        
        Public Property AttendanceCancellation() As AttendanceCancellation
            Get
                Return Me.attendanceCancellationField
            End Get
            Set
                Me.attendanceCancellationField = value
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
    ''' Response of a cancellation: the usual status fields plus a single CancelledAttendance, which
    ''' stays Nothing when the response omits that element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelAttendance_Output
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private cancelledAttendanceField As CancelledAttendance
        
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
        
        Public Property CancelledAttendance() As CancelledAttendance
            Get
                Return Me.cancelledAttendanceField
            End Get
            Set
                Me.cancelledAttendanceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for an asynchronous create call. The base class keeps the error, the
    ''' cancel flag and the caller's user state, and this class adds the raw result array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateAttendancesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The result array from the SOAP invocation. Only element 0 is read, and only through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build it. The exception and cancelled values
        ''' go to the base so that RaiseExceptionIfNecessary can act on them later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CreateAttendances_Output
            Get
                ' This check must come before the array is touched. If the call failed, it throws
                ' a TargetInvocationException that wraps the error. If the call was cancelled, it
                ' throws InvalidOperationException. In either case the code never reaches results,
                ' which may hold no output.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the deserialized response body. CType throws InvalidCastException
                ' if it holds any other type.
                Return CType(Me.results(0),CreateAttendances_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as CreateAttendancesCompletedEventArgs, but its Result yields a
    ''' QueryAttendances_Output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueryAttendancesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As QueryAttendances_Output
            Get
                ' Rethrows a failure or cancellation before the cast, as in the create case.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),QueryAttendances_Output)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape again; its Result yields a CancelAttendance_Output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelAttendanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CancelAttendance_Output
            Get
                ' A failed or cancelled call throws here, so element 0 is read only after a
                ' successful completion.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CancelAttendance_Output)
            End Get
        End Property
    End Class
End Namespace
