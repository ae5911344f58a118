'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DevelopmentDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAbsencePeriods As AbsencePeriodsDataTable
    
    Private tableAccountSummary As AccountSummaryDataTable
    
    Private tableAccountTransactions As AccountTransactionsDataTable
    
    Private tableAllTransactions As AllTransactionsDataTable
    
    Private tableApprovals_Centre As Approvals_CentreDataTable
    
    Private tableApprovals_FeesDetails As Approvals_FeesDetailsDataTable
    
    Private tableApprovals_FeesHeader As Approvals_FeesHeaderDataTable
    
    Private tableApprovals_Users As Approvals_UsersDataTable
    
    Private tableBonds As BondsDataTable
    
    Private tableBondsDeleted As BondsDeletedDataTable
    
    Private tableBookings As BookingsDataTable
    
    Private tableBookingsTemplate As BookingsTemplateDataTable
    
    Private tableCCBSummary As CCBSummaryDataTable
    
    Private tableCCMSAttendance As CCMSAttendanceDataTable
    
    Private tableCCMSEnrolments As CCMSEnrolmentsDataTable
    
    Private tableCCMSErrors As CCMSErrorsDataTable
    
    Private tableCCMSJFA As CCMSJFADataTable
    
    Private tableCCMSMessages As CCMSMessagesDataTable
    
    Private tableCCMSPayments As CCMSPaymentsDataTable
    
    Private tableCCMSSessions As CCMSSessionsDataTable
    
    Private tableCCSEnrolmentAdvances As CCSEnrolmentAdvancesDataTable
    
    Private tableCCSEnrolments As CCSEnrolmentsDataTable
    
    Private tableCCSEnrolmentSessions As CCSEnrolmentSessionsDataTable
    
    Private tableCCSEnrolmentStatus As CCSEnrolmentStatusDataTable
    
    Private tableCCSPersonal As CCSPersonalDataTable
    
    Private tableCCSPersonalRole As CCSPersonalRoleDataTable
    
    Private tableCCSPersonalWWCC As CCSPersonalWWCCDataTable
    
    Private tableCCSSessionOfCareAttendance As CCSSessionOfCareAttendanceDataTable
    
    Private tableCCSSessionOfCareOtherSubsidy As CCSSessionOfCareOtherSubsidyDataTable
    
    Private tableCCSSessionReportChangeReason As CCSSessionReportChangeReasonDataTable
    
    Private tableCCSSessionReportHeader As CCSSessionReportHeaderDataTable
    
    Private tableCCSSessionReportSessionOfCare As CCSSessionReportSessionOfCareDataTable
    
    Private tableCCSSessionReportStatus As CCSSessionReportStatusDataTable
    
    Private tableCCSSessions As CCSSessionsDataTable
    
    Private tableCentreDetails As CentreDetailsDataTable
    
    Private tableChild_Immunisations As Child_ImmunisationsDataTable
    
    Private tableChildren As ChildrenDataTable
    
    Private tableClassifications As ClassificationsDataTable
    
    Private tableCustomReports As CustomReportsDataTable
    
    Private tableDeletedReceipts As DeletedReceiptsDataTable
    
    Private tableDeletedRefunds As DeletedRefundsDataTable
    
    Private tableDeposits As DepositsDataTable
    
    Private tableEntitlementAdjustments As EntitlementAdjustmentsDataTable
    
    Private tableEziPayment As EziPaymentDataTable
    
    Private tableFamilies As FamiliesDataTable
    
    Private tableISCarers As ISCarersDataTable
    
    Private tableISCase As ISCaseDataTable
    
    Private tableISCaseClaim As ISCaseClaimDataTable
    
    Private tableISCaseHours As ISCaseHoursDataTable
    
    Private tableISCasePaymentType As ISCasePaymentTypeDataTable
    
    Private tableKMMessages As KMMessagesDataTable
    
    Private tableKMOasisAttendances As KMOasisAttendancesDataTable
    
    Private tableKMOasisChildrensDetails As KMOasisChildrensDetailsDataTable
    
    Private tableKMOasisImported As KMOasisImportedDataTable
    
    Private tableKMOasisKioskBooking As KMOasisKioskBookingDataTable
    
    Private tableList As ListDataTable
    
    Private tableListFamily As ListFamilyDataTable
    
    Private tableLogFile As LogFileDataTable
    
    Private tableLogos As LogosDataTable
    
    Private tableReceipt As ReceiptDataTable
    
    Private tableReceiptAllocations As ReceiptAllocationsDataTable
    
    Private tableRefunds As RefundsDataTable
    
    Private tableReminders As RemindersDataTable
    
    Private tableReportSelection As ReportSelectionDataTable
    
    Private tableSchoolTransport As SchoolTransportDataTable
    
    Private tableSessions As SessionsDataTable
    
    Private tableSignOnHeadings As SignOnHeadingsDataTable
    
    Private tableSustainability As SustainabilityDataTable
    
    Private tableTerms As TermsDataTable
    
    Private tableThirdParties As ThirdPartiesDataTable
    
    Private tableTransactions As TransactionsDataTable
    
    Private tableTransportBookings As TransportBookingsDataTable
    
    Private tableUserDefaults As UserDefaultsDataTable
    
    Private tableUserDetails As UserDetailsDataTable
    
    Private tableVacancy As VacancyDataTable
    
    Private tableVacancyHeader As VacancyHeaderDataTable
    
    Private tableWaitingListDays As WaitingListDaysDataTable
    
    Private tableWaitingListPendingChildren As WaitingListPendingChildrenDataTable
    
    Private tableWaitingListPendingFamilies As WaitingListPendingFamiliesDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("AbsencePeriods")) Is Nothing) Then
                MyBase.Tables.Add(New AbsencePeriodsDataTable(ds.Tables("AbsencePeriods")))
            End If
            If (Not (ds.Tables("AccountSummary")) Is Nothing) Then
                MyBase.Tables.Add(New AccountSummaryDataTable(ds.Tables("AccountSummary")))
            End If
            If (Not (ds.Tables("AccountTransactions")) Is Nothing) Then
                MyBase.Tables.Add(New AccountTransactionsDataTable(ds.Tables("AccountTransactions")))
            End If
            If (Not (ds.Tables("AllTransactions")) Is Nothing) Then
                MyBase.Tables.Add(New AllTransactionsDataTable(ds.Tables("AllTransactions")))
            End If
            If (Not (ds.Tables("Approvals_Centre")) Is Nothing) Then
                MyBase.Tables.Add(New Approvals_CentreDataTable(ds.Tables("Approvals_Centre")))
            End If
            If (Not (ds.Tables("Approvals_FeesDetails")) Is Nothing) Then
                MyBase.Tables.Add(New Approvals_FeesDetailsDataTable(ds.Tables("Approvals_FeesDetails")))
            End If
            If (Not (ds.Tables("Approvals_FeesHeader")) Is Nothing) Then
                MyBase.Tables.Add(New Approvals_FeesHeaderDataTable(ds.Tables("Approvals_FeesHeader")))
            End If
            If (Not (ds.Tables("Approvals_Users")) Is Nothing) Then
                MyBase.Tables.Add(New Approvals_UsersDataTable(ds.Tables("Approvals_Users")))
            End If
            If (Not (ds.Tables("Bonds")) Is Nothing) Then
                MyBase.Tables.Add(New BondsDataTable(ds.Tables("Bonds")))
            End If
            If (Not (ds.Tables("BondsDeleted")) Is Nothing) Then
                MyBase.Tables.Add(New BondsDeletedDataTable(ds.Tables("BondsDeleted")))
            End If
            If (Not (ds.Tables("Bookings")) Is Nothing) Then
                MyBase.Tables.Add(New BookingsDataTable(ds.Tables("Bookings")))
            End If
            If (Not (ds.Tables("BookingsTemplate")) Is Nothing) Then
                MyBase.Tables.Add(New BookingsTemplateDataTable(ds.Tables("BookingsTemplate")))
            End If
            If (Not (ds.Tables("CCBSummary")) Is Nothing) Then
                MyBase.Tables.Add(New CCBSummaryDataTable(ds.Tables("CCBSummary")))
            End If
            If (Not (ds.Tables("CCMSAttendance")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSAttendanceDataTable(ds.Tables("CCMSAttendance")))
            End If
            If (Not (ds.Tables("CCMSEnrolments")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSEnrolmentsDataTable(ds.Tables("CCMSEnrolments")))
            End If
            If (Not (ds.Tables("CCMSErrors")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSErrorsDataTable(ds.Tables("CCMSErrors")))
            End If
            If (Not (ds.Tables("CCMSJFA")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSJFADataTable(ds.Tables("CCMSJFA")))
            End If
            If (Not (ds.Tables("CCMSMessages")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSMessagesDataTable(ds.Tables("CCMSMessages")))
            End If
            If (Not (ds.Tables("CCMSPayments")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSPaymentsDataTable(ds.Tables("CCMSPayments")))
            End If
            If (Not (ds.Tables("CCMSSessions")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSSessionsDataTable(ds.Tables("CCMSSessions")))
            End If
            If (Not (ds.Tables("CCSEnrolmentAdvances")) Is Nothing) Then
                MyBase.Tables.Add(New CCSEnrolmentAdvancesDataTable(ds.Tables("CCSEnrolmentAdvances")))
            End If
            If (Not (ds.Tables("CCSEnrolments")) Is Nothing) Then
                MyBase.Tables.Add(New CCSEnrolmentsDataTable(ds.Tables("CCSEnrolments")))
            End If
            If (Not (ds.Tables("CCSEnrolmentSessions")) Is Nothing) Then
                MyBase.Tables.Add(New CCSEnrolmentSessionsDataTable(ds.Tables("CCSEnrolmentSessions")))
            End If
            If (Not (ds.Tables("CCSEnrolmentStatus")) Is Nothing) Then
                MyBase.Tables.Add(New CCSEnrolmentStatusDataTable(ds.Tables("CCSEnrolmentStatus")))
            End If
            If (Not (ds.Tables("CCSPersonal")) Is Nothing) Then
                MyBase.Tables.Add(New CCSPersonalDataTable(ds.Tables("CCSPersonal")))
            End If
            If (Not (ds.Tables("CCSPersonalRole")) Is Nothing) Then
                MyBase.Tables.Add(New CCSPersonalRoleDataTable(ds.Tables("CCSPersonalRole")))
            End If
            If (Not (ds.Tables("CCSPersonalWWCC")) Is Nothing) Then
                MyBase.Tables.Add(New CCSPersonalWWCCDataTable(ds.Tables("CCSPersonalWWCC")))
            End If
            If (Not (ds.Tables("CCSSessionOfCareAttendance")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionOfCareAttendanceDataTable(ds.Tables("CCSSessionOfCareAttendance")))
            End If
            If (Not (ds.Tables("CCSSessionOfCareOtherSubsidy")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionOfCareOtherSubsidyDataTable(ds.Tables("CCSSessionOfCareOtherSubsidy")))
            End If
            If (Not (ds.Tables("CCSSessionReportChangeReason")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionReportChangeReasonDataTable(ds.Tables("CCSSessionReportChangeReason")))
            End If
            If (Not (ds.Tables("CCSSessionReportHeader")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionReportHeaderDataTable(ds.Tables("CCSSessionReportHeader")))
            End If
            If (Not (ds.Tables("CCSSessionReportSessionOfCare")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionReportSessionOfCareDataTable(ds.Tables("CCSSessionReportSessionOfCare")))
            End If
            If (Not (ds.Tables("CCSSessionReportStatus")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionReportStatusDataTable(ds.Tables("CCSSessionReportStatus")))
            End If
            If (Not (ds.Tables("CCSSessions")) Is Nothing) Then
                MyBase.Tables.Add(New CCSSessionsDataTable(ds.Tables("CCSSessions")))
            End If
            If (Not (ds.Tables("CentreDetails")) Is Nothing) Then
                MyBase.Tables.Add(New CentreDetailsDataTable(ds.Tables("CentreDetails")))
            End If
            If (Not (ds.Tables("Child_Immunisations")) Is Nothing) Then
                MyBase.Tables.Add(New Child_ImmunisationsDataTable(ds.Tables("Child_Immunisations")))
            End If
            If (Not (ds.Tables("Children")) Is Nothing) Then
                MyBase.Tables.Add(New ChildrenDataTable(ds.Tables("Children")))
            End If
            If (Not (ds.Tables("Classifications")) Is Nothing) Then
                MyBase.Tables.Add(New ClassificationsDataTable(ds.Tables("Classifications")))
            End If
            If (Not (ds.Tables("CustomReports")) Is Nothing) Then
                MyBase.Tables.Add(New CustomReportsDataTable(ds.Tables("CustomReports")))
            End If
            If (Not (ds.Tables("DeletedReceipts")) Is Nothing) Then
                MyBase.Tables.Add(New DeletedReceiptsDataTable(ds.Tables("DeletedReceipts")))
            End If
            If (Not (ds.Tables("DeletedRefunds")) Is Nothing) Then
                MyBase.Tables.Add(New DeletedRefundsDataTable(ds.Tables("DeletedRefunds")))
            End If
            If (Not (ds.Tables("Deposits")) Is Nothing) Then
                MyBase.Tables.Add(New DepositsDataTable(ds.Tables("Deposits")))
            End If
            If (Not (ds.Tables("EntitlementAdjustments")) Is Nothing) Then
                MyBase.Tables.Add(New EntitlementAdjustmentsDataTable(ds.Tables("EntitlementAdjustments")))
            End If
            If (Not (ds.Tables("EziPayment")) Is Nothing) Then
                MyBase.Tables.Add(New EziPaymentDataTable(ds.Tables("EziPayment")))
            End If
            If (Not (ds.Tables("Families")) Is Nothing) Then
                MyBase.Tables.Add(New FamiliesDataTable(ds.Tables("Families")))
            End If
            If (Not (ds.Tables("ISCarers")) Is Nothing) Then
                MyBase.Tables.Add(New ISCarersDataTable(ds.Tables("ISCarers")))
            End If
            If (Not (ds.Tables("ISCase")) Is Nothing) Then
                MyBase.Tables.Add(New ISCaseDataTable(ds.Tables("ISCase")))
            End If
            If (Not (ds.Tables("ISCaseClaim")) Is Nothing) Then
                MyBase.Tables.Add(New ISCaseClaimDataTable(ds.Tables("ISCaseClaim")))
            End If
            If (Not (ds.Tables("ISCaseHours")) Is Nothing) Then
                MyBase.Tables.Add(New ISCaseHoursDataTable(ds.Tables("ISCaseHours")))
            End If
            If (Not (ds.Tables("ISCasePaymentType")) Is Nothing) Then
                MyBase.Tables.Add(New ISCasePaymentTypeDataTable(ds.Tables("ISCasePaymentType")))
            End If
            If (Not (ds.Tables("KMMessages")) Is Nothing) Then
                MyBase.Tables.Add(New KMMessagesDataTable(ds.Tables("KMMessages")))
            End If
            If (Not (ds.Tables("KMOasisAttendances")) Is Nothing) Then
                MyBase.Tables.Add(New KMOasisAttendancesDataTable(ds.Tables("KMOasisAttendances")))
            End If
            If (Not (ds.Tables("KMOasisChildrensDetails")) Is Nothing) Then
                MyBase.Tables.Add(New KMOasisChildrensDetailsDataTable(ds.Tables("KMOasisChildrensDetails")))
            End If
            If (Not (ds.Tables("KMOasisImported")) Is Nothing) Then
                MyBase.Tables.Add(New KMOasisImportedDataTable(ds.Tables("KMOasisImported")))
            End If
            If (Not (ds.Tables("KMOasisKioskBooking")) Is Nothing) Then
                MyBase.Tables.Add(New KMOasisKioskBookingDataTable(ds.Tables("KMOasisKioskBooking")))
            End If
            If (Not (ds.Tables("List")) Is Nothing) Then
                MyBase.Tables.Add(New ListDataTable(ds.Tables("List")))
            End If
            If (Not (ds.Tables("ListFamily")) Is Nothing) Then
                MyBase.Tables.Add(New ListFamilyDataTable(ds.Tables("ListFamily")))
            End If
            If (Not (ds.Tables("LogFile")) Is Nothing) Then
                MyBase.Tables.Add(New LogFileDataTable(ds.Tables("LogFile")))
            End If
            If (Not (ds.Tables("Logos")) Is Nothing) Then
                MyBase.Tables.Add(New LogosDataTable(ds.Tables("Logos")))
            End If
            If (Not (ds.Tables("Receipt")) Is Nothing) Then
                MyBase.Tables.Add(New ReceiptDataTable(ds.Tables("Receipt")))
            End If
            If (Not (ds.Tables("ReceiptAllocations")) Is Nothing) Then
                MyBase.Tables.Add(New ReceiptAllocationsDataTable(ds.Tables("ReceiptAllocations")))
            End If
            If (Not (ds.Tables("Refunds")) Is Nothing) Then
                MyBase.Tables.Add(New RefundsDataTable(ds.Tables("Refunds")))
            End If
            If (Not (ds.Tables("Reminders")) Is Nothing) Then
                MyBase.Tables.Add(New RemindersDataTable(ds.Tables("Reminders")))
            End If
            If (Not (ds.Tables("ReportSelection")) Is Nothing) Then
                MyBase.Tables.Add(New ReportSelectionDataTable(ds.Tables("ReportSelection")))
            End If
            If (Not (ds.Tables("SchoolTransport")) Is Nothing) Then
                MyBase.Tables.Add(New SchoolTransportDataTable(ds.Tables("SchoolTransport")))
            End If
            If (Not (ds.Tables("Sessions")) Is Nothing) Then
                MyBase.Tables.Add(New SessionsDataTable(ds.Tables("Sessions")))
            End If
            If (Not (ds.Tables("SignOnHeadings")) Is Nothing) Then
                MyBase.Tables.Add(New SignOnHeadingsDataTable(ds.Tables("SignOnHeadings")))
            End If
            If (Not (ds.Tables("Sustainability")) Is Nothing) Then
                MyBase.Tables.Add(New SustainabilityDataTable(ds.Tables("Sustainability")))
            End If
            If (Not (ds.Tables("Terms")) Is Nothing) Then
                MyBase.Tables.Add(New TermsDataTable(ds.Tables("Terms")))
            End If
            If (Not (ds.Tables("ThirdParties")) Is Nothing) Then
                MyBase.Tables.Add(New ThirdPartiesDataTable(ds.Tables("ThirdParties")))
            End If
            If (Not (ds.Tables("Transactions")) Is Nothing) Then
                MyBase.Tables.Add(New TransactionsDataTable(ds.Tables("Transactions")))
            End If
            If (Not (ds.Tables("TransportBookings")) Is Nothing) Then
                MyBase.Tables.Add(New TransportBookingsDataTable(ds.Tables("TransportBookings")))
            End If
            If (Not (ds.Tables("UserDefaults")) Is Nothing) Then
                MyBase.Tables.Add(New UserDefaultsDataTable(ds.Tables("UserDefaults")))
            End If
            If (Not (ds.Tables("UserDetails")) Is Nothing) Then
                MyBase.Tables.Add(New UserDetailsDataTable(ds.Tables("UserDetails")))
            End If
            If (Not (ds.Tables("Vacancy")) Is Nothing) Then
                MyBase.Tables.Add(New VacancyDataTable(ds.Tables("Vacancy")))
            End If
            If (Not (ds.Tables("VacancyHeader")) Is Nothing) Then
                MyBase.Tables.Add(New VacancyHeaderDataTable(ds.Tables("VacancyHeader")))
            End If
            If (Not (ds.Tables("WaitingListDays")) Is Nothing) Then
                MyBase.Tables.Add(New WaitingListDaysDataTable(ds.Tables("WaitingListDays")))
            End If
            If (Not (ds.Tables("WaitingListPendingChildren")) Is Nothing) Then
                MyBase.Tables.Add(New WaitingListPendingChildrenDataTable(ds.Tables("WaitingListPendingChildren")))
            End If
            If (Not (ds.Tables("WaitingListPendingFamilies")) Is Nothing) Then
                MyBase.Tables.Add(New WaitingListPendingFamiliesDataTable(ds.Tables("WaitingListPendingFamilies")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AbsencePeriods() As AbsencePeriodsDataTable
        Get
            Return Me.tableAbsencePeriods
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccountSummary() As AccountSummaryDataTable
        Get
            Return Me.tableAccountSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccountTransactions() As AccountTransactionsDataTable
        Get
            Return Me.tableAccountTransactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AllTransactions() As AllTransactionsDataTable
        Get
            Return Me.tableAllTransactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Approvals_Centre() As Approvals_CentreDataTable
        Get
            Return Me.tableApprovals_Centre
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Approvals_FeesDetails() As Approvals_FeesDetailsDataTable
        Get
            Return Me.tableApprovals_FeesDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Approvals_FeesHeader() As Approvals_FeesHeaderDataTable
        Get
            Return Me.tableApprovals_FeesHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Approvals_Users() As Approvals_UsersDataTable
        Get
            Return Me.tableApprovals_Users
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bonds() As BondsDataTable
        Get
            Return Me.tableBonds
        End Get
    End Property
    
End Class
