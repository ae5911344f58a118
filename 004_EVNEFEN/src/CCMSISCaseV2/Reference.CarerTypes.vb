' Holds serializable data classes that the XML serializer writes to and reads from a case
' service's XML elements, in two namespaces: carer and day-of-care records, plus shared paging,
' identifier, time-sliced name, note and consent records. Each class keeps plain fields behind
' properties. Each setter stores the value and then raises PropertyChanged with the property's
' name, so bound views see every assignment. XmlElement Order fixes the element sequence, and
' optional elements are paired with XmlIgnore'd Specified flags: the serializer reads a flag to
' decide whether to write its element and sets it when the element is read. timeSliceType is the
' base of the two time-sliced name classes, which reuse its event and raise method, and no class
' checks or derives any value it is given.
Namespace CCMSISCaseV2

    ''' <summary>
    ''' Carer maps into the ISCase namespace rather than the Common v2 one used by the shared types
    ''' below. Its four string elements have no Specified flag, so each is written whenever its
    ''' value is not Nothing and left out otherwise.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase")>
    Public Class Carer
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the PrimaryCarer value, which is written to XML only while
        ''' primaryCarerFieldSpecified is True, whatever this field contains.
        ''' </summary>
        Private primaryCarerField As stringBYN

        ''' <summary>
        ''' Backs PrimaryCarerSpecified. It starts False, so a new Carer leaves PrimaryCarer out
        ''' until a caller sets the flag; the serializer sets it True when it reads a PrimaryCarer
        ''' element.
        ''' </summary>
        Private primaryCarerFieldSpecified As Boolean

        Private carerIdField As String

        Private firstNameField As String

        Private lastNameField As String

        Private postcodeField As String

        ''' <summary>
        ''' All fields keep their defaults here, so the strings are Nothing and the Specified flag
        ''' is False until they are assigned or read from XML.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Order 0 puts PrimaryCarer first among the Carer elements. The values 0 to 4 must stay
        ''' distinct, and renumbering them changes the sequence of elements in the written XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property PrimaryCarer() As stringBYN
            Get
                Return Me.primaryCarerField
            End Get
            Set(ByVal value As stringBYN)
                Me.primaryCarerField = value
                ' The event fires after the field is stored, and it fires on every assignment,
                ' even when the new value equals the old one.
                Me.RaisePropertyChanged("PrimaryCarer")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with
        ''' PrimaryCarer through the Specified suffix on its name, so renaming either property
        ''' breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PrimaryCarerSpecified() As Boolean
            Get
                Return Me.primaryCarerFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.primaryCarerFieldSpecified = value
                Me.RaisePropertyChanged("PrimaryCarerSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property CarerId() As String
            Get
                Return Me.carerIdField
            End Get
            Set(ByVal value As String)
                Me.carerIdField = value
                Me.RaisePropertyChanged("CarerId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set(ByVal value As String)
                Me.firstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(ByVal value As String)
                Me.lastNameField = value
                Me.RaisePropertyChanged("LastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set(ByVal value As String)
                Me.postcodeField = value
                Me.RaisePropertyChanged("Postcode")
            End Set
        End Property

        ''' <summary>
        ''' Raised by every Carer setter with this instance as sender and the name from the setter's
        ''' string literal, so that literal must be kept in step with the property name whenever a
        ''' property is renamed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can run on instances
        ''' nobody observes. Protected scope lets a subclass call this method.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Day also belongs to the ISCase namespace. Its four elements are strings with no Specified
    ''' flags and no parsing, so DayOfCare, PaymentType and VariableWeek travel as the exact text
    ''' received, with no format enforced by this class.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase")>
    Public Class Day
        Implements System.ComponentModel.INotifyPropertyChanged

        Private childIdField As String

        Private dayOfCareField As String

        Private paymentTypeField As String

        Private variableWeekField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' ChildId is written first, and only as identifier text; the class holds no reference to
        ''' any child object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ChildId() As String
            Get
                Return Me.childIdField
            End Get
            Set(ByVal value As String)
                Me.childIdField = value
                Me.RaisePropertyChanged("ChildId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set(ByVal value As String)
                Me.dayOfCareField = value
                Me.RaisePropertyChanged("DayOfCare")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set(ByVal value As String)
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property VariableWeek() As String
            Get
                Return Me.variableWeekField
            End Get
            Set(ByVal value As String)
                Me.variableWeekField = value
                Me.RaisePropertyChanged("VariableWeek")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Paging details use the Common v2 namespace. All four members are Integer with no Specified
    ''' flags, so every element is always written, as 0 when never set.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class pagingControlDetailsOutputType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing here derives one paging figure from another. With TotalRecords 45 and PageSize
        ''' 20, TotalPage stays at whatever was assigned, 0 by default, rather than becoming 3, so
        ''' it must be read as given.
        ''' </summary>
        Private totalRecordsField As Integer

        Private pageNoField As Integer

        Private pageSizeField As Integer

        Private totalPageField As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set(ByVal value As Integer)
                Me.totalRecordsField = value
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property

        ''' <summary>
        ''' PageNo has no range check, so any Integer, including 0 or a negative value, is stored
        ''' and written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property PageNo() As Integer
            Get
                Return Me.pageNoField
            End Get
            Set(ByVal value As Integer)
                Me.pageNoField = value
                Me.RaisePropertyChanged("PageNo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set(ByVal value As Integer)
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property TotalPage() As Integer
            Get
                Return Me.totalPageField
            End Get
            Set(ByVal value As Integer)
                Me.totalPageField = value
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' An identifier record in Common v2 with six string elements. IssuingDate and ExpiryDate are
    ''' strings rather than Date, so their text is neither parsed nor reformatted, and whatever text
    ''' they hold is written back as is.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class idBasicType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String

        Private valueField As String

        Private typeField As String

        Private issuedByField As String

        Private issuingDateField As String

        Private expiryDateField As String

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        ''' <summary>
        ''' VB names are case-insensitive, so inside this setter the parameter value hides the Value
        ''' property. The field is therefore reached through Me.valueField, and the bare name refers
        ''' to the incoming value, not to the property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As String)
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        ''' <summary>
        ''' Type is a VB keyword, so the property name is bracketed. The brackets are not part of
        ''' the name, and the element is written as Type, matching the string raised below.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property IssuedBy() As String
            Get
                Return Me.issuedByField
            End Get
            Set(ByVal value As String)
                Me.issuedByField = value
                Me.RaisePropertyChanged("IssuedBy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property IssuingDate() As String
            Get
                Return Me.issuingDateField
            End Get
            Set(ByVal value As String)
                Me.issuingDateField = value
                Me.RaisePropertyChanged("IssuingDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set(ByVal value As String)
                Me.expiryDateField = value
                Me.RaisePropertyChanged("ExpiryDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Base of the time-sliced name classes. The two XmlInclude attributes let the serializer write
    ''' and read either subclass wherever a timeSliceType is declared, marking the concrete type
    ''' with xsi:type; a further subclass would need its own XmlInclude here to pass through a
    ''' base-typed member.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(individualNameTimeSlicedType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(entityNameTimeSlicedType)),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class timeSliceType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' FromDate has no Specified flag, so it is always written; a value never set is written as
        ''' the minimum Date, 0001-01-01.
        ''' </summary>
        Private fromDateField As Date

        ''' <summary>
        ''' ToDate has three XML states. It is left out while toDateFieldSpecified is False, written
        ''' as an element with xsi:nil="true" when the flag is True and the value is Nothing, and
        ''' written as a date otherwise.
        ''' </summary>
        Private toDateField As System.Nullable(Of Date)

        Private toDateFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' DataType date writes only the calendar date, so any time of day in the value is dropped
        ''' on writing and reads back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>
        Public Property FromDate() As Date
            Get
                Return Me.fromDateField
            End Get
            Set(ByVal value As Date)
                Me.fromDateField = value
                Me.RaisePropertyChanged("FromDate")
            End Set
        End Property

        ''' <summary>
        ''' Unless the Specified flag is True this element is not written even when ToDate holds a
        ''' date, so setting ToDate alone leaves it out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=1)>
        Public Property ToDate() As System.Nullable(Of Date)
            Get
                Return Me.toDateField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.toDateField = value
                Me.RaisePropertyChanged("ToDate")
            End Set
        End Property

        ''' <summary>
        ''' Pairs with ToDate by name and stays out of the XML itself. Setting it True while ToDate
        ''' is Nothing is how a caller writes an explicit nil end date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ToDateSpecified() As Boolean
            Get
                Return Me.toDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.toDateFieldSpecified = value
                Me.RaisePropertyChanged("ToDateSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Adds four name parts to the inherited date range. Its elements are numbered from 0 again
    ''' because Order ranks only this class's own members, and the base FromDate and ToDate elements
    ''' are written before them.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class individualNameTimeSlicedType
        Inherits timeSliceType

        Private fullNameField As String

        Private givenNameField As String

        Private otherGivenNameField As String

        Private familyNameField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' FullName and the separate given, other given and family name parts are independent
        ''' strings. None is built from the others, so setting GivenName and FamilyName leaves
        ''' FullName as it was.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property FullName() As String
            Get
                Return Me.fullNameField
            End Get
            Set(ByVal value As String)
                Me.fullNameField = value
                ' The class declares no event of its own. This calls the inherited Protected
                ' RaisePropertyChanged, so handlers on timeSliceType.PropertyChanged also hear
                ' changes to the name parts, with the subclass instance as sender.
                Me.RaisePropertyChanged("FullName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property GivenName() As String
            Get
                Return Me.givenNameField
            End Get
            Set(ByVal value As String)
                Me.givenNameField = value
                Me.RaisePropertyChanged("GivenName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property OtherGivenName() As String
            Get
                Return Me.otherGivenNameField
            End Get
            Set(ByVal value As String)
                Me.otherGivenNameField = value
                Me.RaisePropertyChanged("OtherGivenName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property FamilyName() As String
            Get
                Return Me.familyNameField
            End Get
            Set(ByVal value As String)
                Me.familyNameField = value
                Me.RaisePropertyChanged("FamilyName")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs a single Name string with the inherited FromDate and ToDate, and uses the same
    ''' XmlInclude route as the individual name class.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class entityNameTimeSlicedType
        Inherits timeSliceType

        Private nameField As String

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                ' Reuses the base RaisePropertyChanged, so a Name change is reported through
                ' timeSliceType.PropertyChanged.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A note record in Common v2 that mixes element kinds. RowVersion, ID, CreatedBy, Type,
    ''' Description and Status are written when not Nothing, SensitiveFlag is always written, and
    ''' Created and EndDate are written only while their Specified flags are True.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class noteType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' RowVersion is kept as opaque text; nothing in this class compares it or changes it.
        ''' </summary>
        Private rowVersionField As String

        Private idField As String

        ''' <summary>
        ''' Created is nullable and nillable like timeSliceType.ToDate, so it has the same omitted,
        ''' nil and value states. It has no DataType, though, so it is written as a full date and
        ''' time rather than a date only.
        ''' </summary>
        Private createdField As System.Nullable(Of Date)

        Private createdFieldSpecified As Boolean

        Private createdByField As String

        Private typeField As String

        ''' <summary>
        ''' A Boolean has no unset state and this one has no Specified flag, so a new note always
        ''' writes SensitiveFlag as false until a caller sets it.
        ''' </summary>
        Private sensitiveFlagField As Boolean

        Private descriptionField As String

        Private statusField As String

        ''' <summary>
        ''' EndDate is a non-nullable Date and cannot be nil. If EndDateSpecified is set True
        ''' without a date ever being assigned, the element is written as 0001-01-01.
        ''' </summary>
        Private endDateField As Date

        Private endDateFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property RowVersion() As String
            Get
                Return Me.rowVersionField
            End Get
            Set(ByVal value As String)
                Me.rowVersionField = value
                Me.RaisePropertyChanged("RowVersion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable lets a Nothing value be written as xsi:nil when CreatedSpecified is True.
        ''' With the flag False the element is left out whatever the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property Created() As System.Nullable(Of Date)
            Get
                Return Me.createdField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.createdField = value
                Me.RaisePropertyChanged("Created")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same pairing rule as the other Specified flags: XmlIgnore keeps it out of
        ''' the XML, and its name links it to Created.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CreatedSpecified() As Boolean
            Get
                Return Me.createdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.createdFieldSpecified = value
                Me.RaisePropertyChanged("CreatedSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property CreatedBy() As String
            Get
                Return Me.createdByField
            End Get
            Set(ByVal value As String)
                Me.createdByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property SensitiveFlag() As Boolean
            Get
                Return Me.sensitiveFlagField
            End Get
            Set(ByVal value As Boolean)
                Me.sensitiveFlagField = value
                Me.RaisePropertyChanged("SensitiveFlag")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' DataType date drops the time of day on writing, unlike Created, which keeps it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=8)>
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set(ByVal value As Date)
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        ''' <summary>
        ''' Starts False, so EndDate is absent from a new note's XML; reading a note that has an
        ''' EndDate element sets it True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A consent record in Common v2: a flag that is always written, plus an optional, nillable
    ''' date and time of consent.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>
    Public Class consentType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' ConsentFlag defaults to False and has no Specified flag, so a flag never set is written
        ''' as false and cannot be told apart in the XML from a deliberate false.
        ''' </summary>
        Private consentFlagField As Boolean

        ''' <summary>
        ''' Has the same omitted, nil and value states as noteType.Created, driven by
        ''' consentDateTimeFieldSpecified. Nothing ties it to ConsentFlag, so a false flag may still
        ''' carry a date.
        ''' </summary>
        Private consentDateTimeField As System.Nullable(Of Date)

        Private consentDateTimeFieldSpecified As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ConsentFlag() As Boolean
            Get
                Return Me.consentFlagField
            End Get
            Set(ByVal value As Boolean)
                Me.consentFlagField = value
                Me.RaisePropertyChanged("ConsentFlag")
            End Set
        End Property

        ''' <summary>
        ''' Written as a full date and time, because no DataType narrows it to a date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property ConsentDateTime() As System.Nullable(Of Date)
            Get
                Return Me.consentDateTimeField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.consentDateTimeField = value
                Me.RaisePropertyChanged("ConsentDateTime")
            End Set
        End Property

        ''' <summary>
        ''' Must be True for ConsentDateTime to appear in the written XML at all, including as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ConsentDateTimeSpecified() As Boolean
            Get
                Return Me.consentDateTimeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.consentDateTimeFieldSpecified = value
                Me.RaisePropertyChanged("ConsentDateTimeSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class that implements the interface has its own copy of this event and raise
        ''' method. The two time-sliced subclasses are the only classes that share one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
