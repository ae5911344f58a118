' Payment describes one payment line item and links it to claim, case, approval, enrolment,
' attendance and activity identifiers, shaped for XmlSerializer. The GST amounts and the two dates
' are value types gated by XmlIgnore Specified flags: each is written only when its flag is True,
' and the flag is set to True when the element is read. Every other member is a String stored
' without validation.
Namespace CCMSAttendanceInterface
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")> _
Public Class Payment

    Public Property CaseClaimId() As String

    Public Property CaseId() As String

    Public Property PaymentLineItemId() As String

    ''' <summary>
    ''' Setting GSTExclusiveAmount to 100 while GSTExclusiveAmountSpecified stays False omits the
    ''' element. The two GST amounts are independent, and nothing derives one from the other.
    ''' </summary>
    Public Property GSTExclusiveAmount() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property GSTExclusiveAmountSpecified() As Boolean

    Public Property GSTInclusiveAmount() As Decimal

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property GSTInclusiveAmountSpecified() As Boolean

    Public Property RemittanceDescription() As String

    Public Property PaymentType() As String

    ''' <summary>
    ''' Written with the date schema type, so only the date part of ProcessingDate and DatePaid is
    ''' kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property ProcessingDate() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ProcessingDateSpecified() As Boolean

    Public Property ClearingNumber() As String

    Public Property PayeeId() As String

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property DatePaid() As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DatePaidSpecified() As Boolean

    Public Property InvoiceNumber() As String

    Public Property FinancialYear() As String

    Public Property OrganisationInvoiceNumber() As String

    Public Property CCBApprovalId() As String

    Public Property EnrolmentId() As String

    Public Property AttendanceId() As String

    ''' <summary>
    ''' PaymentOrRefund and OffsetIndicator are free strings, and no allowed values are enforced
    ''' here.
    ''' </summary>
    Public Property PaymentOrRefund() As String

    Public Property OffsetIndicator() As String

    Public Property EntitlementAdjustmentId() As String

    Public Property ActivityId() As String
End Class
End Namespace
