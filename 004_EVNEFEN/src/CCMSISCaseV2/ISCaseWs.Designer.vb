Namespace CCMSISCaseV2
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>
    Partial Public Class ISEnrolment
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private enrolmentIdField As String

        Private serviceProviderEnrolmentReferenceField As String

        Private childIdField As String

        Private childServiceClientIdField As String

        Private childCRNField As String

        Private childDateOfBirthField As Date

        Private childDateOfBirthFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set(value As String)
                Me.enrolmentIdField = value
                Me.RaisePropertyChanged("EnrolmentId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Return Me.serviceProviderEnrolmentReferenceField
            End Get
            Set(value As String)
                Me.serviceProviderEnrolmentReferenceField = value
                Me.RaisePropertyChanged("ServiceProviderEnrolmentReference")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property ChildId() As String
            Get
                Return Me.childIdField
            End Get
            Set(value As String)
                Me.childIdField = value
                Me.RaisePropertyChanged("ChildId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property ChildServiceClientId() As String
            Get
                Return Me.childServiceClientIdField
            End Get
            Set(value As String)
                Me.childServiceClientIdField = value
                Me.RaisePropertyChanged("ChildServiceClientId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set(value As String)
                Me.childCRNField = value
                Me.RaisePropertyChanged("ChildCRN")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>
        Public Property ChildDateOfBirth() As Date
            Get
                Return Me.childDateOfBirthField
            End Get
            Set(value As Date)
                Me.childDateOfBirthField = value
                Me.RaisePropertyChanged("ChildDateOfBirth")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ChildDateOfBirthSpecified() As Boolean
            Get
                Return Me.childDateOfBirthFieldSpecified
            End Get
            Set(value As Boolean)
                Me.childDateOfBirthFieldSpecified = value
                Me.RaisePropertyChanged("ChildDateOfBirthSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>
    Partial Public Class SupportHours
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private paymentTypeField As String

        Private periodField As String

        Private hoursField As String

        Private toleranceField As String

        Private balanceField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set(value As String)
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Period() As String
            Get
                Return Me.periodField
            End Get
            Set(value As String)
                Me.periodField = value
                Me.RaisePropertyChanged("Period")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property Hours() As String
            Get
                Return Me.hoursField
            End Get
            Set(value As String)
                Me.hoursField = value
                Me.RaisePropertyChanged("Hours")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property Tolerance() As String
            Get
                Return Me.toleranceField
            End Get
            Set(value As String)
                Me.toleranceField = value
                Me.RaisePropertyChanged("Tolerance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property Balance() As String
            Get
                Return Me.balanceField
            End Get
            Set(value As String)
                Me.balanceField = value
                Me.RaisePropertyChanged("Balance")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>
    Partial Public Class CareHours
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dayOfCareField As String

        Private paymentTypeField As String

        Private maximumHrsForSettingField As String

        Private dayHoursField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set(value As String)
                Me.dayOfCareField = value
                Me.RaisePropertyChanged("DayOfCare")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set(value As String)
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property MaximumHrsForSetting() As String
            Get
                Return Me.maximumHrsForSettingField
            End Get
            Set(value As String)
                Me.maximumHrsForSettingField = value
                Me.RaisePropertyChanged("MaximumHrsForSetting")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property DayHours() As String
            Get
                Return Me.dayHoursField
            End Get
            Set(value As String)
                Me.dayHoursField = value
                Me.RaisePropertyChanged("DayHours")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://api.socialservices.gov.au/ebo/ISCase")>
    Partial Public Class ISCase
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private iSCaseIdField As String

        Private approvalIdField As String

        Private startDateField As Date

        Private startDateFieldSpecified As Boolean

        Private endDateField As Date

        Private endDateFieldSpecified As Boolean

        Private typeField As String

        Private caseServiceTypeField As String

        Private reviewDateField As Date

        Private reviewDateFieldSpecified As Boolean

        Private dateLastWithdrawnField As Date

        Private dateLastWithdrawnFieldSpecified As Boolean

        Private dateLastInactivatedField As Date

        Private dateLastInactivatedFieldSpecified As Boolean

        Private dateLastReactivatedField As Date

        Private dateLastReactivatedFieldSpecified As Boolean

        Private statusField As String

        Private iSFFirstNameField As String

        Private iSFLastNameField As String

        Private settingField As String

        Private iSARegionField As String

        Private iSAOrgNameField As String

        Private totalISNonFaceToFaceHrsAllowedField As String

        Private iSNonFaceToFaceHrsBalanceField As String

        Private primaryCarerIdField As String

        Private primaryCarerFirstNameField As String

        Private primaryCarerLastNameField As String

        Private primaryCarerPostCodeField As String

        Private backup1CarerIdField As String

        Private backup1CarerFirstNameField As String

        Private backup1CarerLastNameField As String

        Private backup1CarerPostCodeField As String

        Private backup2CarerIdField As String

        Private backup2CarerFirstNameField As String

        Private backup2CarerLastNameField As String

        Private backup2CarerPostCodeField As String

        Private backup3CarerIdField As String

        Private backup3CarerFirstNameField As String

        Private backup3CarerLastNameField As String

        Private backup3CarerPostCodeField As String

        Private careProvisionField As String

        Private careEnvironmentNameField As String

        Private iARegionField As String

        Private iPFirstNameField As String

        Private iPLastNameField As String

        Private iAOrgNameField As String

        Private listOfCarersField() As Carer

        Private listOfDaysField() As Day

        Private listOfCareHoursField() As CareHours

        Private listOfSupportHoursField() As SupportHours

        Private listOfISEnrolmentsField() As ISEnrolment

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set(value As String)
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set(value As String)
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set(value As Date)
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("StartDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set(value As Date)
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property CaseServiceType() As String
            Get
                Return Me.caseServiceTypeField
            End Get
            Set(value As String)
                Me.caseServiceTypeField = value
                Me.RaisePropertyChanged("CaseServiceType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>
        Public Property ReviewDate() As Date
            Get
                Return Me.reviewDateField
            End Get
            Set(value As Date)
                Me.reviewDateField = value
                Me.RaisePropertyChanged("ReviewDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ReviewDateSpecified() As Boolean
            Get
                Return Me.reviewDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.reviewDateFieldSpecified = value
                Me.RaisePropertyChanged("ReviewDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>
        Public Property DateLastWithdrawn() As Date
            Get
                Return Me.dateLastWithdrawnField
            End Get
            Set(value As Date)
                Me.dateLastWithdrawnField = value
                Me.RaisePropertyChanged("DateLastWithdrawn")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DateLastWithdrawnSpecified() As Boolean
            Get
                Return Me.dateLastWithdrawnFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dateLastWithdrawnFieldSpecified = value
                Me.RaisePropertyChanged("DateLastWithdrawnSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=8)>
        Public Property DateLastInactivated() As Date
            Get
                Return Me.dateLastInactivatedField
            End Get
            Set(value As Date)
                Me.dateLastInactivatedField = value
                Me.RaisePropertyChanged("DateLastInactivated")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DateLastInactivatedSpecified() As Boolean
            Get
                Return Me.dateLastInactivatedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dateLastInactivatedFieldSpecified = value
                Me.RaisePropertyChanged("DateLastInactivatedSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=9)>
        Public Property DateLastReactivated() As Date
            Get
                Return Me.dateLastReactivatedField
            End Get
            Set(value As Date)
                Me.dateLastReactivatedField = value
                Me.RaisePropertyChanged("DateLastReactivated")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DateLastReactivatedSpecified() As Boolean
            Get
                Return Me.dateLastReactivatedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dateLastReactivatedFieldSpecified = value
                Me.RaisePropertyChanged("DateLastReactivatedSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(value As String)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>
        Public Property ISFFirstName() As String
            Get
                Return Me.iSFFirstNameField
            End Get
            Set(value As String)
                Me.iSFFirstNameField = value
                Me.RaisePropertyChanged("ISFFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>
        Public Property ISFLastName() As String
            Get
                Return Me.iSFLastNameField
            End Get
            Set(value As String)
                Me.iSFLastNameField = value
                Me.RaisePropertyChanged("ISFLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>
        Public Property Setting() As String
            Get
                Return Me.settingField
            End Get
            Set(value As String)
                Me.settingField = value
                Me.RaisePropertyChanged("Setting")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>
        Public Property ISARegion() As String
            Get
                Return Me.iSARegionField
            End Get
            Set(value As String)
                Me.iSARegionField = value
                Me.RaisePropertyChanged("ISARegion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>
        Public Property ISAOrgName() As String
            Get
                Return Me.iSAOrgNameField
            End Get
            Set(value As String)
                Me.iSAOrgNameField = value
                Me.RaisePropertyChanged("ISAOrgName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>
        Public Property TotalISNonFaceToFaceHrsAllowed() As String
            Get
                Return Me.totalISNonFaceToFaceHrsAllowedField
            End Get
            Set(value As String)
                Me.totalISNonFaceToFaceHrsAllowedField = value
                Me.RaisePropertyChanged("TotalISNonFaceToFaceHrsAllowed")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>
        Public Property ISNonFaceToFaceHrsBalance() As String
            Get
                Return Me.iSNonFaceToFaceHrsBalanceField
            End Get
            Set(value As String)
                Me.iSNonFaceToFaceHrsBalanceField = value
                Me.RaisePropertyChanged("ISNonFaceToFaceHrsBalance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>
        Public Property PrimaryCarerId() As String
            Get
                Return Me.primaryCarerIdField
            End Get
            Set(value As String)
                Me.primaryCarerIdField = value
                Me.RaisePropertyChanged("PrimaryCarerId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>
        Public Property PrimaryCarerFirstName() As String
            Get
                Return Me.primaryCarerFirstNameField
            End Get
            Set(value As String)
                Me.primaryCarerFirstNameField = value
                Me.RaisePropertyChanged("PrimaryCarerFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>
        Public Property PrimaryCarerLastName() As String
            Get
                Return Me.primaryCarerLastNameField
            End Get
            Set(value As String)
                Me.primaryCarerLastNameField = value
                Me.RaisePropertyChanged("PrimaryCarerLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>
        Public Property PrimaryCarerPostCode() As String
            Get
                Return Me.primaryCarerPostCodeField
            End Get
            Set(value As String)
                Me.primaryCarerPostCodeField = value
                Me.RaisePropertyChanged("PrimaryCarerPostCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>
        Public Property Backup1CarerId() As String
            Get
                Return Me.backup1CarerIdField
            End Get
            Set(value As String)
                Me.backup1CarerIdField = value
                Me.RaisePropertyChanged("Backup1CarerId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>
        Public Property Backup1CarerFirstName() As String
            Get
                Return Me.backup1CarerFirstNameField
            End Get
            Set(value As String)
                Me.backup1CarerFirstNameField = value
                Me.RaisePropertyChanged("Backup1CarerFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>
        Public Property Backup1CarerLastName() As String
            Get
                Return Me.backup1CarerLastNameField
            End Get
            Set(value As String)
                Me.backup1CarerLastNameField = value
                Me.RaisePropertyChanged("Backup1CarerLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>
        Public Property Backup1CarerPostCode() As String
            Get
                Return Me.backup1CarerPostCodeField
            End Get
            Set(value As String)
                Me.backup1CarerPostCodeField = value
                Me.RaisePropertyChanged("Backup1CarerPostCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>
        Public Property Backup2CarerId() As String
            Get
                Return Me.backup2CarerIdField
            End Get
            Set(value As String)
                Me.backup2CarerIdField = value
                Me.RaisePropertyChanged("Backup2CarerId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>
        Public Property Backup2CarerFirstName() As String
            Get
                Return Me.backup2CarerFirstNameField
            End Get
            Set(value As String)
                Me.backup2CarerFirstNameField = value
                Me.RaisePropertyChanged("Backup2CarerFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>
        Public Property Backup2CarerLastName() As String
            Get
                Return Me.backup2CarerLastNameField
            End Get
            Set(value As String)
                Me.backup2CarerLastNameField = value
                Me.RaisePropertyChanged("Backup2CarerLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>
        Public Property Backup2CarerPostCode() As String
            Get
                Return Me.backup2CarerPostCodeField
            End Get
            Set(value As String)
                Me.backup2CarerPostCodeField = value
                Me.RaisePropertyChanged("Backup2CarerPostCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>
        Public Property Backup3CarerId() As String
            Get
                Return Me.backup3CarerIdField
            End Get
            Set(value As String)
                Me.backup3CarerIdField = value
                Me.RaisePropertyChanged("Backup3CarerId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>
        Public Property Backup3CarerFirstName() As String
            Get
                Return Me.backup3CarerFirstNameField
            End Get
            Set(value As String)
                Me.backup3CarerFirstNameField = value
                Me.RaisePropertyChanged("Backup3CarerFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>
        Public Property Backup3CarerLastName() As String
            Get
                Return Me.backup3CarerLastNameField
            End Get
            Set(value As String)
                Me.backup3CarerLastNameField = value
                Me.RaisePropertyChanged("Backup3CarerLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>
        Public Property Backup3CarerPostCode() As String
            Get
                Return Me.backup3CarerPostCodeField
            End Get
            Set(value As String)
                Me.backup3CarerPostCodeField = value
                Me.RaisePropertyChanged("Backup3CarerPostCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=34)>
        Public Property CareProvision() As String
            Get
                Return Me.careProvisionField
            End Get
            Set(value As String)
                Me.careProvisionField = value
                Me.RaisePropertyChanged("CareProvision")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=35)>
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set(value As String)
                Me.careEnvironmentNameField = value
                Me.RaisePropertyChanged("CareEnvironmentName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=36)>
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set(value As String)
                Me.iARegionField = value
                Me.RaisePropertyChanged("IARegion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=37)>
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set(value As String)
                Me.iPFirstNameField = value
                Me.RaisePropertyChanged("IPFirstName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=38)>
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set(value As String)
                Me.iPLastNameField = value
                Me.RaisePropertyChanged("IPLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=39)>
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set(value As String)
                Me.iAOrgNameField = value
                Me.RaisePropertyChanged("IAOrgName")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=40),
         System.Xml.Serialization.XmlArrayItem(IsNullable:=False)>
        Public Property ListOfCarers() As Carer()
            Get
                Return Me.listOfCarersField
            End Get
            Set(value As Carer())
                Me.listOfCarersField = value
                Me.RaisePropertyChanged("ListOfCarers")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=41),
         System.Xml.Serialization.XmlArrayItem(IsNullable:=False)>
        Public Property ListOfDays() As Day()
            Get
                Return Me.listOfDaysField
            End Get
            Set(value As Day())
                Me.listOfDaysField = value
                Me.RaisePropertyChanged("ListOfDays")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=42),
         System.Xml.Serialization.XmlArrayItem(IsNullable:=False)>
        Public Property ListOfCareHours() As CareHours()
            Get
                Return Me.listOfCareHoursField
            End Get
            Set(value As CareHours())
                Me.listOfCareHoursField = value
                Me.RaisePropertyChanged("ListOfCareHours")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=43),
         System.Xml.Serialization.XmlArrayItem(IsNullable:=False)>
        Public Property ListOfSupportHours() As SupportHours()
            Get
                Return Me.listOfSupportHoursField
            End Get
            Set(value As SupportHours())
                Me.listOfSupportHoursField = value
                Me.RaisePropertyChanged("ListOfSupportHours")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=44),
         System.Xml.Serialization.XmlArrayItem(IsNullable:=False)>
        Public Property ListOfISEnrolments() As ISEnrolment()
            Get
                Return Me.listOfISEnrolmentsField
            End Get
            Set(value As ISEnrolment())
                Me.listOfISEnrolmentsField = value
                Me.RaisePropertyChanged("ListOfISEnrolments")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
