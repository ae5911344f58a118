' Defines the data shapes that a remittance payment-query SOAP service exchanges, and lets
' XmlSerializer map them to and from XML. QueryPayments_Input carries the filters and paging
' values a caller sends. QueryPayments_Output carries status text and an array of Payment2_0
' records back. sortablePageableType, sortControlType, pagingControlInputType and
' pagingControlOutputType describe sorting and paging in a separate common namespace. In every
' class, each property setter stores its private field and then raises PropertyChanged through
' that class's RaisePropertyChanged, so observers hear about every write; element order on the
' wire comes from the Order arguments, and optional value-type elements depend on paired Specified
' flags.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSRemittanceV2
    
    ''' <summary>
    ''' Pairs an ordered list of sort instructions with a page request, both serialized in the
    ''' common namespace. The sort list is written before the paging element because of Order 0 and
    ''' 1. DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class sortablePageableType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing array for SortExpression. Left Nothing, no SortExpression wrapper is written at
        ''' all.
        ''' </summary>
        Private sortExpressionField() As sortControlType
        
        ''' <summary>
        ''' Backing object for PagingControlInput; left Nothing, the PagingControlInput element is
        ''' left out of the XML.
        ''' </summary>
        Private pagingControlInputField As pagingControlInputType
        
        ''' <summary>
        ''' Serialized as a SortExpression wrapper element holding one SortControl child per array
        ''' entry; IsNullable False means a Nothing entry is not written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SortControl", IsNullable:=false)>  _
        Public Property SortExpression() As sortControlType()
            Get
                ' Returns the stored array itself, so a caller that replaces an element inside it
                ' changes this object without raising PropertyChanged; only assigning a whole new
                ' array notifies.
                Return Me.sortExpressionField
            End Get
            Set
                Me.sortExpressionField = value
                ' The field is assigned first so handlers that read SortExpression see the new
                ' array. There is no equality check, so assigning the same reference again still
                ' fires the event.
                Me.RaisePropertyChanged("SortExpression")
            End Set
        End Property
        
        ''' <summary>
        ''' Written after the sort list as a PagingControlInput element of pagingControlInputType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PagingControlInput() As pagingControlInputType
            Get
                Return Me.pagingControlInputField
            End Get
            Set
                Me.pagingControlInputField = value
                Me.RaisePropertyChanged("PagingControlInput")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden delegate field named PropertyChangedEvent,
        ''' which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies subscribers with the name each setter passes in. The names are plain strings
        ''' that nothing checks against the real properties, so renaming a property means updating
        ''' its string too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the check and the call cannot leave Nothing to invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and no event arguments are created.
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread with this instance as sender;
                ' if a handler throws, the exception leaves the setter after the field has already
                ' changed.
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One sort instruction: a column name, a direction flag and an integer sequence, written in
    ''' that order. Nothing in this code checks the column against real data or orders several
    ''' instructions by SortSequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class sortControlType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Column name as free text; when Nothing, the SortColumn element is omitted.
        ''' </summary>
        Private sortColumnField As String
        
        ''' <summary>
        ''' Boolean defaults to False and has no Specified companion, so it is always written; an
        ''' instance whose IsAscending is never set sends false.
        ''' </summary>
        Private isAscendingField As Boolean
        
        ''' <summary>
        ''' Integer defaults to 0 and is always emitted; for example, two SortControl entries left
        ''' unset both send SortSequence 0.
        ''' </summary>
        Private sortSequenceField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SortColumn() As String
            Get
                Return Me.sortColumnField
            End Get
            Set
                Me.sortColumnField = value
                Me.RaisePropertyChanged("SortColumn")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IsAscending() As Boolean
            Get
                Return Me.isAscendingField
            End Get
            Set
                Me.isAscendingField = value
                ' Setting the same Boolean value again still raises the event, because the setter
                ' does not compare old and new values.
                Me.RaisePropertyChanged("IsAscending")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property SortSequence() As Integer
            Get
                Return Me.sortSequenceField
            End Get
            Set
                Me.sortSequenceField = value
                Me.RaisePropertyChanged("SortSequence")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same copy-then-check notification as in the other classes, local to this type because
        ''' each class declares its own event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Page request held as two Integer values. Neither has a Specified flag, so both elements
    ''' always appear, carrying 0 when never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlInputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private pageNumberField As Integer
        
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' No range check is made: a zero or negative PageNumber is stored and sent exactly as
        ''' given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PageNumber() As Integer
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' PageSize is written after PageNumber because of Order 1; for example, page 3 of 25 rows
        ''' is sent as PageNumber 3 then PageSize 25.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged after either paging value changes, skipping the call when nobody
        ''' has subscribed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a single record count for a paged result in the common namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Public Class pagingControlOutputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' When this type is read from XML that lacks TotalRecords, the field keeps its default 0,
        ''' which cannot be told apart from a real count of zero.
        ''' </summary>
        Private totalRecordsField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                Me.totalRecordsField = value
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification routine as the sibling types; the event fires even when TotalRecords
        ''' is set to the value it already held.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Response body in the ebm Remittance namespace: a transaction id, return code, error and
    ''' message text, a last-page marker and the list of payments. Every scalar member is a String,
    ''' so an element missing from the response reads back as Nothing rather than as a default
    ''' value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance")>  _
    Public Class QueryPayments_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Returned transaction id, kept as text; nothing here compares it with the id sent in
        ''' QueryPayments_Input.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' Backing text for ReturnCode; the schema type is integer, but it is stored as a string.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private listOfPaymentsField() As Payment2_0
        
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
        
        ''' <summary>
        ''' DataType integer marks the element as xs:integer while the property stays a String, so
        ''' callers parse or compare the returned text themselves.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>  _
        Public Property ReturnCode() As String
            Get
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Error and message text are separate elements, at Order 2 and 3, and either may be
        ''' Nothing independently of ReturnCode.
        ''' </summary>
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
        
        ''' <summary>
        ''' LastPage is raw text with no conversion to Boolean, so a caller paging through results
        ''' has to read the returned string itself to decide whether to ask for another page.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
                Me.RaisePropertyChanged("LastPage")
            End Set
        End Property
        
        ''' <summary>
        ''' Read from a ListOfPayments wrapper whose Payment children belong to the ebo Remittance
        ''' namespace, while the wrapper uses this class's ebm namespace; a Payment child in any
        ''' other namespace is not bound to an item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Payment", [Namespace]:="http://api.socialservices.gov.au/ebo/Remittance", IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment2_0()
            Get
                ' Callers should test for Nothing before iterating, because a response without the
                ' ListOfPayments element leaves this array Nothing.
                Return Me.listOfPaymentsField
            End Get
            Set
                Me.listOfPaymentsField = value
                Me.RaisePropertyChanged("ListOfPayments")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged for the status fields and the payments array alike; changing a
        ''' Payment2_0 inside the array raises that payment's own event, not this one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One payment line in the ebo Remittance namespace, serialized as 18 elements in Order 0 to
    ''' 17. The 4 value-type members (2 dates and 2 decimals) have Specified flags so they can be
    ''' absent. The 14 string members are each simply omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/Remittance")>  _
    Public Class Payment2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private paymentLineItemIdField As String
        
        Private clearingNumberField As String
        
        Private payeeIdField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' Date value for DatePaid; it is meaningful only while datePaidFieldSpecified is True.
        ''' </summary>
        Private datePaidField As Date
        
        ''' <summary>
        ''' On reading, XmlSerializer sets this True only when a DatePaid element exists; on
        ''' writing, DatePaid is skipped while it is False.
        ''' </summary>
        Private datePaidFieldSpecified As Boolean
        
        Private financialYearField As String
        
        Private invoiceNumberField As String
        
        Private organisationInvoiceNumberField As String
        
        Private paymentTypeField As String
        
        Private remittanceDescriptionField As String
        
        Private processingDateField As Date
        
        Private processingDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Decimal keeps exact cents with no binary rounding; for example, 100.10 round-trips as
        ''' 100.10.
        ''' </summary>
        Private gSTExclusiveAmountField As Decimal
        
        ''' <summary>
        ''' Tells absent from zero: after reading, an amount of 0 with this flag False means no
        ''' GSTExclusiveAmount element came back.
        ''' </summary>
        Private gSTExclusiveAmountFieldSpecified As Boolean
        
        Private gSTInclusiveAmountField As Decimal
        
        Private gSTInclusiveAmountFieldSpecified As Boolean
        
        Private gSTCodeField As String
        
        Private paymentOrRefundField As String
        
        Private offsetIndicatorField As String
        
        Private caseIdField As String
        
        Private caseClaimIdField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
                Me.RaisePropertyChanged("PaymentLineItemId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
                Me.RaisePropertyChanged("ClearingNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PayeeId() As String
            Get
                Return Me.payeeIdField
            End Get
            Set
                Me.payeeIdField = value
                Me.RaisePropertyChanged("PayeeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:date, so only the calendar day survives; a value holding 14:30 on some day
        ''' is sent with no time part and reads back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property DatePaid() As Date
            Get
                Return Me.datePaidField
            End Get
            Set
                Me.datePaidField = value
                Me.RaisePropertyChanged("DatePaid")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with DatePaid
        ''' purely by the name DatePaidSpecified, so renaming either property breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidSpecified() As Boolean
            Get
                Return Me.datePaidFieldSpecified
            End Get
            Set
                Me.datePaidFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property FinancialYear() As String
            Get
                Return Me.financialYearField
            End Get
            Set
                Me.financialYearField = value
                Me.RaisePropertyChanged("FinancialYear")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property InvoiceNumber() As String
            Get
                Return Me.invoiceNumberField
            End Get
            Set
                Me.invoiceNumberField = value
                Me.RaisePropertyChanged("InvoiceNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property OrganisationInvoiceNumber() As String
            Get
                Return Me.organisationInvoiceNumberField
            End Get
            Set
                Me.organisationInvoiceNumberField = value
                Me.RaisePropertyChanged("OrganisationInvoiceNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property RemittanceDescription() As String
            Get
                Return Me.remittanceDescriptionField
            End Get
            Set
                Me.remittanceDescriptionField = value
                Me.RaisePropertyChanged("RemittanceDescription")
            End Set
        End Property
        
        ''' <summary>
        ''' Like DatePaid, this date is only sent or trusted when its Specified companion is True,
        ''' and it carries no time of day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=10)>  _
        Public Property ProcessingDate() As Date
            Get
                Return Me.processingDateField
            End Get
            Set
                Me.processingDateField = value
                Me.RaisePropertyChanged("ProcessingDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ProcessingDateSpecified() As Boolean
            Get
                Return Me.processingDateFieldSpecified
            End Get
            Set
                Me.processingDateFieldSpecified = value
                Me.RaisePropertyChanged("ProcessingDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' When writing, the amount is sent only if GSTExclusiveAmountSpecified is True; setting
        ''' 100.00 without the flag sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property GSTExclusiveAmount() As Decimal
            Get
                Return Me.gSTExclusiveAmountField
            End Get
            Set
                Me.gSTExclusiveAmountField = value
                Me.RaisePropertyChanged("GSTExclusiveAmount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTExclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTExclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTExclusiveAmountFieldSpecified = value
                Me.RaisePropertyChanged("GSTExclusiveAmountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Held independently of GSTExclusiveAmount and GSTCode; this class never derives one
        ''' amount from the other or checks that they agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property GSTInclusiveAmount() As Decimal
            Get
                Return Me.gSTInclusiveAmountField
            End Get
            Set
                Me.gSTInclusiveAmountField = value
                Me.RaisePropertyChanged("GSTInclusiveAmount")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True alongside GSTInclusiveAmount when building a Payment2_0 for output;
        ''' after reading, it shows whether the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GSTInclusiveAmountSpecified() As Boolean
            Get
                Return Me.gSTInclusiveAmountFieldSpecified
            End Get
            Set
                Me.gSTInclusiveAmountFieldSpecified = value
                Me.RaisePropertyChanged("GSTInclusiveAmountSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property GSTCode() As String
            Get
                Return Me.gSTCodeField
            End Get
            Set
                Me.gSTCodeField = value
                Me.RaisePropertyChanged("GSTCode")
            End Set
        End Property
        
        ''' <summary>
        ''' PaymentOrRefund and OffsetIndicator are plain text codes that this class does not
        ''' interpret or validate.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property PaymentOrRefund() As String
            Get
                Return Me.paymentOrRefundField
            End Get
            Set
                Me.paymentOrRefundField = value
                Me.RaisePropertyChanged("PaymentOrRefund")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property OffsetIndicator() As String
            Get
                Return Me.offsetIndicatorField
            End Get
            Set
                Me.offsetIndicatorField = value
                Me.RaisePropertyChanged("OffsetIndicator")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property CaseId() As String
            Get
                Return Me.caseIdField
            End Get
            Set
                Me.caseIdField = value
                Me.RaisePropertyChanged("CaseId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property CaseClaimId() As String
            Get
                Return Me.caseClaimIdField
            End Get
            Set
                Me.caseClaimIdField = value
                Me.RaisePropertyChanged("CaseClaimId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires for every one of the 22 properties, including the four Specified flags, so
        ''' observers also see presence changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body in the ebm Remittance namespace, written in the order TransactionId,
    ''' SourceSystemCode, ApprovalId, the three date filters, ClearingNumber, PaymentLineItemId,
    ''' PageSize and PageNumber. A caller fills only the filters it needs: strings left Nothing, and
    ''' dates whose Specified flag stays False, are left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/Remittance")>  _
    Public Class QueryPayments_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionIdField As String
        
        Private sourceSystemCodeField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' Lower bound of the paid-date filter; sent only while datePaidFromFieldSpecified is True.
        ''' </summary>
        Private datePaidFromField As Date
        
        Private datePaidFromFieldSpecified As Boolean
        
        ''' <summary>
        ''' Upper bound of the paid-date filter. No check here ensures it falls on or after
        ''' DatePaidFrom.
        ''' </summary>
        Private datePaidToField As Date
        
        Private datePaidToFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing value for UpdatedSince, serialized with its time of day, unlike the two
        ''' paid-date bounds.
        ''' </summary>
        Private updatedSinceField As Date
        
        Private updatedSinceFieldSpecified As Boolean
        
        Private clearingNumberField As String
        
        Private paymentLineItemIdField As String
        
        Private pageSizeField As String
        
        Private pageNumberField As String
        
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
        
        ''' <summary>
        ''' Sent as xs:date, so a From value of any time on a given day is transmitted as that day
        ''' alone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property DatePaidFrom() As Date
            Get
                Return Me.datePaidFromField
            End Get
            Set
                Me.datePaidFromField = value
                Me.RaisePropertyChanged("DatePaidFrom")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True, or DatePaidFrom is not sent at all, whatever value it holds.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidFromSpecified() As Boolean
            Get
                Return Me.datePaidFromFieldSpecified
            End Get
            Set
                Me.datePaidFromFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidFromSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property DatePaidTo() As Date
            Get
                Return Me.datePaidToField
            End Get
            Set
                Me.datePaidToField = value
                Me.RaisePropertyChanged("DatePaidTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting DatePaidTo alone does not flip this flag; both assignments are needed for the
        ''' bound to reach the request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatePaidToSpecified() As Boolean
            Get
                Return Me.datePaidToFieldSpecified
            End Get
            Set
                Me.datePaidToFieldSpecified = value
                Me.RaisePropertyChanged("DatePaidToSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' With no DataType, this Date is written as a full xs:dateTime including the time, unlike
        ''' DatePaidFrom and DatePaidTo, which send only the day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
                Me.RaisePropertyChanged("UpdatedSince")
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored by the serializer as an element, but it gates whether UpdatedSince is written.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClearingNumber() As String
            Get
                Return Me.clearingNumberField
            End Get
            Set
                Me.clearingNumberField = value
                Me.RaisePropertyChanged("ClearingNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property PaymentLineItemId() As String
            Get
                Return Me.paymentLineItemIdField
            End Get
            Set
                Me.paymentLineItemIdField = value
                Me.RaisePropertyChanged("PaymentLineItemId")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike pagingControlInputType, paging here is text typed as xs:integer, so leaving it
        ''' Nothing omits the element, whereas a value such as 50 must be supplied as the string
        ''' "50".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=8)>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        ''' <summary>
        ''' PageNumber follows PageSize on the wire (Order 9 after 8), the reverse of the order in
        ''' pagingControlInputType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=9)>  _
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
        
        ''' <summary>
        ''' Notifies subscribers after each filter or paging value is stored; setting a date and its
        ''' Specified flag raises two separate events.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
