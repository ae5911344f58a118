' Defines the XML data types and the SOAP message wrappers for creating an IS case claim and for
' querying innovative-solutions case claims. Each message class puts a Header, and on requests a
' ProcessingInstructions object, into SOAP headers, and puts one input or output object straight
' into the body. Each data class keeps its values in private fields behind properties whose
' setters store the value and then raise PropertyChanged with that property's name. XmlSerializer
' attributes fix the element order, the namespaces and the array wrapping. Paired Specified flags
' decide whether the optional Decimal and Date elements are written at all.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2
    
    ''' <summary>
    ''' Body of the create request: a transaction id, a source system code and the new claim
    ''' payload, written as three elements in Order 0, 1 and 2 whatever order the properties were
    ''' assigned in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Public Class CreateISCaseClaim_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields start as Nothing, and XmlSerializer leaves out a null String element
        ''' instead of writing an empty one, so an unset TransactionId does not appear in the
        ''' request at all.
        ''' </summary>
        Private transactionIdField As String
        
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' Nested payload object; it is written as the third child element, and its own element
        ''' layout comes from its type, not from this class.
        ''' </summary>
        Private newISCaseClaimField As NewISCaseClaim2_0
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                ' The notification fires on every assignment, even one that stores the same value
                ' again, because the setter stores and raises without comparing old and new values
                ' first.
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
                Me.RaisePropertyChanged("SourceSystemCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NewISCaseClaim() As NewISCaseClaim2_0
            Get
                Return Me.newISCaseClaimField
            End Get
            Set
                Me.newISCaseClaimField = value
                ' Replacing the whole NewISCaseClaim object raises a change for this property
                ' only; edits made later inside the nested object are not reported through this
                ' instance.
                Me.RaisePropertyChanged("NewISCaseClaim")
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets data-binding code watch the setters; with no
        ''' handler attached, RaiseEvent does nothing, so the class works just as well when nothing
        ''' is bound to it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived classes can report their own properties; the string passed
        ''' must match the property name exactly, because binding listeners match on that name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class ProcessingInstructions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request-side SOAP header holding a single instruction as text; the setter stores any
        ''' string, including Nothing, as given, and Nothing leaves the element out of the header.
        ''' </summary>
        Private includeEmptyElementsField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IncludeEmptyElements() As String
            Get
                Return Me.includeEmptyElementsField
            End Get
            Set
                Me.includeEmptyElementsField = value
                Me.RaisePropertyChanged("IncludeEmptyElements")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Class Header
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Common SOAP header used by all three message classes; its ten elements are written in
        ''' Order 0 through 9, so moving a property in the source does not change the element order
        ''' on the wire.
        ''' </summary>
        Private createDateTimeField As Date
        
        Private requestUserField As String
        
        Private applicationNameField As String
        
        Private sourceIDField As String
        
        Private targetIDField As String
        
        Private businessIDField As String
        
        Private clientRequestIDField As String
        
        Private clientSessionIDField As String
        
        Private securityIdentifierIDField As String
        
        Private correlationIDField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CreateDateTime() As Date
            Get
                ' CreateDateTime has no Specified companion, so it is always serialized; an
                ' instance whose date was never assigned sends the minimum Date value,
                ' 0001-01-01T00:00:00.
                Return Me.createDateTimeField
            End Get
            Set
                Me.createDateTimeField = value
                Me.RaisePropertyChanged("CreateDateTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RequestUser() As String
            Get
                Return Me.requestUserField
            End Get
            Set
                Me.requestUserField = value
                Me.RaisePropertyChanged("RequestUser")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ApplicationName() As String
            Get
                Return Me.applicationNameField
            End Get
            Set
                Me.applicationNameField = value
                Me.RaisePropertyChanged("ApplicationName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SourceID() As String
            Get
                Return Me.sourceIDField
            End Get
            Set
                Me.sourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TargetID() As String
            Get
                Return Me.targetIDField
            End Get
            Set
                Me.targetIDField = value
                Me.RaisePropertyChanged("TargetID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BusinessID() As String
            Get
                Return Me.businessIDField
            End Get
            Set
                Me.businessIDField = value
                Me.RaisePropertyChanged("BusinessID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClientRequestID() As String
            Get
                Return Me.clientRequestIDField
            End Get
            Set
                Me.clientRequestIDField = value
                Me.RaisePropertyChanged("ClientRequestID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ClientSessionID() As String
            Get
                Return Me.clientSessionIDField
            End Get
            Set
                Me.clientSessionIDField = value
                Me.RaisePropertyChanged("ClientSessionID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property SecurityIdentifierID() As String
            Get
                Return Me.securityIdentifierIDField
            End Get
            Set
                Me.securityIdentifierIDField = value
                Me.RaisePropertyChanged("SecurityIdentifierID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CorrelationID() As String
            Get
                Return Me.correlationIDField
            End Get
            Set
                Me.correlationIDField = value
                Me.RaisePropertyChanged("CorrelationID")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser instead of sharing a base class, so any
        ''' change to how notification works has to be repeated in every class here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Public Class ISInnovativeSolutionsCaseClaim2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Claim record returned by the query, one per array item: identifier, type and status
        ''' text, an optional approved amount, two optional dates and the claim's payment list.
        ''' </summary>
        Private approvalIdField As String
        
        Private innovationCaseIdField As String
        
        Private innovationCaseClaimIdField As String
        
        Private caseTypeField As String
        
        Private paymentTypeField As String
        
        ''' <summary>
        ''' A Decimal defaults to 0, which on its own cannot be told apart from a real zero amount;
        ''' the Specified field next to it records whether the element is really present.
        ''' </summary>
        Private approvedPaymentAmountField As Decimal
        
        Private approvedPaymentAmountFieldSpecified As Boolean
        
        Private caseClaimStatusField As String
        
        Private createDateField As Date
        
        Private createDateFieldSpecified As Boolean
        
        Private cancelDateField As Date
        
        Private cancelDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Starts as Nothing rather than an empty array, so code reading a claim whose XML had no
        ''' payment list gets Nothing back.
        ''' </summary>
        Private listOfPaymentsField() As Payment2_0
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property InnovationCaseId() As String
            Get
                Return Me.innovationCaseIdField
            End Get
            Set
                Me.innovationCaseIdField = value
                Me.RaisePropertyChanged("InnovationCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property InnovationCaseClaimId() As String
            Get
                Return Me.innovationCaseClaimIdField
            End Get
            Set
                Me.innovationCaseClaimIdField = value
                Me.RaisePropertyChanged("InnovationCaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CaseType() As String
            Get
                Return Me.caseTypeField
            End Get
            Set
                Me.caseTypeField = value
                Me.RaisePropertyChanged("CaseType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ApprovedPaymentAmount() As Decimal
            Get
                Return Me.approvedPaymentAmountField
            End Get
            Set
                ' Setting the amount does not set ApprovedPaymentAmountSpecified; a caller
                ' building a claim must set both, or the amount is left out of the XML without any
                ' error.
                Me.approvedPaymentAmountField = value
                Me.RaisePropertyChanged("ApprovedPaymentAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApprovedPaymentAmountSpecified() As Boolean
            Get
                ' XmlSerializer finds this MemberSpecified property by its name: when it is False
                ' the ApprovedPaymentAmount element is skipped on write, and on read it is set
                ' True when the element is present, so 0 with True is a real zero amount.
                Return Me.approvedPaymentAmountFieldSpecified
            End Get
            Set
                Me.approvedPaymentAmountFieldSpecified = value
                Me.RaisePropertyChanged("ApprovedPaymentAmountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CaseClaimStatus() As String
            Get
                Return Me.caseClaimStatusField
            End Get
            Set
                Me.caseClaimStatusField = value
                Me.RaisePropertyChanged("CaseClaimStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CreateDate() As Date
            Get
                ' CreateDate follows the same pattern: with CreateDateSpecified False the element
                ' is not written, and a read-back minimum date with the flag False means the
                ' element was absent.
                Return Me.createDateField
            End Get
            Set
                Me.createDateField = value
                Me.RaisePropertyChanged("CreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreateDateSpecified() As Boolean
            Get
                ' Members marked XmlIgnore need no Order value; every serialized member must carry
                ' one once any member does, or XmlSerializer throws InvalidOperationException
                ' while building its type mapping.
                Return Me.createDateFieldSpecified
            End Get
            Set
                Me.createDateFieldSpecified = value
                Me.RaisePropertyChanged("CreateDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property CancelDate() As Date
            Get
                ' The cancel date is only meaningful when CancelDateSpecified is True; reading
                ' CancelDate alone cannot tell a missing element apart from the default date.
                Return Me.cancelDateField
            End Get
            Set
                Me.cancelDateField = value
                Me.RaisePropertyChanged("CancelDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
                Me.RaisePropertyChanged("CancelDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=9),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Payment", IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment2_0()
            Get
                ' Written as a ListOfPayments wrapper with one Payment child per array entry, in
                ' array order; a Nothing array leaves out the wrapper, while an empty array writes
                ' an empty wrapper.
                Return Me.listOfPaymentsField
            End Get
            Set
                ' The array reference is stored as is, so changing an entry inside it later raises
                ' no PropertyChanged; only assigning a new array does.
                Me.listOfPaymentsField = value
                Me.RaisePropertyChanged("ListOfPayments")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Public Class QueryISInnovativeSolutionsCaseClaim_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Query response body: transaction id, return status fields and paging text, followed by
        ''' the list of matching claims.
        ''' </summary>
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        ''' <summary>
        ''' Stays Nothing when the response XML has no list element, so callers get Nothing rather
        ''' than a zero-length array in that case.
        ''' </summary>
        Private listOfISInnovativeSolutionsCaseClaimsField() As ISInnovativeSolutionsCaseClaim2_0
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>  _
        Public Property ReturnCode() As String
            Get
                ' ReturnCode is typed as XML Schema integer but held as a String, so callers must
                ' parse the text themselves before comparing it as a number.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ReturnError() As String
            Get
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
                Me.RaisePropertyChanged("ReturnError")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
                Me.RaisePropertyChanged("ReturnMessage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LastPage() As String
            Get
                ' LastPage carries no integer DataType, unlike PageSize and PageNumber on the
                ' request, so it is plain text with no numeric typing in the schema mapping.
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
                Me.RaisePropertyChanged("LastPage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ISInnovativeSolutionsCaseClaim", [Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim", IsNullable:=false)>  _
        Public Property ListOfISInnovativeSolutionsCaseClaims() As ISInnovativeSolutionsCaseClaim2_0()
            Get
                ' Items are read and written as ISInnovativeSolutionsCaseClaim elements in the
                ' namespace declared on ISInnovativeSolutionsCaseClaim2_0, while the wrapper stays
                ' in this output type's namespace; elements in any other namespace are not matched
                ' on read.
                Return Me.listOfISInnovativeSolutionsCaseClaimsField
            End Get
            Set
                Me.listOfISInnovativeSolutionsCaseClaimsField = value
                Me.RaisePropertyChanged("ListOfISInnovativeSolutionsCaseClaims")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Public Class QueryISInnovativeSolutionsCaseClaim_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Query request body: optional filters plus paging values; string filters left as Nothing
        ''' are left out of the XML, so the request then carries only the filters that were set.
        ''' </summary>
        Private transactionIdField As String
        
        Private sourceSystemCodeField As String
        
        Private approvalIdField As String
        
        Private caseIdField As String
        
        Private caseClaimIdField As String
        
        Private caseClaimStatusField As String
        
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' Pairs with UpdatedSince in the same way as the Specified fields on the claim record,
        ''' since Date cannot be Nothing.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        Private pageSizeField As String
        
        Private pageNumberField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
                Me.RaisePropertyChanged("SourceSystemCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
                Me.RaisePropertyChanged("CaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
                Me.RaisePropertyChanged("CaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CaseClaimStatus() As String
            Get
                Return Me.caseClaimStatusField
            End Get
            Set
                Me.caseClaimStatusField = value
                Me.RaisePropertyChanged("CaseClaimStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property UpdatedSince() As Date
            Get
                ' UpdatedSince is sent only when UpdatedSinceSpecified is True; assigning a date
                ' here without setting the flag leaves that filter out of the request.
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
                Me.RaisePropertyChanged("UpdatedSinceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=7)>  _
        Public Property PageSize() As String
            Get
                ' PageSize and PageNumber are Strings typed as XML Schema integer; for example
                ' "50" and "2" are written as those digits, and the setter does not reject text
                ' that is not an integer.
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=8)>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISInnovativeSolutionsCaseClaimRequest
        
        ''' <summary>
        ''' Request message contract: Header and ProcessingInstructions become SOAP header blocks,
        ''' and with IsWrapped False the single body member sits directly in the SOAP body with no
        ''' operation wrapper element around it.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As ProcessingInstructions
        
        ''' <summary>
        ''' The body element takes its name from this field and its namespace from the attribute, so
        ''' renaming the field changes the element name sent on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public QueryISInnovativeSolutionsCaseClaim_Input As QueryISInnovativeSolutionsCaseClaim_Input
        
        ''' <summary>
        ''' Leaves all three public fields as Nothing, to be assigned one at a time before the
        ''' message is used.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the three references as given, with no null checks and no copying, so later
        ''' changes to the passed objects show up in this message.
        ''' </summary>
        Public Sub New(ByVal Header As Header, ByVal ProcessingInstructions As ProcessingInstructions, ByVal QueryISInnovativeSolutionsCaseClaim_Input As QueryISInnovativeSolutionsCaseClaim_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.QueryISInnovativeSolutionsCaseClaim_Input = QueryISInnovativeSolutionsCaseClaim_Input
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryISInnovativeSolutionsCaseClaimResponse
        
        ''' <summary>
        ''' Response contract: only Header is mapped as a SOAP header, and there is no member for
        ''' ProcessingInstructions; the output object is the body without a wrapper.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public QueryISInnovativeSolutionsCaseClaim_Output As QueryISInnovativeSolutionsCaseClaim_Output
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both references directly, like the request constructors do.
        ''' </summary>
        Public Sub New(ByVal Header As Header, ByVal QueryISInnovativeSolutionsCaseClaim_Output As QueryISInnovativeSolutionsCaseClaim_Output)
            MyBase.New
            Me.Header = Header
            Me.QueryISInnovativeSolutionsCaseClaim_Output = QueryISInnovativeSolutionsCaseClaim_Output
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateISCaseClaimRequest
        
        ''' <summary>
        ''' Laid out like the query request, with the same two SOAP headers; only the body member's
        ''' type and element name differ.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public Header As Header
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
        Public ProcessingInstructions As ProcessingInstructions
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim", Order:=0)>  _
        Public CreateISCaseClaim_Input As CreateISCaseClaim_Input
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the three references without null checks or copying, so callers share the same
        ''' objects with the message.
        ''' </summary>
        Public Sub New(ByVal Header As Header, ByVal ProcessingInstructions As ProcessingInstructions, ByVal CreateISCaseClaim_Input As CreateISCaseClaim_Input)
            MyBase.New
            Me.Header = Header
            Me.ProcessingInstructions = ProcessingInstructions
            Me.CreateISCaseClaim_Input = CreateISCaseClaim_Input
        End Sub
    End Class
    
End Namespace
