Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transactions() As TransactionsDataTable
        Get
            Return Me.tableTransactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TransportBookings() As TransportBookingsDataTable
        Get
            Return Me.tableTransportBookings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserDefaults() As UserDefaultsDataTable
        Get
            Return Me.tableUserDefaults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserDetails() As UserDetailsDataTable
        Get
            Return Me.tableUserDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Vacancy() As VacancyDataTable
        Get
            Return Me.tableVacancy
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VacancyHeader() As VacancyHeaderDataTable
        Get
            Return Me.tableVacancyHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WaitingListDays() As WaitingListDaysDataTable
        Get
            Return Me.tableWaitingListDays
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WaitingListPendingChildren() As WaitingListPendingChildrenDataTable
        Get
            Return Me.tableWaitingListPendingChildren
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WaitingListPendingFamilies() As WaitingListPendingFamiliesDataTable
        Get
            Return Me.tableWaitingListPendingFamilies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DevelopmentDataSet = CType(MyBase.Clone,DevelopmentDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
