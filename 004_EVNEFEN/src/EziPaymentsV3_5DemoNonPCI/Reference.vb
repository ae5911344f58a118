' Defines the XML data shapes exchanged with a SOAP payment web service, plus the event-argument
' types that return the results of its asynchronous calls. Record classes (NextPaymentInfo,
' PaymentDetail, ScheduledPayment) reach callers inside response envelopes that pair a Data
' payload with an Error code and an ErrorMessage; PaymentDetailPlusNextPaymentInfo groups two
' records under one envelope. XmlSerializer reads and writes all of these through their public
' properties. It uses each XxxSpecified flag to decide whether a value-type element is present,
' and it uses IsNullable to write Nothing as an explicit nil element. Each CompletedEventArgs
' class takes an object array when an asynchronous call finishes. Its Result property first
' rethrows any failure or cancellation and then casts the first array element to the envelope type
' for that operation.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EziPaymentsV3_5DemoNonPCI
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Partial Public Class NextPaymentInfo
        
        ''' <summary>
        ''' Backing store for the properties below. XmlSerializer works only through the public
        ''' properties, so each element name comes from a property name. Renaming a property changes
        ''' the XML it reads and writes, but renaming a field does not.
        ''' </summary>
        Private customerStatusCodeField As String
        
        Private customerStatusDescriptionField As String
        
        ''' <summary>
        ''' A Double cannot hold Nothing, so this stays 0 when the response lacks the element.
        ''' Presence is carried separately by the flag field that follows.
        ''' </summary>
        Private nextPaymentAmountField As Double
        
        ''' <summary>
        ''' Paired with nextPaymentAmountField through the NextPaymentAmountSpecified property. That
        ''' property's name follows the XmlSerializer pattern of member name plus Specified.
        ''' </summary>
        Private nextPaymentAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Both nullable and flagged. The flag decides whether the element is written at all. When
        ''' it is written while holding no value, IsNullable on NextPaymentDate makes it a nil
        ''' element.
        ''' </summary>
        Private nextPaymentDateField As System.Nullable(Of Date)
        
        Private nextPaymentDateFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CustomerStatusCode() As String
            Get
                ' May return Nothing when the element was missing or marked nil, so callers should
                ' test it before using the text.
                Return Me.customerStatusCodeField
            End Get
            Set
                ' Assigning Nothing here still emits the element, as a nil element, because the
                ' property is marked IsNullable.
                Me.customerStatusCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CustomerStatusDescription() As String
            Get
                Return Me.customerStatusDescriptionField
            End Get
            Set
                Me.customerStatusDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NextPaymentAmount() As Double
            Get
                ' Reads 0 both when the service sent 0 and when it sent nothing.
                ' NextPaymentAmountSpecified is the only way to tell the two apart.
                Return Me.nextPaymentAmountField
            End Get
            Set
                ' Setting only the amount does not send it. With NextPaymentAmountSpecified left
                ' False, an amount of 25.5 is dropped and the receiver sees no element.
                Me.nextPaymentAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NextPaymentAmountSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. The serializer reads it only to
                ' decide whether NextPaymentAmount is written.
                Return Me.nextPaymentAmountFieldSpecified
            End Get
            Set
                ' When reading a message, the serializer sets this to True on finding a
                ' NextPaymentAmount element, so after deserialization it reports whether the
                ' amount was present.
                Me.nextPaymentAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property NextPaymentDate() As System.Nullable(Of Date)
            Get
                ' A missing element leaves this at Nothing and NextPaymentDateSpecified at False.
                ' Test HasValue before reading Value, which throws InvalidOperationException on an
                ' empty Nullable.
                Return Me.nextPaymentDateField
            End Get
            Set
                ' To send a date, set both this property and NextPaymentDateSpecified to True.
                ' Neither one alone puts a dated element in the message.
                Me.nextPaymentDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NextPaymentDateSpecified() As Boolean
            Get
                Return Me.nextPaymentDateFieldSpecified
            End Get
            Set
                ' Setting True while NextPaymentDate is Nothing writes an explicit nil element
                ' instead of omitting the element.
                Me.nextPaymentDateFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Partial Public Class PaymentDetailPlusNextPaymentInfo
        
        ''' <summary>
        ''' Groups one payment's details with next-payment information, so a single Data value
        ''' carries both. Each part is its own nullable element, and either can arrive as Nothing.
        ''' </summary>
        Private nextPaymentInfoField As NextPaymentInfo
        
        Private paymentDetailField As PaymentDetail
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property NextPaymentInfo() As NextPaymentInfo
            Get
                ' Returns Nothing when the response omitted or nilled this part, so check it
                ' before reading CustomerStatusCode or the amounts.
                Return Me.nextPaymentInfoField
            End Get
            Set
                Me.nextPaymentInfoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentDetail() As PaymentDetail
            Get
                ' Independent of NextPaymentInfo: one part being present says nothing about the
                ' other, so test each one separately.
                Return Me.paymentDetailField
            End Get
            Set
                Me.paymentDetailField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Partial Public Class PaymentDetail
        
        ''' <summary>
        ''' String fields map to nullable elements. The amounts, the fees and the debit date are
        ''' value types, each followed by a Specified flag field that records whether its element is
        ''' present.
        ''' </summary>
        Private bankFailedReasonField As String
        
        Private bankReturnCodeField As String
        
        ''' <summary>
        ''' A plain Date rather than a Nullable, so it stays at Date.MinValue when the element is
        ''' absent. Only debitDateFieldSpecified shows the difference.
        ''' </summary>
        Private debitDateField As Date
        
        Private debitDateFieldSpecified As Boolean
        
        Private invoiceIDField As String
        
        ''' <summary>
        ''' Stays 0 when absent. paymentAmountFieldSpecified distinguishes a real zero from a
        ''' missing amount.
        ''' </summary>
        Private paymentAmountField As Double
        
        Private paymentAmountFieldSpecified As Boolean
        
        Private paymentIDField As String
        
        Private paymentMethodField As String
        
        Private paymentReferenceField As String
        
        Private paymentStatusField As String
        
        ''' <summary>
        ''' Held apart from paymentAmountField with its own flag, so either amount can be present
        ''' without the other.
        ''' </summary>
        Private scheduledAmountField As Double
        
        Private scheduledAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable and also flagged, which gives three states on write: omitted, nil, or a dated
        ''' value.
        ''' </summary>
        Private settlementDateField As System.Nullable(Of Date)
        
        Private settlementDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The two fee fields are independent Doubles. Each is 0 until set or read, and each has
        ''' its own presence flag.
        ''' </summary>
        Private transactionFeeClientField As Double
        
        Private transactionFeeClientFieldSpecified As Boolean
        
        Private transactionFeeCustomerField As Double
        
        Private transactionFeeCustomerFieldSpecified As Boolean
        
        Private yourGeneralReferenceField As String
        
        Private yourSystemReferenceField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property BankFailedReason() As String
            Get
                ' Nothing when the element was missing or nil. Otherwise it is the text as the
                ' service sent it, with no parsing applied here.
                Return Me.bankFailedReasonField
            End Get
            Set
                Me.bankFailedReasonField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property BankReturnCode() As String
            Get
                ' Kept as a String rather than a number, so codes keep any leading zeros or
                ' letters exactly as received.
                Return Me.bankReturnCodeField
            End Get
            Set
                Me.bankReturnCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DebitDate() As Date
            Get
                ' Returns Date.MinValue when no debit date arrived. Check DebitDateSpecified
                ' before treating the value as a real date.
                Return Me.debitDateField
            End Get
            Set
                ' There is no IsNullable here, so this element is never written as nil. It is
                ' either present with a value or omitted through DebitDateSpecified.
                Me.debitDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DebitDateSpecified() As Boolean
            Get
                ' Excluded from the XML by XmlIgnore. The serializer finds it through the
                ' DebitDate-plus-Specified name pattern.
                Return Me.debitDateFieldSpecified
            End Get
            Set
                Me.debitDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property InvoiceID() As String
            Get
                ' Returns Nothing for a missing or nil invoice element.
                Return Me.invoiceIDField
            End Get
            Set
                Me.invoiceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentAmount() As Double
            Get
                ' Returns 0 when the amount was absent, so read it together with
                ' PaymentAmountSpecified.
                Return Me.paymentAmountField
            End Get
            Set
                ' Sending an amount of 10.0 also requires PaymentAmountSpecified = True, or the
                ' element is left out.
                Me.paymentAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PaymentAmountSpecified() As Boolean
            Get
                Return Me.paymentAmountFieldSpecified
            End Get
            Set
                Me.paymentAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentID() As String
            Get
                ' An identifier kept as a String. No format check is done on get or set.
                Return Me.paymentIDField
            End Get
            Set
                Me.paymentIDField = value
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentReference() As String
            Get
                Return Me.paymentReferenceField
            End Get
            Set
                Me.paymentReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentStatus() As String
            Get
                ' Free text from the message. No validation or mapping to a fixed set of values
                ' happens here.
                Return Me.paymentStatusField
            End Get
            Set
                Me.paymentStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ScheduledAmount() As Double
            Get
                ' Returns 0 when absent, independently of PaymentAmount.
                Return Me.scheduledAmountField
            End Get
            Set
                Me.scheduledAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ScheduledAmountSpecified() As Boolean
            Get
                Return Me.scheduledAmountFieldSpecified
            End Get
            Set
                Me.scheduledAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SettlementDate() As System.Nullable(Of Date)
            Get
                ' Three cases on write. SettlementDateSpecified False omits the element, True with
                ' Nothing writes a nil element, and True with a value writes the date.
                Return Me.settlementDateField
            End Get
            Set
                Me.settlementDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SettlementDateSpecified() As Boolean
            Get
                Return Me.settlementDateFieldSpecified
            End Get
            Set
                Me.settlementDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionFeeClient() As Double
            Get
                ' Returns 0 when the fee was absent. TransactionFeeClientSpecified tells a zero
                ' fee from a missing one.
                Return Me.transactionFeeClientField
            End Get
            Set
                Me.transactionFeeClientField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TransactionFeeClientSpecified() As Boolean
            Get
                Return Me.transactionFeeClientFieldSpecified
            End Get
            Set
                Me.transactionFeeClientFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionFeeCustomer() As Double
            Get
                ' Follows the same presence rule as TransactionFeeClient but with its own flag, so
                ' the two fees can be present independently.
                Return Me.transactionFeeCustomerField
            End Get
            Set
                Me.transactionFeeCustomerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TransactionFeeCustomerSpecified() As Boolean
            Get
                Return Me.transactionFeeCustomerFieldSpecified
            End Get
            Set
                Me.transactionFeeCustomerFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property YourGeneralReference() As String
            Get
                ' Nothing when missing or nil; otherwise the text is passed through unchanged.
                Return Me.yourGeneralReferenceField
            End Get
            Set
                Me.yourGeneralReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property YourSystemReference() As String
            Get
                Return Me.yourSystemReferenceField
            End Get
            Set
                Me.yourSystemReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Partial Public Class EziResponseOfPaymentDetailPlusNextPaymentInfoTHgMB7oL
        
        ''' <summary>
        ''' Response envelope in which Data holds the payload, and Error with ErrorMessage hold the
        ''' service's outcome. Each EziResponseOf class in this namespace repeats this layout and
        ''' differs only in the type of Data.
        ''' </summary>
        Private dataField As PaymentDetailPlusNextPaymentInfo
        
        ''' <summary>
        ''' An Integer, so it is 0 when absent. ErrorSpecified tells a sent 0 from a missing
        ''' element.
        ''' </summary>
        Private errorField As Integer
        
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As PaymentDetailPlusNextPaymentInfo
            Get
                ' May be Nothing, and even when present both of its parts may still be Nothing.
                ' Callers need two levels of checks before reading a payment field.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                ' The brackets are needed because Error is a Visual Basic keyword. They only
                ' escape the identifier, so the member and its XML element are still named Error.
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
                ' Set by the serializer when an Error element is read. When serializing an error
                ' code, set this yourself, or the code is omitted.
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
                ' Nothing when missing or nil. Read it alongside Error rather than on its own.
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
    Partial Public Class EziResponseOfPaymentDetailTHgMB7oL
        
        ''' <summary>
        ''' Envelope whose Data is typed as a single PaymentDetail.
        ''' </summary>
        Private dataField As PaymentDetail
        
        Private errorField As Integer
        
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As PaymentDetail
            Get
                ' Nothing when the payload was missing or nil.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                ' Returns 0 when no Error element came back; see ErrorSpecified.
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
    Partial Public Class ScheduledPayment
        
        ''' <summary>
        ''' Backing fields for one scheduled payment. Strings map to nullable elements, while the
        ''' Boolean, the amount and the date each carry a presence flag.
        ''' </summary>
        Private ezidebitCustomerIDField As String
        
        ''' <summary>
        ''' A Boolean reads False both when the service sent false and when it sent nothing. Only
        ''' manuallyAddedPaymentFieldSpecified separates those two cases.
        ''' </summary>
        Private manuallyAddedPaymentField As Boolean
        
        Private manuallyAddedPaymentFieldSpecified As Boolean
        
        Private paymentAmountField As Double
        
        Private paymentAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' A plain Date, so it holds Date.MinValue until a payment date is set or read.
        ''' </summary>
        Private paymentDateField As Date
        
        Private paymentDateFieldSpecified As Boolean
        
        Private paymentReferenceField As String
        
        Private yourGeneralReferenceField As String
        
        Private yourSystemReferenceField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EzidebitCustomerID() As String
            Get
                Return Me.ezidebitCustomerIDField
            End Get
            Set
                Me.ezidebitCustomerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ManuallyAddedPayment() As Boolean
            Get
                ' A value of False is ambiguous unless ManuallyAddedPaymentSpecified is checked.
                Return Me.manuallyAddedPaymentField
            End Get
            Set
                ' To send True, also set ManuallyAddedPaymentSpecified to True. Otherwise the
                ' element is left out and the receiver sees no value.
                Me.manuallyAddedPaymentField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ManuallyAddedPaymentSpecified() As Boolean
            Get
                Return Me.manuallyAddedPaymentFieldSpecified
            End Get
            Set
                Me.manuallyAddedPaymentFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentAmount() As Double
            Get
                ' Returns 0 when absent; check PaymentAmountSpecified.
                Return Me.paymentAmountField
            End Get
            Set
                Me.paymentAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PaymentAmountSpecified() As Boolean
            Get
                Return Me.paymentAmountFieldSpecified
            End Get
            Set
                Me.paymentAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentDate() As Date
            Get
                ' Returns Date.MinValue when absent. This element has no nil form because the
                ' property lacks IsNullable.
                Return Me.paymentDateField
            End Get
            Set
                Me.paymentDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PaymentDateSpecified() As Boolean
            Get
                Return Me.paymentDateFieldSpecified
            End Get
            Set
                Me.paymentDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentReference() As String
            Get
                ' Nothing when missing or nil.
                Return Me.paymentReferenceField
            End Get
            Set
                Me.paymentReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property YourGeneralReference() As String
            Get
                Return Me.yourGeneralReferenceField
            End Get
            Set
                Me.yourGeneralReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property YourSystemReference() As String
            Get
                Return Me.yourSystemReferenceField
            End Get
            Set
                Me.yourSystemReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")>  _
    Partial Public Class EziResponseOfArrayOfScheduledPaymentTHgMB7oL
        
        ''' <summary>
        ''' Array payload that holds one ScheduledPayment per child element of the Data wrapper.
        ''' </summary>
        Private dataField() As ScheduledPayment
        
        Private errorField As Integer
        
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property Data() As ScheduledPayment()
            Get
                ' XmlArrayAttribute writes Data as a wrapper element with one child per
                ' ScheduledPayment, and IsNullable makes Nothing a nil wrapper. Callers should
                ' handle both Nothing and a zero-length array before looping.
                Return Me.dataField
            End Get
            Set
                ' The array is stored by reference, so later changes the caller makes to its
                ' elements show through this property.
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Error]() As Integer
            Get
                ' Returns 0 when absent. ErrorSpecified distinguishes that case from a sent 0.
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
    Partial Public Class EziResponseOfCustomerDetailsTHgMB7oL
        
        ''' <summary>
        ''' Envelope whose Data is typed as CustomerDetails, with the same Error and ErrorMessage
        ''' handling as the other envelopes.
        ''' </summary>
        Private dataField As CustomerDetails
        
        Private errorField As Integer
        
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As CustomerDetails
            Get
                ' May be Nothing, so test it before use.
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
    Partial Public Class EziResponseOfstring
        
        ''' <summary>
        ''' Envelope whose Data is plain text. Twelve of the eighteen completion-argument classes
        ''' below return this type from Result.
        ''' </summary>
        Private dataField As String
        
        Private errorField As Integer
        
        Private errorFieldSpecified As Boolean
        
        Private errorMessageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Data() As String
            Get
                ' Nothing when missing or nil, while an empty element yields an empty string
                ' instead, so test for both.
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
    Partial Public Class AddCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Values produced when the asynchronous call finished. Element 0 is the operation's return
        ''' value, which Result reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly can create these. The exception,
        ''' cancelled and userState arguments go to the base class, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference rather than a copy, so later changes to that
            ' array would show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfNewCustomerXcXH3liW
            Get
                ' Throws before the results are touched. It raises a TargetInvocationException
                ' wrapping Error if the call failed, or an InvalidOperationException if it was
                ' cancelled. Handlers can test Error and Cancelled first to avoid the throw.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to the response envelope. A value of a different type throws
                ' InvalidCastException, and an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),EziResponseOfNewCustomerXcXH3liW)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EditCustomerDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage as AddCustomerCompletedEventArgs, but Result here yields the text envelope.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' Rethrows a failure or cancellation before any cast, so a handler never sees a
                ' partial Result.
                Me.RaiseExceptionIfNecessary
                ' Returning normally means only that the call completed. Whether the service
                ' accepted the edit is in the envelope's Error and ErrorMessage.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ChangeCustomerStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing in element 0 passes through CType as Nothing, so test Result for
                ' Nothing before reading Data.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCustomerDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfCustomerDetailsTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Nested checks apply here, because Result and then its Data can each be Nothing.
                Return CType(Me.results(0),EziResponseOfCustomerDetailsTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' Data here is text only, and this class does not parse any structure inside it.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddPaymentUniqueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' Result has the same envelope type as AddPayment's, so one handler body can read
                ' either, though they arrive through separate completion classes.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DeletePaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' Read Error and ErrorMessage from the returned envelope to learn the service's
                ' outcome.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetScheduledPaymentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfArrayOfScheduledPaymentTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' The envelope's Data is an array, so after this cast check it for Nothing and for
                ' zero length before looping.
                Return CType(Me.results(0),EziResponseOfArrayOfScheduledPaymentTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPaymentStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' The status comes back as the envelope's Data string. No mapping to a fixed set
                ' of values happens here.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPaymentDetailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfPaymentDetailTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Result.Data is a single PaymentDetail. Read its value-type members together with
                ' their Specified flags.
                Return CType(Me.results(0),EziResponseOfPaymentDetailTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPaymentDetailPlusNextPaymentInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfPaymentDetailPlusNextPaymentInfoTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Up to three levels can be Nothing: Result, its Data, and each of Data's
                ' NextPaymentInfo and PaymentDetail parts.
                Return CType(Me.results(0),EziResponseOfPaymentDetailPlusNextPaymentInfoTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPaymentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfArrayOfPaymentTHgMB7oL
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts to the envelope for a list of payments. Its Data, like the
                ' scheduled-payment list, should be checked for Nothing before use.
                Return CType(Me.results(0),EziResponseOfArrayOfPaymentTHgMB7oL)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ChangeScheduledAmountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' Same text envelope as the other schedule operations. The outcome is in its Error
                ' and ErrorMessage, not in whether this line returns.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CreateScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                ' Reading Result in the handler for a cancelled call throws
                ' InvalidOperationException here rather than returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ClearScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast target matches the other text-returning completions, so their handling
                ' code can be shared.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ChangeScheduledDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' An InvalidCastException here means element 0 held something other than the text
                ' envelope.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestFunctionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the text envelope like the other string-typed operations, with the same
                ' rethrow-then-cast order.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IsBsbValidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EziResponseOfstring
            Get
                Me.RaiseExceptionIfNecessary
                ' The answer comes back as text in Data rather than as a Boolean, so callers must
                ' interpret the string themselves.
                Return CType(Me.results(0),EziResponseOfstring)
            End Get
        End Property
    End Class
    
End Namespace
