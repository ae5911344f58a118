' Defines the data shapes for querying IS cases and for two kinds of case record, all read and
' written through XmlSerializer. QueryISCases_Input holds the search filters and the paging
' request. QueryISCases_Output holds the reply status fields and one page of ISCase2_0 records.
' ISCase2_0 nests arrays of carers, days, hours and enrolments, and ISInnovativeSolutionsCase
' stores its own case and funding data. Each property keeps its value in a private field and
' raises PropertyChanged on every set. Optional dates and the funding amount are paired with a
' Boolean Specified flag that decides whether the element is written, and Option Strict Off allows
' implicit narrowing conversions and late binding here.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseV2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>  _
    Partial Public Class ISCase2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlSerializer requires an Order on every serialized member once any member has one, so a
        ''' new property needs the next Order value or serialization fails. Elements are written in
        ''' Order sequence, 0 through 22 here.
        ''' </summary>
        Private iSCaseIdField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' Date is a value type, so an unset start date holds Date.MinValue rather than Nothing;
        ''' only the paired flag below tells a real date from an absent one.
        ''' </summary>
        Private startDateField As Date
        
        ''' <summary>
        ''' XmlSerializer checks StartDateSpecified when writing and omits the StartDate element
        ''' while it is False, even if a date was assigned. When reading, it sets the flag to True
        ''' once the element is found.
        ''' </summary>
        Private startDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Follows the same value-plus-flag rule as the start date: the end date element appears in
        ''' the XML only when endDateFieldSpecified is True.
        ''' </summary>
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Case type is free text, and this class accepts any string, including Nothing. A Nothing
        ''' string is left out of the XML rather than written as an empty element.
        ''' </summary>
        Private typeField As String
        
        Private caseServiceTypeField As String
        
        ''' <summary>
        ''' The three date-last fields each have their own Specified flag, so a withdrawn date can
        ''' be sent while the inactivated and reactivated dates are left out, or the other way
        ''' round.
        ''' </summary>
        Private dateLastWithdrawnField As Date
        
        Private dateLastWithdrawnFieldSpecified As Boolean
        
        Private dateLastInactivatedField As Date
        
        Private dateLastInactivatedFieldSpecified As Boolean
        
        Private dateLastReactivatedField As Date
        
        Private dateLastReactivatedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Status is plain text, not an enumeration, so no value is rejected here. Comparisons
        ''' against status codes are up to the callers.
        ''' </summary>
        Private statusField As String
        
        ''' <summary>
        ''' The hour allowance is held as text rather than a number. Any arithmetic against the
        ''' balance below needs an explicit conversion by the caller, and that conversion fails on
        ''' empty or non-numeric text.
        ''' </summary>
        Private totalISNonFaceToFaceHrsAllowedField As String
        
        ''' <summary>
        ''' Balance text is stored exactly as received, and nothing here checks it against the
        ''' allowance above.
        ''' </summary>
        Private iSNonFaceToFaceHrsBalanceField As String
        
        Private careProvisionField As String
        
        Private careEnvironmentNameField As String
        
        Private iARegionField As String
        
        ''' <summary>
        ''' First and last name are separate elements with Order 15 and 16, so the XML keeps them
        ''' apart rather than as one combined name.
        ''' </summary>
        Private iPFirstNameField As String
        
        Private iPLastNameField As String
        
        Private iAOrgNameField As String
        
        ''' <summary>
        ''' Each list field stays Nothing until it is assigned or filled by deserialization. Code
        ''' that loops over it must check for Nothing and for a zero-length array.
        ''' </summary>
        Private listOfCarersField() As Carer
        
        Private listOfDaysField() As Day
        
        ''' <summary>
        ''' Items in this array are written as CareHours elements rather than under the type name.
        ''' Renaming the CareHours2_0 type would therefore leave the XML unchanged.
        ''' </summary>
        Private listOfCareHoursField() As CareHours2_0
        
        Private listOfSupportHoursField() As SupportHours2_0
        
        ''' <summary>
        ''' Enrolment items are written under the element name ISEnrolment, and because IsNullable
        ''' is False, an item set to Nothing is skipped instead of being written as a nil element.
        ''' </summary>
        Private listOfISEnrolmentsField() As ISEnrolment2_0
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ISCaseId() As String
            Get
                ' Returns the stored string reference. Strings are immutable, so a caller cannot
                ' alter this object through the returned value.
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one, so handlers must tolerate repeated notifications.
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                ' The name passed here is a literal string. Renaming the property without changing
                ' the literal would send notifications under a name that bindings no longer match.
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                ' Because of the date data type, only the calendar date is serialized. A time of
                ' day assigned here is dropped from the XML.
                Me.startDateField = value
                ' Assigning a date does not set StartDateSpecified. Callers must set both, or the
                ' date is kept in memory but never written.
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                ' Setting the flag raises its own notification, so assigning a date and then its
                ' flag produces two PropertyChanged events in that order.
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("StartDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                ' Clearing this flag removes the end date from the XML without resetting
                ' endDateField, so the old date comes back if the flag is set True again.
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CaseServiceType() As String
            Get
                Return Me.caseServiceTypeField
            End Get
            Set
                Me.caseServiceTypeField = value
                Me.RaisePropertyChanged("CaseServiceType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property DateLastWithdrawn() As Date
            Get
                Return Me.dateLastWithdrawnField
            End Get
            Set
                Me.dateLastWithdrawnField = value
                ' Order 6 fixes the element position after CaseServiceType. Reordering the Order
                ' values changes the element sequence the serializer expects and breaks reading of
                ' existing XML.
                Me.RaisePropertyChanged("DateLastWithdrawn")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastWithdrawnSpecified() As Boolean
            Get
                Return Me.dateLastWithdrawnFieldSpecified
            End Get
            Set
                Me.dateLastWithdrawnFieldSpecified = value
                ' The Specified flags carry XmlIgnore, so they are never written as elements
                ' themselves; they only steer whether their date is emitted.
                Me.RaisePropertyChanged("DateLastWithdrawnSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>  _
        Public Property DateLastInactivated() As Date
            Get
                Return Me.dateLastInactivatedField
            End Get
            Set
                Me.dateLastInactivatedField = value
                Me.RaisePropertyChanged("DateLastInactivated")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastInactivatedSpecified() As Boolean
            Get
                Return Me.dateLastInactivatedFieldSpecified
            End Get
            Set
                Me.dateLastInactivatedFieldSpecified = value
                Me.RaisePropertyChanged("DateLastInactivatedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=8)>  _
        Public Property DateLastReactivated() As Date
            Get
                Return Me.dateLastReactivatedField
            End Get
            Set
                Me.dateLastReactivatedField = value
                Me.RaisePropertyChanged("DateLastReactivated")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastReactivatedSpecified() As Boolean
            Get
                Return Me.dateLastReactivatedFieldSpecified
            End Get
            Set
                Me.dateLastReactivatedFieldSpecified = value
                Me.RaisePropertyChanged("DateLastReactivatedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property TotalISNonFaceToFaceHrsAllowed() As String
            Get
                Return Me.totalISNonFaceToFaceHrsAllowedField
            End Get
            Set
                Me.totalISNonFaceToFaceHrsAllowedField = value
                ' Both hour properties take text, so a value such as "1.5" and one such as "abc"
                ' are stored alike. Validation, if any, happens outside this class.
                Me.RaisePropertyChanged("TotalISNonFaceToFaceHrsAllowed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property ISNonFaceToFaceHrsBalance() As String
            Get
                Return Me.iSNonFaceToFaceHrsBalanceField
            End Get
            Set
                Me.iSNonFaceToFaceHrsBalanceField = value
                Me.RaisePropertyChanged("ISNonFaceToFaceHrsBalance")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property CareProvision() As String
            Get
                Return Me.careProvisionField
            End Get
            Set
                Me.careProvisionField = value
                Me.RaisePropertyChanged("CareProvision")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set
                Me.careEnvironmentNameField = value
                Me.RaisePropertyChanged("CareEnvironmentName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set
                Me.iARegionField = value
                Me.RaisePropertyChanged("IARegion")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set
                Me.iPFirstNameField = value
                Me.RaisePropertyChanged("IPFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set
                Me.iPLastNameField = value
                Me.RaisePropertyChanged("IPLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set
                Me.iAOrgNameField = value
                Me.RaisePropertyChanged("IAOrgName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=18),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCarers() As Carer()
            Get
                ' Returns the same array instance held in the field. Replacing an element in place
                ' changes this object without raising PropertyChanged; only assigning a whole new
                ' array notifies.
                Return Me.listOfCarersField
            End Get
            Set
                ' The incoming array is stored by reference, not copied, so later changes the
                ' caller makes to that array show through this property.
                Me.listOfCarersField = value
                Me.RaisePropertyChanged("ListOfCarers")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=19),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfDays() As Day()
            Get
                Return Me.listOfDaysField
            End Get
            Set
                Me.listOfDaysField = value
                Me.RaisePropertyChanged("ListOfDays")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=20),  _
         System.Xml.Serialization.XmlArrayItemAttribute("CareHours", IsNullable:=false)>  _
        Public Property ListOfCareHours() As CareHours2_0()
            Get
                ' CareHours2_0 items come back under their CareHours element name. A reply that
                ' uses the type name as the element name would not fill this array.
                Return Me.listOfCareHoursField
            End Get
            Set
                Me.listOfCareHoursField = value
                Me.RaisePropertyChanged("ListOfCareHours")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=21),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SupportHours", IsNullable:=false)>  _
        Public Property ListOfSupportHours() As SupportHours2_0()
            Get
                Return Me.listOfSupportHoursField
            End Get
            Set
                Me.listOfSupportHoursField = value
                Me.RaisePropertyChanged("ListOfSupportHours")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=22),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ISEnrolment", IsNullable:=false)>  _
        Public Property ListOfISEnrolments() As ISEnrolment2_0()
            Get
                Return Me.listOfISEnrolmentsField
            End Get
            Set
                Me.listOfISEnrolmentsField = value
                Me.RaisePropertyChanged("ListOfISEnrolments")
            End Set
        End Property
        
        ''' <summary>
        ''' No handler is attached by default. VB's RaiseEvent does nothing when there are no
        ''' subscribers, so the setters work without any listener.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is always Me, and the argument carries only the property name, so a
            ' handler has to read the new value back through the property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/ISCase")>  _
    Partial Public Class QueryISCases_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The reply carries its own transaction identifier as text. Nothing here compares it with
        ''' the one sent in QueryISCases_Input.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' The return code is declared as an XML integer but held as a String, so the class does no
        ''' numeric conversion. Callers must parse it before comparing it with numbers.
        ''' </summary>
        Private returnCodeField As String
        
        ''' <summary>
        ''' The error and message fields are independent strings, and any combination of them may be
        ''' Nothing after deserialization, depending on which elements the reply contained.
        ''' </summary>
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' The last-page indicator is held as text, with no Boolean conversion. A paging loop must
        ''' interpret the returned string itself to decide when to stop requesting pages.
        ''' </summary>
        Private lastPageField As String
        
        ''' <summary>
        ''' Holds the records of the current page only. It stays Nothing when the reply has no list
        ''' element, so callers must check before iterating.
        ''' </summary>
        Private listOfISCasesField() As ISCase2_0
        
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
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
                Me.RaisePropertyChanged("LastPage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ISCase", Namespace:="http://api.socialservices.gov.au/ebo/ISCase", IsNullable:=false)>  _
        Public Property ListOfISCases() As ISCase2_0()
            Get
                ' Each ISCase element is read in the ISCase record namespace rather than this
                ' class's own message namespace, matching the namespace on ISCase2_0. A reply that
                ' used the message namespace for the items would leave them unread.
                Return Me.listOfISCasesField
            End Get
            Set
                ' Replacing the list notifies once for the whole array. Changes inside individual
                ' ISCase2_0 records raise their own events on those records, not here.
                Me.listOfISCasesField = value
                Me.RaisePropertyChanged("ListOfISCases")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raise method rather than sharing a base type, so a
        ''' change to the notification behaviour must be repeated in all four classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebm/ISCase")>  _
    Partial Public Class QueryISCases_Input
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The request's transaction identifier is sent as given; this class neither generates it
        ''' nor checks that it is unique.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' The source system code is sent as element 1, directly after the transaction identifier,
        ''' so its position must match the Order values the receiving side expects.
        ''' </summary>
        Private sourceSystemCodeField As String
        
        ''' <summary>
        ''' Approval and case identifiers are optional text filters. Leaving either as Nothing omits
        ''' the element from the request entirely.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        ''' <summary>
        ''' Start and end dates are each queried as a From/To range. Every bound has its own
        ''' Specified flag, so a one-sided range is sent by setting only the From or only the To
        ''' flag.
        ''' </summary>
        Private iSStartDateFromField As Date
        
        ''' <summary>
        ''' While this flag is False the lower start bound is not sent, whatever date the field
        ''' holds, so a default Date.MinValue is never written by accident.
        ''' </summary>
        Private iSStartDateFromFieldSpecified As Boolean
        
        Private iSStartDateToField As Date
        
        Private iSStartDateToFieldSpecified As Boolean
        
        ''' <summary>
        ''' End-date bounds follow the same pattern as the start-date bounds, with Order 6 and 7
        ''' placing them after the start range.
        ''' </summary>
        Private iSEndDateFromField As Date
        
        Private iSEndDateFromFieldSpecified As Boolean
        
        Private iSEndDateToField As Date
        
        Private iSEndDateToFieldSpecified As Boolean
        
        ''' <summary>
        ''' This filter is a string rather than a date or Boolean flag, so the exact text the
        ''' service expects has to be supplied by the caller.
        ''' </summary>
        Private iSEndDateEmptyField As String
        
        ''' <summary>
        ''' Case type and status are optional text filters, sent only when not Nothing.
        ''' </summary>
        Private iSCaseTypeField As String
        
        Private statusField As String
        
        ''' <summary>
        ''' UpdatedSince has no date data type, unlike the other date filters, so it is written as a
        ''' full date-time including the time of day.
        ''' </summary>
        Private updatedSinceField As Date
        
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page size and page number are held as text but declared as XML integers. A non-numeric
        ''' string is stored here without complaint, so callers should set digit strings.
        ''' </summary>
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
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property ISStartDateFrom() As Date
            Get
                Return Me.iSStartDateFromField
            End Get
            Set
                Me.iSStartDateFromField = value
                ' Assigning a lower bound does not make it take effect; ISStartDateFromSpecified
                ' must also be set to True before sending.
                Me.RaisePropertyChanged("ISStartDateFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISStartDateFromSpecified() As Boolean
            Get
                Return Me.iSStartDateFromFieldSpecified
            End Get
            Set
                Me.iSStartDateFromFieldSpecified = value
                Me.RaisePropertyChanged("ISStartDateFromSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property ISStartDateTo() As Date
            Get
                Return Me.iSStartDateToField
            End Get
            Set
                Me.iSStartDateToField = value
                ' As with the lower bound, the upper start bound keeps only its calendar date when
                ' serialized.
                Me.RaisePropertyChanged("ISStartDateTo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISStartDateToSpecified() As Boolean
            Get
                Return Me.iSStartDateToFieldSpecified
            End Get
            Set
                Me.iSStartDateToFieldSpecified = value
                Me.RaisePropertyChanged("ISStartDateToSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property ISEndDateFrom() As Date
            Get
                Return Me.iSEndDateFromField
            End Get
            Set
                Me.iSEndDateFromField = value
                Me.RaisePropertyChanged("ISEndDateFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISEndDateFromSpecified() As Boolean
            Get
                Return Me.iSEndDateFromFieldSpecified
            End Get
            Set
                Me.iSEndDateFromFieldSpecified = value
                Me.RaisePropertyChanged("ISEndDateFromSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>  _
        Public Property ISEndDateTo() As Date
            Get
                Return Me.iSEndDateToField
            End Get
            Set
                Me.iSEndDateToField = value
                Me.RaisePropertyChanged("ISEndDateTo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ISEndDateToSpecified() As Boolean
            Get
                Return Me.iSEndDateToFieldSpecified
            End Get
            Set
                Me.iSEndDateToFieldSpecified = value
                ' Each bound's flag is independent, so both end-date flags must be set True to
                ' send a closed end-date range.
                Me.RaisePropertyChanged("ISEndDateToSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ISEndDateEmpty() As String
            Get
                Return Me.iSEndDateEmptyField
            End Get
            Set
                Me.iSEndDateEmptyField = value
                ' Setting this filter together with the end-date range sends both elements; this
                ' class does not check whether the combination is consistent.
                Me.RaisePropertyChanged("ISEndDateEmpty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property ISCaseType() As String
            Get
                Return Me.iSCaseTypeField
            End Get
            Set
                Me.iSCaseTypeField = value
                Me.RaisePropertyChanged("ISCaseType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
                ' Because a time of day survives here, a value set with DateTime.Now sends the
                ' current time as well, while the other date filters would drop it.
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
                ' Without this flag UpdatedSince is left out, so the default Date.MinValue is
                ' never sent as a last-updated cut-off.
                Me.RaisePropertyChanged("UpdatedSinceSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=12)>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                ' Both paging values are sent only when not Nothing. The class sets no default
                ' page size or page number.
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=13)>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                ' Paging is advanced by assigning a new PageNumber and sending another request,
                ' with the output's LastPage text telling the caller when to stop.
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Input objects raise the same per-property notifications as the output objects, so a form
        ''' bound to the request updates as filters are assigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The property name is passed as a literal, so bindings depend on that text staying in
            ' step with the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>  _
    Partial Public Class ISInnovativeSolutionsCase
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This record is keyed by an innovation case identifier rather than an IS case identifier.
        ''' Its Order sequence, 0 to 15, is independent of ISCase2_0's.
        ''' </summary>
        Private innovationCaseIdField As String
        
        Private approvalIdField As String
        
        ''' <summary>
        ''' The start and end dates reuse the value-plus-Specified-flag pattern, so an unset date
        ''' holds Date.MinValue and is omitted until its flag is True.
        ''' </summary>
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private typeField As String
        
        Private caseServiceTypeField As String
        
        Private statusField As String
        
        ''' <summary>
        ''' Executed is stored as text rather than Boolean, so its true and false spellings are
        ''' whatever the service sends.
        ''' </summary>
        Private executedField As String
        
        ''' <summary>
        ''' Acquittal status is free text with no enumeration, and no value is rejected by this
        ''' class.
        ''' </summary>
        Private acquittalStatusField As String
        
        Private iPFirstNameField As String
        
        Private iPLastNameField As String
        
        Private careEnvironmentNameField As String
        
        Private iARegionField As String
        
        Private iAOrgNameField As String
        
        ''' <summary>
        ''' The short description is passed through as text, with no length limit applied here.
        ''' </summary>
        Private shortDescriptionField As String
        
        ''' <summary>
        ''' Decimal defaults to 0, so without the paired flag an approved amount of zero could not
        ''' be told apart from an amount that was never supplied.
        ''' </summary>
        Private approvedFundingAmountField As Decimal
        
        ''' <summary>
        ''' The funding amount is written only while this flag is True, so a zero amount is sent
        ''' only when the flag is deliberately set.
        ''' </summary>
        Private approvedFundingAmountFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("StartDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CaseServiceType() As String
            Get
                Return Me.caseServiceTypeField
            End Get
            Set
                Me.caseServiceTypeField = value
                Me.RaisePropertyChanged("CaseServiceType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Executed() As String
            Get
                Return Me.executedField
            End Get
            Set
                Me.executedField = value
                Me.RaisePropertyChanged("Executed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property AcquittalStatus() As String
            Get
                Return Me.acquittalStatusField
            End Get
            Set
                Me.acquittalStatusField = value
                Me.RaisePropertyChanged("AcquittalStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set
                Me.iPFirstNameField = value
                Me.RaisePropertyChanged("IPFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set
                Me.iPLastNameField = value
                Me.RaisePropertyChanged("IPLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set
                Me.careEnvironmentNameField = value
                Me.RaisePropertyChanged("CareEnvironmentName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set
                Me.iARegionField = value
                Me.RaisePropertyChanged("IARegion")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set
                Me.iAOrgNameField = value
                Me.RaisePropertyChanged("IAOrgName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property ShortDescription() As String
            Get
                Return Me.shortDescriptionField
            End Get
            Set
                Me.shortDescriptionField = value
                Me.RaisePropertyChanged("ShortDescription")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property ApprovedFundingAmount() As Decimal
            Get
                Return Me.approvedFundingAmountField
            End Get
            Set
                ' Assigning an amount leaves ApprovedFundingAmountSpecified unchanged. Callers
                ' must set the flag too, or the amount is not written.
                Me.approvedFundingAmountField = value
                Me.RaisePropertyChanged("ApprovedFundingAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApprovedFundingAmountSpecified() As Boolean
            Get
                Return Me.approvedFundingAmountFieldSpecified
            End Get
            Set
                Me.approvedFundingAmountFieldSpecified = value
                ' When reading, XmlSerializer sets this flag to True when the funding element is
                ' present, so a False value after deserialization means the reply carried no
                ' amount.
                Me.RaisePropertyChanged("ApprovedFundingAmountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' As in the other classes, listeners attach to this event to learn which property was
        ''' assigned. No value comparison is made before it is raised.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event args are built fresh on each call and carry only the name, so the cost is
            ' one allocation per assignment, whether or not anyone is listening.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
