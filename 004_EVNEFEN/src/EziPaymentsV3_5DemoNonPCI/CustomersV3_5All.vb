' Declares XML-serializable data contracts for a payment web service: customer records, customer
' fees, payments, refunds and a pair of biller values. Each payload also has a response wrapper
' that carries it in Data, alongside an Error number and an ErrorMessage string. Every class is a
' set of private fields behind pass-through properties, so XmlSerializer does all reading and
' writing and no class holds logic of its own. Optional value-type members are paired with a
' Boolean XxxSpecified property that XmlSerializer reads when writing and sets when reading, so a
' caller must set it True for the value to reach the XML. Customer extends CustomerDetails, which
' names it through XmlInclude so the serializer can handle it where the base type is expected.
Option Explicit On

Imports System.Xml.Serialization
Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Ezidebit.PaymentExchange.V3_3.DataContracts")> _
Public Class NewCustomer
    Inherits Object
    ''' <summary>
    ''' The XmlType on this class puts it in a data-contract XML namespace, unlike the service
    ''' namespace on the other classes here, so changing it would change the namespace its elements
    ''' are matched in. As an Integer this reference cannot be Nothing, and an absent element leaves
    ''' it at 0.
    ''' </summary>
    Private customerRefField As Integer
    ''' <summary>
    ''' Distinguishes a CustomerRef that was actually sent from the default 0: XmlSerializer sets it
    ''' True when the element is read, and on write emits CustomerRef only while it is True.
    ''' </summary>
    Private customerRefFieldSpecified As Boolean

    ''' <summary>
    ''' Carries no IsNullable flag because an Integer cannot hold Nothing; code that builds a
    ''' NewCustomer must also set CustomerRefSpecified, or the assigned value never reaches the XML.
    ''' </summary>
    Public Property CustomerRef() As Integer
        Get
            Return Me.customerRefField
        End Get
        Set(ByVal value As Integer)
            Me.customerRefField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag itself out of the XML; XmlSerializer still finds it through the
    ''' name pattern of member name plus Specified and uses it to gate the CustomerRef element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CustomerRefSpecified() As Boolean
        Get
            Return Me.customerRefFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.customerRefFieldSpecified = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfNewCustomerXcXH3liW
    Inherits Object
    ''' <summary>
    ''' These four fields are the response shape shared by every EziResponse wrapper in this file: a
    ''' payload, an Error number with its Specified flag, and an ErrorMessage text. Only the payload
    ''' type changes between wrappers.
    ''' </summary>
    Private dataField As NewCustomer
    Private errorField As Integer
    ''' <summary>
    ''' False after a read means no Error element arrived, and Error then reads the Integer default
    ''' 0 rather than a value the service returned.
    ''' </summary>
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    ''' <summary>
    ''' IsNullable lets a missing payload travel as an xsi:nil Data element instead of being
    ''' dropped; test Data for Nothing before reading CustomerRef through it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Data() As NewCustomer
        Get
            Return Me.dataField
        End Get
        Set(ByVal value As NewCustomer)
            Me.dataField = value
        End Set
    End Property

    ''' <summary>
    ''' Square brackets escape the VB keyword Error. The XML element name comes from the property
    ''' name, so renaming the property would stop it binding to the Error element.
    ''' </summary>
    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    ''' <summary>
    ''' Check this before trusting Error after deserialization; when building a response by hand,
    ''' set it True or the Error value is left out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing message is still written as a nil element, so the element is present in the XML
    ''' even when there is no text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfArrayOfCustomerTHgMB7oL
    Inherits Object
    ''' <summary>
    ''' Array payload. A nil Data element leaves it Nothing, while a present but empty element
    ''' yields a zero-length array, so callers need both checks before indexing.
    ''' </summary>
    Private dataField() As Customer
    Private errorField As Integer
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    ''' <summary>
    ''' XmlArray writes one Data element holding a child element per Customer, named after the type;
    ''' IsNullable sends a Nothing array as a nil Data element rather than omitting it.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
    Public Property Data() As Customer()
        Get
            ' Returns the stored array reference itself, so changes made to its elements are
            ' visible to any other code holding this response.
            Return Me.dataField
        End Get
        Set(ByVal value() As Customer)
            ' Keeps the caller's array reference as is, without copying; later changes to that
            ' array show through Data.
            Me.dataField = value
        End Set
    End Property

    ''' <summary>
    ''' Same Error contract as the other wrappers; this class does not interpret the number in any
    ''' way.
    ''' </summary>
    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    ''' <summary>
    ''' Gates Error on write and reports its presence on read, the same pairing used for
    ''' CustomerRef.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Kept independent of Data and Error; the class neither requires a message when Error is set
    ''' nor forbids one when it is not.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class Customer
    Inherits CustomerDetails
    ''' <summary>
    ''' Members added on top of CustomerDetails. XmlSerializer writes inherited members first, so in
    ''' the XML these follow all the base fields.
    ''' </summary>
    Private countryField As String
    Private mobileCountryCodeField As String
    ''' <summary>
    ''' PgnRowNo follows the optional-value pattern: an absent element leaves 0 with
    ''' PgnRowNoSpecified False, so 0 alone does not show that the value was sent.
    ''' </summary>
    Private pgnRowNoField As Integer
    Private pgnRowNoFieldSpecified As Boolean

    ''' <summary>
    ''' Country and MobileCountryCode exist on Customer but not on CustomerDetails, so code holding
    ''' only a CustomerDetails reference must cast to Customer to read them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as text, so leading zeros or a plus sign pass through serialization unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property MobileCountryCode() As String
        Get
            Return Me.mobileCountryCodeField
        End Get
        Set(ByVal value As String)
            Me.mobileCountryCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when PgnRowNoSpecified is True; assigning a value here without setting that
    ''' flag leaves the element out.
    ''' </summary>
    Public Property PgnRowNo() As Integer
        Get
            Return Me.pgnRowNoField
        End Get
        Set(ByVal value As Integer)
            Me.pgnRowNoField = value
        End Set
    End Property

    ''' <summary>
    ''' Excluded from the XML by XmlIgnore; XmlSerializer reads and writes it implicitly through the
    ''' PgnRowNo name pattern.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PgnRowNoSpecified() As Boolean
        Get
            Return Me.pgnRowNoFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.pgnRowNoFieldSpecified = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Customer))> _
Public Class CustomerDetails
    Inherits Object
    ''' <summary>
    ''' The address, contact, status and reference members are plain strings with no format rules in
    ''' this class; whatever text is assigned is serialized as given.
    ''' </summary>
    Private addressLine1Field As String
    Private addressLine2Field As String
    Private addressPostCodeField As String
    Private addressStateField As String
    Private addressSuburbField As String
    ''' <summary>
    ''' A Nullable date plus a Specified flag gives three wire states: left out when the flag is
    ''' False, xsi:nil when it is True and the value is Nothing, and a dated element when it is True
    ''' with a value.
    ''' </summary>
    Private contractStartDateField As System.Nullable(Of Date)
    Private contractStartDateFieldSpecified As Boolean
    Private customerFirstNameField As String
    Private customerNameField As String
    Private emailField As String
    Private ezidebitCustomerIDField As String
    Private mobilePhoneField As String
    Private paymentMethodField As String
    Private paymentPeriodField As String
    Private paymentPeriodDayOfMonthField As String
    Private paymentPeriodDayOfWeekField As String
    Private smsExpiredCardField As String
    Private smsFailedNotificationField As String
    Private smsPaymentReminderField As String
    Private statusCodeField As String
    Private statusDescriptionField As String
    ''' <summary>
    ''' Four running totals, counts as Integer and amounts as Double, each with its own Specified
    ''' flag so each can be absent independently of the others.
    ''' </summary>
    Private totalPaymentsFailedField As Integer
    Private totalPaymentsFailedFieldSpecified As Boolean
    Private totalPaymentsFailedAmountField As Double
    Private totalPaymentsFailedAmountFieldSpecified As Boolean
    Private totalPaymentsSuccessfulField As Integer
    Private totalPaymentsSuccessfulFieldSpecified As Boolean
    Private totalPaymentsSuccessfulAmountField As Double
    Private totalPaymentsSuccessfulAmountFieldSpecified As Boolean
    Private yourGeneralReferenceField As String
    Private yourSystemReferenceField As String

    ''' <summary>
    ''' With IsNullable on a String and no Specified companion, a Nothing value is sent as a nil
    ''' element; this class offers no way to leave a string element out entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AddressLine1() As String
        Get
            Return Me.addressLine1Field
        End Get
        Set(ByVal value As String)
            Me.addressLine1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AddressLine2() As String
        Get
            Return Me.addressLine2Field
        End Get
        Set(ByVal value As String)
            Me.addressLine2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AddressPostCode() As String
        Get
            Return Me.addressPostCodeField
        End Get
        Set(ByVal value As String)
            Me.addressPostCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AddressState() As String
        Get
            Return Me.addressStateField
        End Get
        Set(ByVal value As String)
            Me.addressStateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AddressSuburb() As String
        Get
            Return Me.addressSuburbField
        End Get
        Set(ByVal value As String)
            Me.addressSuburbField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: assigning a date while leaving ContractStartDateSpecified False produces no
    ''' ContractStartDate element at all, so the date is lost on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ContractStartDate() As System.Nullable(Of Date)
        Get
            Return Me.contractStartDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.contractStartDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set together with ContractStartDate when building a request; after a read it shows
    ''' whether the element appeared, even as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ContractStartDateSpecified() As Boolean
        Get
            Return Me.contractStartDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.contractStartDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CustomerFirstName() As String
        Get
            Return Me.customerFirstNameField
        End Get
        Set(ByVal value As String)
            Me.customerFirstNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CustomerName() As String
        Get
            Return Me.customerNameField
        End Get
        Set(ByVal value As String)
            Me.customerNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set(ByVal value As String)
            Me.emailField = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a String like the other identifiers here, so no numeric parsing or validation
    ''' happens when it is set or read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property EzidebitCustomerID() As String
        Get
            Return Me.ezidebitCustomerIDField
        End Get
        Set(ByVal value As String)
            Me.ezidebitCustomerIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property MobilePhone() As String
        Get
            Return Me.mobilePhoneField
        End Get
        Set(ByVal value As String)
            Me.mobilePhoneField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentMethod() As String
        Get
            Return Me.paymentMethodField
        End Get
        Set(ByVal value As String)
            Me.paymentMethodField = value
        End Set
    End Property

    ''' <summary>
    ''' PaymentPeriod and its day-of-month and day-of-week companions are three separate strings;
    ''' this class does not check that the day fields agree with the period.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentPeriod() As String
        Get
            Return Me.paymentPeriodField
        End Get
        Set(ByVal value As String)
            Me.paymentPeriodField = value
        End Set
    End Property

    ''' <summary>
    ''' A String rather than an Integer, so a day such as 15 travels as the text 15 and no 1 to 31
    ''' range check applies here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentPeriodDayOfMonth() As String
        Get
            Return Me.paymentPeriodDayOfMonthField
        End Get
        Set(ByVal value As String)
            Me.paymentPeriodDayOfMonthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentPeriodDayOfWeek() As String
        Get
            Return Me.paymentPeriodDayOfWeekField
        End Get
        Set(ByVal value As String)
            Me.paymentPeriodDayOfWeekField = value
        End Set
    End Property

    ''' <summary>
    ''' The three Sms members are free-text strings; this class enforces no fixed set of values for
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SmsExpiredCard() As String
        Get
            Return Me.smsExpiredCardField
        End Get
        Set(ByVal value As String)
            Me.smsExpiredCardField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SmsFailedNotification() As String
        Get
            Return Me.smsFailedNotificationField
        End Get
        Set(ByVal value As String)
            Me.smsFailedNotificationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SmsPaymentReminder() As String
        Get
            Return Me.smsPaymentReminderField
        End Get
        Set(ByVal value As String)
            Me.smsPaymentReminderField = value
        End Set
    End Property

    ''' <summary>
    ''' StatusCode and StatusDescription are set independently; nothing here keeps the description
    ''' in step with the code.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StatusCode() As String
        Get
            Return Me.statusCodeField
        End Get
        Set(ByVal value As String)
            Me.statusCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StatusDescription() As String
        Get
            Return Me.statusDescriptionField
        End Get
        Set(ByVal value As String)
            Me.statusDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer count cannot be Nothing, so an absent element reads 0;
    ''' TotalPaymentsFailedSpecified is what shows whether the count was sent.
    ''' </summary>
    Public Property TotalPaymentsFailed() As Integer
        Get
            Return Me.totalPaymentsFailedField
        End Get
        Set(ByVal value As Integer)
            Me.totalPaymentsFailedField = value
        End Set
    End Property

    ''' <summary>
    ''' On write, leave False to omit the count; set True to emit it even when the count is 0.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TotalPaymentsFailedSpecified() As Boolean
        Get
            Return Me.totalPaymentsFailedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.totalPaymentsFailedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while TotalPaymentsFailedAmountSpecified is True; an amount of 0 with the flag
    ''' False and a missing element look the same through this getter.
    ''' </summary>
    Public Property TotalPaymentsFailedAmount() As Double
        Get
            Return Me.totalPaymentsFailedAmountField
        End Get
        Set(ByVal value As Double)
            Me.totalPaymentsFailedAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TotalPaymentsFailedAmountSpecified() As Boolean
        Get
            Return Me.totalPaymentsFailedAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.totalPaymentsFailedAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Mirrors TotalPaymentsFailed: the same Integer default of 0 and the same dependence on its
    ''' Specified flag.
    ''' </summary>
    Public Property TotalPaymentsSuccessful() As Integer
        Get
            Return Me.totalPaymentsSuccessfulField
        End Get
        Set(ByVal value As Integer)
            Me.totalPaymentsSuccessfulField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TotalPaymentsSuccessfulSpecified() As Boolean
        Get
            Return Me.totalPaymentsSuccessfulFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.totalPaymentsSuccessfulFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Amount counterpart of TotalPaymentsSuccessful; the two are not cross-checked, so a non-zero
    ''' amount with a zero count is stored as is.
    ''' </summary>
    Public Property TotalPaymentsSuccessfulAmount() As Double
        Get
            Return Me.totalPaymentsSuccessfulAmountField
        End Get
        Set(ByVal value As Double)
            Me.totalPaymentsSuccessfulAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TotalPaymentsSuccessfulAmountSpecified() As Boolean
        Get
            Return Me.totalPaymentsSuccessfulAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.totalPaymentsSuccessfulAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' YourGeneralReference and YourSystemReference are separate strings with no link between them;
    ''' either may be Nothing and is then sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property YourGeneralReference() As String
        Get
            Return Me.yourGeneralReferenceField
        End Get
        Set(ByVal value As String)
            Me.yourGeneralReferenceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property YourSystemReference() As String
        Get
            Return Me.yourSystemReferenceField
        End Get
        Set(ByVal value As String)
            Me.yourSystemReferenceField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class CustomerFee
    Inherits Object
    Private ezidebitCustomerIDField As String
    ''' <summary>
    ''' The fee numbers are Doubles, each paired with a Specified flag, so a record may carry a flat
    ''' amount, a percent, limits or any mix, and the flags tell which were sent.
    ''' </summary>
    Private feeAmountField As Double
    Private feeAmountFieldSpecified As Boolean
    Private feeMaximumAmountField As Double
    Private feeMaximumAmountFieldSpecified As Boolean
    ''' <summary>
    ''' The minimum and maximum are stored but not applied; no clamping of FeeAmount between them
    ''' happens in this class.
    ''' </summary>
    Private feeMinimumAmountField As Double
    Private feeMinimumAmountFieldSpecified As Boolean
    Private feeNameField As String
    Private feePercentField As Double
    Private feePercentFieldSpecified As Boolean
    Private productNameField As String
    Private productVariantField As String
    Private yourSystemReferenceField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property EzidebitCustomerID() As String
        Get
            Return Me.ezidebitCustomerIDField
        End Get
        Set(ByVal value As String)
            Me.ezidebitCustomerIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: a record sent with FeeAmount 2 and FeeAmountSpecified True but no FeePercent reads
    ''' back with FeePercent 0 and FeePercentSpecified False, so check the flag before treating 0 as
    ''' a real percent.
    ''' </summary>
    Public Property FeeAmount() As Double
        Get
            Return Me.feeAmountField
        End Get
        Set(ByVal value As Double)
            Me.feeAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeAmountSpecified() As Boolean
        Get
            Return Me.feeAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.feeAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Upper limit value; read FeeMaximumAmountSpecified first, since an unsent limit reads as 0.
    ''' </summary>
    Public Property FeeMaximumAmount() As Double
        Get
            Return Me.feeMaximumAmountField
        End Get
        Set(ByVal value As Double)
            Me.feeMaximumAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeMaximumAmountSpecified() As Boolean
        Get
            Return Me.feeMaximumAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.feeMaximumAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Lower limit value; like the maximum it is 0 when not sent, and only its flag reveals that.
    ''' </summary>
    Public Property FeeMinimumAmount() As Double
        Get
            Return Me.feeMinimumAmountField
        End Get
        Set(ByVal value As Double)
            Me.feeMinimumAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeeMinimumAmountSpecified() As Boolean
        Get
            Return Me.feeMinimumAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.feeMinimumAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' FeeName is a nullable string with no Specified flag, so a Nothing name is sent as nil rather
    ''' than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeeName() As String
        Get
            Return Me.feeNameField
        End Get
        Set(ByVal value As String)
            Me.feeNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given with no scale conversion; the class performs no arithmetic with it.
    ''' </summary>
    Public Property FeePercent() As Double
        Get
            Return Me.feePercentField
        End Get
        Set(ByVal value As Double)
            Me.feePercentField = value
        End Set
    End Property

    ''' <summary>
    ''' Set True on write to emit FeePercent; after a read, False means no percent arrived.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FeePercentSpecified() As Boolean
        Get
            Return Me.feePercentFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.feePercentFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProductName() As String
        Get
            Return Me.productNameField
        End Get
        Set(ByVal value As String)
            Me.productNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProductVariant() As String
        Get
            Return Me.productVariantField
        End Get
        Set(ByVal value As String)
            Me.productVariantField = value
        End Set
    End Property

    ''' <summary>
    ''' Same member name as on CustomerDetails and Payment but declared separately, since
    ''' CustomerFee shares no base type with them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property YourSystemReference() As String
        Get
            Return Me.yourSystemReferenceField
        End Get
        Set(ByVal value As String)
            Me.yourSystemReferenceField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfArrayOfCustomerFeeTHgMB7oL
    Inherits Object
    ''' <summary>
    ''' Payload array of CustomerFee records, with the same Data, Error and ErrorMessage layout as
    ''' the customer list wrapper.
    ''' </summary>
    Private dataField() As CustomerFee
    Private errorField As Integer
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    ''' <summary>
    ''' Each fee is written as a child element inside one Data element; a Nothing array becomes a
    ''' nil Data element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
    Public Property Data() As CustomerFee()
        Get
            Return Me.dataField
        End Get
        Set(ByVal value() As CustomerFee)
            Me.dataField = value
        End Set
    End Property

    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing message is sent as a nil element rather than left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class Data
    Inherits Object
    ''' <summary>
    ''' Two strings with no Specified flags; each is sent as nil when Nothing and otherwise
    ''' serialized as given, with no format checks.
    ''' </summary>
    Private bPayBillerCodeField As String
    Private bPayCRNField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BPayBillerCode() As String
        Get
            Return Me.bPayBillerCodeField
        End Get
        Set(ByVal value As String)
            Me.bPayBillerCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String, so any leading zeros in the value are preserved.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BPayCRN() As String
        Get
            Return Me.bPayCRNField
        End Get
        Set(ByVal value As String)
            Me.bPayCRNField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfDataTHgMB7oL
    Inherits Object
    ''' <summary>
    ''' A single payload rather than an array, so this wrapper marks it with XmlElement instead of
    ''' XmlArray.
    ''' </summary>
    Private dataField As Data
    Private errorField As Integer
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    ''' <summary>
    ''' The property and its payload class are both named Data. The XML element name comes from the
    ''' property name, so renaming the property would break the binding even if the class name
    ''' stays.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Data() As Data
        Get
            Return Me.dataField
        End Get
        Set(ByVal value As Data)
            Me.dataField = value
        End Set
    End Property

    ''' <summary>
    ''' Escaped with brackets like the other wrappers; its integer is passed through without
    ''' interpretation.
    ''' </summary>
    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    ''' <summary>
    ''' Distinguishes an Error of 0 that was sent from no Error element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class RefundPayment
    Inherits Object
    ''' <summary>
    ''' BankReceiptID here is a Nullable Integer, while Payment.BankReceiptID is a String, so a
    ''' value cannot be copied between the two without conversion.
    ''' </summary>
    Private bankReceiptIDField As System.Nullable(Of Integer)
    Private bankReceiptIDFieldSpecified As Boolean
    ''' <summary>
    ''' RefundPaymentID uses the same Nullable plus Specified pattern, giving the three states
    ''' absent, nil and a number.
    ''' </summary>
    Private refundPaymentIDField As System.Nullable(Of Integer)
    Private refundPaymentIDFieldSpecified As Boolean
    ''' <summary>
    ''' The three result members are plain strings; the class does not derive one from another.
    ''' </summary>
    Private refundResultField As String
    Private refundResultCodeField As String
    Private refundResultTextField As String

    ''' <summary>
    ''' Example: BankReceiptIDSpecified True with BankReceiptID Nothing writes an xsi:nil element,
    ''' while with the flag False the element is omitted whatever the value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BankReceiptID() As System.Nullable(Of Integer)
        Get
            Return Me.bankReceiptIDField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.bankReceiptIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Set together with BankReceiptID when building XML by hand; XmlSerializer sets it on read
    ''' when the element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BankReceiptIDSpecified() As Boolean
        Get
            Return Me.bankReceiptIDFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.bankReceiptIDFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Test HasValue before using the number; a nil element reads back as Nothing with
    ''' RefundPaymentIDSpecified True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RefundPaymentID() As System.Nullable(Of Integer)
        Get
            Return Me.refundPaymentIDField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.refundPaymentIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RefundPaymentIDSpecified() As Boolean
        Get
            Return Me.refundPaymentIDFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.refundPaymentIDFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' RefundResult, RefundResultCode and RefundResultText arrive as independent strings; nothing
    ''' here checks that they describe the same outcome.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RefundResult() As String
        Get
            Return Me.refundResultField
        End Get
        Set(ByVal value As String)
            Me.refundResultField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RefundResultCode() As String
        Get
            Return Me.refundResultCodeField
        End Get
        Set(ByVal value As String)
            Me.refundResultCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RefundResultText() As String
        Get
            Return Me.refundResultTextField
        End Get
        Set(ByVal value As String)
            Me.refundResultTextField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfRefundPaymentTHgMB7oL
    Inherits Object
    ''' <summary>
    ''' Wraps one RefundPayment; Data can be Nothing, so check it before reading the refund fields.
    ''' </summary>
    Private dataField As RefundPayment
    Private errorField As Integer
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Data() As RefundPayment
        Get
            Return Me.dataField
        End Get
        Set(ByVal value As RefundPayment)
            Me.dataField = value
        End Set
    End Property

    ''' <summary>
    ''' Integer Error with the same Specified pairing as the other wrappers.
    ''' </summary>
    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing message is written as a nil element, not dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class Payment
    Inherits Object
    ''' <summary>
    ''' BankFailedReason, BankReceiptID and BankReturnCode are all strings here, unlike
    ''' RefundPayment, where BankReceiptID is numeric.
    ''' </summary>
    Private bankFailedReasonField As String
    Private bankReceiptIDField As String
    Private bankReturnCodeField As String
    Private customerNameField As String
    ''' <summary>
    ''' DebitDate, SettlementDate and TransactionTime each pair a Nullable Date with a Specified
    ''' flag, so each has the three wire states absent, nil and a value.
    ''' </summary>
    Private debitDateField As System.Nullable(Of Date)
    Private debitDateFieldSpecified As Boolean
    Private ezidebitCustomerIDField As String
    Private invoiceIDField As String
    ''' <summary>
    ''' PaymentAmount and ScheduledAmount are separate Doubles; nothing here derives one from the
    ''' other or checks that they match.
    ''' </summary>
    Private paymentAmountField As Double
    Private paymentAmountFieldSpecified As Boolean
    Private paymentIDField As String
    Private paymentMethodField As String
    Private paymentReferenceField As String
    Private paymentSourceField As String
    Private paymentStatusField As String
    Private scheduledAmountField As Double
    Private scheduledAmountFieldSpecified As Boolean
    Private settlementDateField As System.Nullable(Of Date)
    Private settlementDateFieldSpecified As Boolean
    ''' <summary>
    ''' The client and customer transaction fees are independent values; this class neither adds
    ''' them to PaymentAmount nor subtracts them from it.
    ''' </summary>
    Private transactionFeeClientField As Double
    Private transactionFeeClientFieldSpecified As Boolean
    Private transactionFeeCustomerField As Double
    Private transactionFeeCustomerFieldSpecified As Boolean
    Private transactionTimeField As System.Nullable(Of Date)
    Private transactionTimeFieldSpecified As Boolean
    Private yourGeneralReferenceField As String
    Private yourSystemReferenceField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BankFailedReason() As String
        Get
            Return Me.bankFailedReasonField
        End Get
        Set(ByVal value As String)
            Me.bankFailedReasonField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BankReceiptID() As String
        Get
            Return Me.bankReceiptIDField
        End Get
        Set(ByVal value As String)
            Me.bankReceiptIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BankReturnCode() As String
        Get
            Return Me.bankReturnCodeField
        End Get
        Set(ByVal value As String)
            Me.bankReturnCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CustomerName() As String
        Get
            Return Me.customerNameField
        End Get
        Set(ByVal value As String)
            Me.customerNameField = value
        End Set
    End Property

    ''' <summary>
    ''' No DataType is set on this member, so XmlSerializer writes it in full dateTime form with a
    ''' time part, even when only the date matters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property DebitDate() As System.Nullable(Of Date)
        Get
            Return Me.debitDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.debitDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Leave False to omit DebitDate on write; after a read, True with DebitDate Nothing means the
    ''' element came as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DebitDateSpecified() As Boolean
        Get
            Return Me.debitDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.debitDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property EzidebitCustomerID() As String
        Get
            Return Me.ezidebitCustomerIDField
        End Get
        Set(ByVal value As String)
            Me.ezidebitCustomerIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InvoiceID() As String
        Get
            Return Me.invoiceIDField
        End Get
        Set(ByVal value As String)
            Me.invoiceIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 when no PaymentAmount element arrived; PaymentAmountSpecified is the way to tell
    ''' that from a real zero.
    ''' </summary>
    Public Property PaymentAmount() As Double
        Get
            Return Me.paymentAmountField
        End Get
        Set(ByVal value As Double)
            Me.paymentAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PaymentAmountSpecified() As Boolean
        Get
            Return Me.paymentAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.paymentAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' PaymentID is a String, so identifiers compare as text, not numerically.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentID() As String
        Get
            Return Me.paymentIDField
        End Get
        Set(ByVal value As String)
            Me.paymentIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentMethod() As String
        Get
            Return Me.paymentMethodField
        End Get
        Set(ByVal value As String)
            Me.paymentMethodField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentReference() As String
        Get
            Return Me.paymentReferenceField
        End Get
        Set(ByVal value As String)
            Me.paymentReferenceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentSource() As String
        Get
            Return Me.paymentSourceField
        End Get
        Set(ByVal value As String)
            Me.paymentSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' PaymentStatus is free text; this class enforces no fixed set of status values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property PaymentStatus() As String
        Get
            Return Me.paymentStatusField
        End Get
        Set(ByVal value As String)
            Me.paymentStatusField = value
        End Set
    End Property

    ''' <summary>
    ''' Same optional Double pattern as PaymentAmount, gated by ScheduledAmountSpecified.
    ''' </summary>
    Public Property ScheduledAmount() As Double
        Get
            Return Me.scheduledAmountField
        End Get
        Set(ByVal value As Double)
            Me.scheduledAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ScheduledAmountSpecified() As Boolean
        Get
            Return Me.scheduledAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.scheduledAmountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same three-state nullable date as DebitDate, controlled by SettlementDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SettlementDate() As System.Nullable(Of Date)
        Get
            Return Me.settlementDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.settlementDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SettlementDateSpecified() As Boolean
        Get
            Return Me.settlementDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.settlementDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while TransactionFeeClientSpecified is True; the client and customer fee flags
    ''' are independent of each other.
    ''' </summary>
    Public Property TransactionFeeClient() As Double
        Get
            Return Me.transactionFeeClientField
        End Get
        Set(ByVal value As Double)
            Me.transactionFeeClientField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TransactionFeeClientSpecified() As Boolean
        Get
            Return Me.transactionFeeClientFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.transactionFeeClientFieldSpecified = value
        End Set
    End Property

    Public Property TransactionFeeCustomer() As Double
        Get
            Return Me.transactionFeeCustomerField
        End Get
        Set(ByVal value As Double)
            Me.transactionFeeCustomerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TransactionFeeCustomerSpecified() As Boolean
        Get
            Return Me.transactionFeeCustomerFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.transactionFeeCustomerFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a dateTime like the other dates; this class does no time zone conversion,
    ''' leaving that to XmlSerializer and the value's Kind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TransactionTime() As System.Nullable(Of Date)
        Get
            Return Me.transactionTimeField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.transactionTimeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TransactionTimeSpecified() As Boolean
        Get
            Return Me.transactionTimeFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.transactionTimeFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' YourGeneralReference and YourSystemReference are declared again here, since Payment does not
    ''' inherit from CustomerDetails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property YourGeneralReference() As String
        Get
            Return Me.yourGeneralReferenceField
        End Get
        Set(ByVal value As String)
            Me.yourGeneralReferenceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property YourSystemReference() As String
        Get
            Return Me.yourSystemReferenceField
        End Get
        Set(ByVal value As String)
            Me.yourSystemReferenceField = value
        End Set
    End Property
End Class
End Namespace

Namespace EziPaymentsV3_5DemoNonPCI

'NOTE: Any field set as XSI.NIL="true" will show as NOTHING instead of VAR = ""
'in both VB and C#

<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThrough(), System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://px.ezidebit.com.au/")> _
Public Class EziResponseOfArrayOfPaymentTHgMB7oL
    Inherits Object
    ''' <summary>
    ''' Array of Payment records under one Data element; Nothing when that element is nil.
    ''' </summary>
    Private dataField() As Payment
    Private errorField As Integer
    Private errorFieldSpecified As Boolean
    Private errorMessageField As String

    ''' <summary>
    ''' XmlArray nests one Payment child per array element inside Data, and IsNullable writes a
    ''' Nothing array as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
    Public Property Data() As Payment()
        Get
            Return Me.dataField
        End Get
        Set(ByVal value() As Payment)
            Me.dataField = value
        End Set
    End Property

    ''' <summary>
    ''' Error as in the other wrappers; it reads 0 when absent.
    ''' </summary>
    Public Property [Error]() As Integer
        Get
            Return Me.errorField
        End Get
        Set(ByVal value As Integer)
            Me.errorField = value
        End Set
    End Property

    ''' <summary>
    ''' Pair with Error: True means the service sent an Error element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ErrorSpecified() As Boolean
        Get
            Return Me.errorFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.errorFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing message is written as a nil ErrorMessage element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set(ByVal value As String)
            Me.errorMessageField = value
        End Set
    End Property
End Class
End Namespace
