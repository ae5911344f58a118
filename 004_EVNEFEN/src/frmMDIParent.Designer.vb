Partial Class frmMDIParent
        Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIParent))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLoggedOn = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgramLocation = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelClosing = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsbEnrolments = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuInformalEnrolment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFormaliseEnrolment = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateEnrolmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelEnrolmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueryEnrolmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSettings = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEnrolments2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CreateEnrolmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateEnrolmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelEnrolmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateASingleEnrolmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ISSViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ISSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateISSClaimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueryISClaimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueryISInnovationCasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlsKM = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbsKMFunctions = New System.Windows.Forms.ToolStripButton()
        Me.tsbFamilies = New System.Windows.Forms.ToolStripButton()
        Me.tsbChildren = New System.Windows.Forms.ToolStripButton()
        Me.tsbBookings = New System.Windows.Forms.ToolStripButton()
        Me.tsbAccounts = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerate = New System.Windows.Forms.ToolStripButton()
        Me.tsbReports = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RollsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamilyStatementsCCSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndOfWeekReportNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialSummaryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyFeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurchargesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentActivityReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BondReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamilyDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamiliesByClassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamilyBPayListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BirthdaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailingListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smiSmsList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmunisationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmunisationNotificationLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChildAndGuardianListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerifcationFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerificationListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmergencyListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmergencyContactsMedAllergiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndigenousListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaitingListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HealthcareCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassAndSessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportsAgeGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportByChldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreSchoolHoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StateGovtQueriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NWSQueriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NSWNationalWorkforceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyChartToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportByDayHourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COVID19ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COVID19SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COVID19SupplementaryClaimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ECECOnlineSurveyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ECECContactDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GapFeeAuditReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbWaitingList = New System.Windows.Forms.ToolStripDropDownButton()
        Me.WaitingListFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaitingListChildrenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaitingListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSettings1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CentreDetailsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildDatabaseComponentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatementMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessageForFamilyPortalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassesSessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassificationCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MigrateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdPartyDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentreDetailsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeeDetailsForMyChildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomRollSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentreEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GlobalUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalAdditionalFessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalExcursionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalExcursionsAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalExcursionsRemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalSurchargesCCSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalSurchargesPSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalBookingsUpdateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalMarkAbsencesCCSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalImmunisationResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalDeleteFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalDeleteChildrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignBayCodesToFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalPaymentsByChildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalQKFSOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueryEnrolmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileCleanupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveEziDebitFeesTempToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportBookingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecycleBinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedChildrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedSessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedClassificationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedStaffMembersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearDatabaseForNewOwnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcursionsCCSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckVersionUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceSignInOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdPartiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdPartyPaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdPartyStatementsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineRequestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadBookingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageBookingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDataTablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NSWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NSWVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QLDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QKFSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QKFSAllocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QKFSAquittalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QLDCensusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VICStateFundingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestingProceduresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EarlyWorksIntegrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbKiosk = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiKioskUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiKioskDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiKioskListBookings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiKioskReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeeklyBookingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiKioskReportSingleAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiKioskSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.miKioskSingleUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorsBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeTimesheetsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmergencyListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEziPaymentsCCS_PreSchools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiEziDebitCustomers_PreSchools = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEzidebitUploadCCS_PreSchools = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCCSEziDebitDownloadPayments_PreSchools = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestoreEziDebitPayment_PreSchools = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbWebOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.KMOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebEnrolmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrolmentsOnlineViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlsCCMS = New System.Windows.Forms.ToolStrip()
        Me.tbsCCMSFunctions = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCreateAttendance = New System.Windows.Forms.ToolStripButton()
        Me.tsbVacancies = New System.Windows.Forms.ToolStripButton()
        Me.tsbPayments = New System.Windows.Forms.ToolStripButton()
        Me.tsbQueryAttendance = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.EnrolmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCMSEnrolmentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeeReliefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrolmentAdvanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCMSRemittanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCMSSessionTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ISSCasePaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEziPaymentsCCMS = New System.Windows.Forms.ToolStripDropDownButton()
        Me.UploadPaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadPaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EziPaymentReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCExpiryCheckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbCCMSOther = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbCCBEstimator = New System.Windows.Forms.ToolStripButton()
        Me.tsbEntitlementAdjustments = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CreateEntitlementAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueryEntitlementAdjustmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbMessages = New System.Windows.Forms.ToolStripButton()
        Me.tsmiEzidebitUploadCCS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCCSEziDebitDownloadPayments = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRestoreEziDebitPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetDatabaseLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentreDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlsCCS = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbsCCITSFunctions = New System.Windows.Forms.ToolStripButton()
        Me.tsbCCSEnrolments = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tbsCCSEnrolmentsNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintCWAFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEnrolmentEntitlements = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChildWellbeing = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCWBReadPercentage = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCWBCertificates = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeterminationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiInclusionSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCheckCCMSISCases = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCreateInclusionSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiISQuery = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiISSViewer = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubsidyEntitlementStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntitlementQueriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbCCSAttendances = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAttendanceValidation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUploadAttendances = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbCCSVacancies = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiVacancies = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOperationalDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnPayments = New System.Windows.Forms.ToolStripButton()
        Me.tbsCCSQueryAttendances = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButtonCCSTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CCSEstimatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCSTransitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReturnFeeReduction = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFeeReductionList = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRetrieveMessagesv2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiISSQueryInnovativeSolutions = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCCMSRemittances = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDebtManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveEstimateAmountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MigrationToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SessionReportImporterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnrolmentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulkSessionCostUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SyncSessionSubsidiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCSReconciliationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiCorrespondences = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNotifications = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbAccountManager = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ProviderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonnelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEziPaymentsCCS = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiEziDebitCustomers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEzyPayOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutstandingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettlementReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbKindyHubDropDown = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SendBookingsToKindyHubToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbQGrants = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ForecastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbsQKFSAcquittal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbNSWStartStrong = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.tspEarlyWorksDropDown = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StatusStrip.SuspendLayout()
        Me.tlsKM.SuspendLayout()
        Me.tlsCCMS.SuspendLayout()
        Me.tlsCCS.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLoggedOn, Me.ProgramLocation, Me.ToolStripStatusLabelClosing, Me.StripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 722)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1445, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLoggedOn
        '
        Me.ToolStripStatusLoggedOn.Name = "ToolStripStatusLoggedOn"
        Me.ToolStripStatusLoggedOn.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLoggedOn.Text = "Current User is:"
        '
        'ProgramLocation
        '
        Me.ProgramLocation.Name = "ProgramLocation"
        Me.ProgramLocation.Size = New System.Drawing.Size(107, 17)
        Me.ProgramLocation.Text = "Program Location"
        '
        'ToolStripStatusLabelClosing
        '
        Me.ToolStripStatusLabelClosing.BackColor = System.Drawing.Color.Orange
        Me.ToolStripStatusLabelClosing.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabelClosing.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabelClosing.Name = "ToolStripStatusLabelClosing"
        Me.ToolStripStatusLabelClosing.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabelClosing.Text = "Closing Database"
        Me.ToolStripStatusLabelClosing.Visible = False
        '
        'StripStatusLabel
        '
        Me.StripStatusLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StripStatusLabel.Name = "StripStatusLabel"
        Me.StripStatusLabel.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.StripStatusLabel.Padding = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.StripStatusLabel.Size = New System.Drawing.Size(40, 17)
        Me.StripStatusLabel.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.StripStatusLabel.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'tsbEnrolments
        '
        Me.tsbEnrolments.AutoSize = False
        Me.tsbEnrolments.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInformalEnrolment, Me.mnuFormaliseEnrolment, Me.UpdateEnrolmentToolStripMenuItem, Me.CancelEnrolmentToolStripMenuItem, Me.QueryEnrolmentToolStripMenuItem})
        Me.tsbEnrolments.Image = CType(resources.GetObject("tsbEnrolments.Image"), System.Drawing.Image)
        Me.tsbEnrolments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEnrolments.Name = "tsbEnrolments"
        Me.tsbEnrolments.Size = New System.Drawing.Size(120, 65)
        Me.tsbEnrolments.Text = "Enrolments"
        Me.tsbEnrolments.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mnuInformalEnrolment
        '
        Me.mnuInformalEnrolment.Name = "mnuInformalEnrolment"
        Me.mnuInformalEnrolment.Size = New System.Drawing.Size(183, 22)
        Me.mnuInformalEnrolment.Text = "Informal Enrolment"
        '
        'mnuFormaliseEnrolment
        '
        Me.mnuFormaliseEnrolment.Name = "mnuFormaliseEnrolment"
        Me.mnuFormaliseEnrolment.Size = New System.Drawing.Size(183, 22)
        Me.mnuFormaliseEnrolment.Text = "Formalise Enrolment"
        '
        'UpdateEnrolmentToolStripMenuItem
        '
        Me.UpdateEnrolmentToolStripMenuItem.Name = "UpdateEnrolmentToolStripMenuItem"
        Me.UpdateEnrolmentToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.UpdateEnrolmentToolStripMenuItem.Text = "Update Enrolment"
        '
        'CancelEnrolmentToolStripMenuItem
        '
        Me.CancelEnrolmentToolStripMenuItem.Name = "CancelEnrolmentToolStripMenuItem"
        Me.CancelEnrolmentToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CancelEnrolmentToolStripMenuItem.Text = "Cancel Enrolment"
        '
        'QueryEnrolmentToolStripMenuItem
        '
        Me.QueryEnrolmentToolStripMenuItem.Name = "QueryEnrolmentToolStripMenuItem"
        Me.QueryEnrolmentToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.QueryEnrolmentToolStripMenuItem.Text = "Query Enrolment"
        '
        'tsbSettings
        '
        Me.tsbSettings.AutoSize = False
        Me.tsbSettings.Image = CType(resources.GetObject("tsbSettings.Image"), System.Drawing.Image)
        Me.tsbSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSettings.Name = "tsbSettings"
        Me.tsbSettings.Size = New System.Drawing.Size(120, 65)
        Me.tsbSettings.Text = "Settings"
        Me.tsbSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 65)
        '
        'tsbEnrolments2
        '
        Me.tsbEnrolments2.AutoSize = False
        Me.tsbEnrolments2.BackColor = System.Drawing.Color.DarkOrange
        Me.tsbEnrolments2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateEnrolmentsToolStripMenuItem, Me.UpdateEnrolmentsToolStripMenuItem, Me.CancelEnrolmentsToolStripMenuItem, Me.CreateASingleEnrolmentToolStripMenuItem, Me.ISSViewerToolStripMenuItem, Me.ISSToolStripMenuItem, Me.CreateISSClaimToolStripMenuItem, Me.QueryISClaimToolStripMenuItem, Me.QueryISInnovationCasesToolStripMenuItem})
        Me.tsbEnrolments2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbEnrolments2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEnrolments2.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbEnrolments2.Name = "tsbEnrolments2"
        Me.tsbEnrolments2.Size = New System.Drawing.Size(100, 65)
        Me.tsbEnrolments2.Text = "Enrolments"
        Me.tsbEnrolments2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.tsbEnrolments2.ToolTipText = "Enrolments"
        '
        'CreateEnrolmentsToolStripMenuItem
        '
        Me.CreateEnrolmentsToolStripMenuItem.Name = "CreateEnrolmentsToolStripMenuItem"
        Me.CreateEnrolmentsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CreateEnrolmentsToolStripMenuItem.Text = "Create an Enrolment"
        '
        'UpdateEnrolmentsToolStripMenuItem
        '
        Me.UpdateEnrolmentsToolStripMenuItem.Name = "UpdateEnrolmentsToolStripMenuItem"
        Me.UpdateEnrolmentsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.UpdateEnrolmentsToolStripMenuItem.Text = "Update Enrolments"
        '
        'CancelEnrolmentsToolStripMenuItem
        '
        Me.CancelEnrolmentsToolStripMenuItem.Name = "CancelEnrolmentsToolStripMenuItem"
        Me.CancelEnrolmentsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CancelEnrolmentsToolStripMenuItem.Text = "Cancel an Enrolment"
        '
        'CreateASingleEnrolmentToolStripMenuItem
        '
        Me.CreateASingleEnrolmentToolStripMenuItem.Name = "CreateASingleEnrolmentToolStripMenuItem"
        Me.CreateASingleEnrolmentToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CreateASingleEnrolmentToolStripMenuItem.Text = "Create a Single Enrolment"
        Me.CreateASingleEnrolmentToolStripMenuItem.Visible = False
        '
        'ISSViewerToolStripMenuItem
        '
        Me.ISSViewerToolStripMenuItem.Name = "ISSViewerToolStripMenuItem"
        Me.ISSViewerToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ISSViewerToolStripMenuItem.Text = "ISS Viewer"
        '
        'ISSToolStripMenuItem
        '
        Me.ISSToolStripMenuItem.Name = "ISSToolStripMenuItem"
        Me.ISSToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ISSToolStripMenuItem.Text = "ISS"
        Me.ISSToolStripMenuItem.Visible = False
        '
        'CreateISSClaimToolStripMenuItem
        '
        Me.CreateISSClaimToolStripMenuItem.Name = "CreateISSClaimToolStripMenuItem"
        Me.CreateISSClaimToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CreateISSClaimToolStripMenuItem.Text = "Create ISS Claim"
        '
        'QueryISClaimToolStripMenuItem
        '
        Me.QueryISClaimToolStripMenuItem.Name = "QueryISClaimToolStripMenuItem"
        Me.QueryISClaimToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.QueryISClaimToolStripMenuItem.Text = "Query IS Claim"
        '
        'QueryISInnovationCasesToolStripMenuItem
        '
        Me.QueryISInnovationCasesToolStripMenuItem.Name = "QueryISInnovationCasesToolStripMenuItem"
        Me.QueryISInnovationCasesToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.QueryISInnovationCasesToolStripMenuItem.Text = "Query IS Innovation Cases"
        '
        'tlsKM
        '
        Me.tlsKM.AutoSize = False
        Me.tlsKM.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tlsKM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.tlsKM.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsKM.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tlsKM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.tbsKMFunctions, Me.tsbFamilies, Me.tsbChildren, Me.tsbBookings, Me.tsbAccounts, Me.tsbGenerate, Me.tsbReports, Me.tsbWaitingList, Me.tsbSettings1, Me.tsbTools, Me.tsbKiosk, Me.tsEziPaymentsCCS_PreSchools, Me.tsbWebOptions})
        Me.tlsKM.Location = New System.Drawing.Point(0, 0)
        Me.tlsKM.Name = "tlsKM"
        Me.tlsKM.Size = New System.Drawing.Size(1445, 65)
        Me.tlsKM.Stretch = True
        Me.tlsKM.TabIndex = 9
        Me.tlsKM.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.AutoSize = False
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 65)
        '
        'tbsKMFunctions
        '
        Me.tbsKMFunctions.AutoSize = False
        Me.tbsKMFunctions.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tbsKMFunctions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbsKMFunctions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsKMFunctions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbsKMFunctions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbsKMFunctions.Name = "tbsKMFunctions"
        Me.tbsKMFunctions.Size = New System.Drawing.Size(100, 65)
        Me.tbsKMFunctions.Text = "DordaNia"
        Me.tbsKMFunctions.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.tbsKMFunctions.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsbFamilies
        '
        Me.tsbFamilies.AutoSize = False
        Me.tsbFamilies.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbFamilies.Image = My.Resources.Resources.Families_T
        Me.tsbFamilies.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbFamilies.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbFamilies.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbFamilies.Name = "tsbFamilies"
        Me.tsbFamilies.Size = New System.Drawing.Size(100, 65)
        Me.tsbFamilies.Text = "Families"
        Me.tsbFamilies.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbFamilies.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbChildren
        '
        Me.tsbChildren.AutoSize = False
        Me.tsbChildren.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbChildren.Image = My.Resources.Resources.Children_T
        Me.tsbChildren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbChildren.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbChildren.Name = "tsbChildren"
        Me.tsbChildren.Size = New System.Drawing.Size(100, 65)
        Me.tsbChildren.Text = "Children"
        Me.tsbChildren.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbChildren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbBookings
        '
        Me.tsbBookings.AutoSize = False
        Me.tsbBookings.Image = My.Resources.Resources.Bookings_T
        Me.tsbBookings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBookings.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbBookings.Name = "tsbBookings"
        Me.tsbBookings.Size = New System.Drawing.Size(100, 65)
        Me.tsbBookings.Text = "Bookings"
        Me.tsbBookings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbAccounts
        '
        Me.tsbAccounts.AutoSize = False
        Me.tsbAccounts.Image = My.Resources.Resources.Accounts_T_64
        Me.tsbAccounts.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbAccounts.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAccounts.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbAccounts.Name = "tsbAccounts"
        Me.tsbAccounts.Size = New System.Drawing.Size(100, 65)
        Me.tsbAccounts.Text = "Accounts"
        Me.tsbAccounts.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbAccounts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAccounts.ToolTipText = "Accounts Screen"
        '
        'tsbGenerate
        '
        Me.tsbGenerate.AutoSize = False
        Me.tsbGenerate.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbGenerate.Image = My.Resources.Resources.Generate_T
        Me.tsbGenerate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbGenerate.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbGenerate.Name = "tsbGenerate"
        Me.tsbGenerate.Size = New System.Drawing.Size(100, 67)
        Me.tsbGenerate.Text = "Generate"
        Me.tsbGenerate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbGenerate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbReports
        '
        Me.tsbReports.AutoSize = False
        Me.tsbReports.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RollsToolStripMenuItem, Me.AccountsToolStripMenuItem, Me.ListsToolStripMenuItem, Me.AbsencesToolStripMenuItem, Me.StatisticsToolStripMenuItem, Me.COVID19ReportsToolStripMenuItem, Me.GapFeeAuditReportsToolStripMenuItem})
        Me.tsbReports.Image = My.Resources.Resources.Reports_KM_T_PNG
        Me.tsbReports.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbReports.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbReports.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbReports.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbReports.Name = "tsbReports"
        Me.tsbReports.Size = New System.Drawing.Size(100, 65)
        Me.tsbReports.Text = "KM Reports"
        Me.tsbReports.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbReports.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RollsToolStripMenuItem
        '
        Me.RollsToolStripMenuItem.Name = "RollsToolStripMenuItem"
        Me.RollsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.RollsToolStripMenuItem.Text = "Rolls"
        '
        'AccountsToolStripMenuItem
        '
        Me.AccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FamilyStatementsCCSToolStripMenuItem, Me.EndOfWeekReportNewToolStripMenuItem, Me.FinancialSummaryToolStripMenuItem1, Me.DailyFeesToolStripMenuItem, Me.PaymentsReportToolStripMenuItem, Me.SurchargesReportToolStripMenuItem, Me.ReceiptsToolStripMenuItem, Me.PaymentActivityReportToolStripMenuItem, Me.BondReportToolStripMenuItem})
        Me.AccountsToolStripMenuItem.Name = "AccountsToolStripMenuItem"
        Me.AccountsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AccountsToolStripMenuItem.Text = "Accounts"
        '
        'FamilyStatementsCCSToolStripMenuItem
        '
        Me.FamilyStatementsCCSToolStripMenuItem.Name = "FamilyStatementsCCSToolStripMenuItem"
        Me.FamilyStatementsCCSToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.FamilyStatementsCCSToolStripMenuItem.Text = "Family Statements"
        '
        'EndOfWeekReportNewToolStripMenuItem
        '
        Me.EndOfWeekReportNewToolStripMenuItem.Name = "EndOfWeekReportNewToolStripMenuItem"
        Me.EndOfWeekReportNewToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.EndOfWeekReportNewToolStripMenuItem.Text = "End of Week Report"
        '
        'FinancialSummaryToolStripMenuItem1
        '
        Me.FinancialSummaryToolStripMenuItem1.Name = "FinancialSummaryToolStripMenuItem1"
        Me.FinancialSummaryToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.FinancialSummaryToolStripMenuItem1.Text = "Financial Summary"
        '
        'DailyFeesToolStripMenuItem
        '
        Me.DailyFeesToolStripMenuItem.Name = "DailyFeesToolStripMenuItem"
        Me.DailyFeesToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.DailyFeesToolStripMenuItem.Text = "Daily Fees"
        '
        'PaymentsReportToolStripMenuItem
        '
        Me.PaymentsReportToolStripMenuItem.Name = "PaymentsReportToolStripMenuItem"
        Me.PaymentsReportToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PaymentsReportToolStripMenuItem.Text = "Payments Report"
        '
        'SurchargesReportToolStripMenuItem
        '
        Me.SurchargesReportToolStripMenuItem.Name = "SurchargesReportToolStripMenuItem"
        Me.SurchargesReportToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SurchargesReportToolStripMenuItem.Text = "Surcharges Report"
        '
        'ReceiptsToolStripMenuItem
        '
        Me.ReceiptsToolStripMenuItem.Name = "ReceiptsToolStripMenuItem"
        Me.ReceiptsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ReceiptsToolStripMenuItem.Text = "Receipts / Refunds"
        '
        'PaymentActivityReportToolStripMenuItem
        '
        Me.PaymentActivityReportToolStripMenuItem.Name = "PaymentActivityReportToolStripMenuItem"
        Me.PaymentActivityReportToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PaymentActivityReportToolStripMenuItem.Text = "Payment Activity Report"
        '
        'BondReportToolStripMenuItem
        '
        Me.BondReportToolStripMenuItem.Name = "BondReportToolStripMenuItem"
        Me.BondReportToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.BondReportToolStripMenuItem.Text = "Bond Report"
        '
        'ListsToolStripMenuItem
        '
        Me.ListsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FamilyDetailsToolStripMenuItem, Me.BirthdaysToolStripMenuItem, Me.EmailingListToolStripMenuItem, Me.smiSmsList, Me.ImmunisationsToolStripMenuItem, Me.ImmunisationNotificationLogToolStripMenuItem, Me.ChildAndGuardianListingToolStripMenuItem, Me.VerifcationFormToolStripMenuItem, Me.VerificationListToolStripMenuItem, Me.EmergencyListToolStripMenuItem, Me.EmergencyContactsMedAllergiesToolStripMenuItem, Me.IndigenousListToolStripMenuItem, Me.WaitingListToolStripMenuItem1, Me.HealthcareCardToolStripMenuItem, Me.ClassAndSessionsToolStripMenuItem})
        Me.ListsToolStripMenuItem.Name = "ListsToolStripMenuItem"
        Me.ListsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ListsToolStripMenuItem.Text = "Lists"
        '
        'FamilyDetailsToolStripMenuItem
        '
        Me.FamilyDetailsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllFamiliesToolStripMenuItem, Me.FamiliesByClassToolStripMenuItem, Me.FamilyBPayListToolStripMenuItem})
        Me.FamilyDetailsToolStripMenuItem.Name = "FamilyDetailsToolStripMenuItem"
        Me.FamilyDetailsToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.FamilyDetailsToolStripMenuItem.Text = "Family Details List"
        '
        'AllFamiliesToolStripMenuItem
        '
        Me.AllFamiliesToolStripMenuItem.Name = "AllFamiliesToolStripMenuItem"
        Me.AllFamiliesToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.AllFamiliesToolStripMenuItem.Text = "Family Details - All Families"
        '
        'FamiliesByClassToolStripMenuItem
        '
        Me.FamiliesByClassToolStripMenuItem.Name = "FamiliesByClassToolStripMenuItem"
        Me.FamiliesByClassToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.FamiliesByClassToolStripMenuItem.Text = "Family Details - By Class"
        '
        'FamilyBPayListToolStripMenuItem
        '
        Me.FamilyBPayListToolStripMenuItem.Name = "FamilyBPayListToolStripMenuItem"
        Me.FamilyBPayListToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.FamilyBPayListToolStripMenuItem.Text = "Family BPay List"
        '
        'BirthdaysToolStripMenuItem
        '
        Me.BirthdaysToolStripMenuItem.Name = "BirthdaysToolStripMenuItem"
        Me.BirthdaysToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.BirthdaysToolStripMenuItem.Text = "Birthdays"
        '
        'EmailingListToolStripMenuItem
        '
        Me.EmailingListToolStripMenuItem.Name = "EmailingListToolStripMenuItem"
        Me.EmailingListToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.EmailingListToolStripMenuItem.Text = "Emailing List"
        '
        'smiSmsList
        '
        Me.smiSmsList.Name = "smiSmsList"
        Me.smiSmsList.Size = New System.Drawing.Size(274, 22)
        Me.smiSmsList.Text = "SMS List"
        '
        'ImmunisationsToolStripMenuItem
        '
        Me.ImmunisationsToolStripMenuItem.Name = "ImmunisationsToolStripMenuItem"
        Me.ImmunisationsToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ImmunisationsToolStripMenuItem.Text = "Immunisations"
        '
        'ImmunisationNotificationLogToolStripMenuItem
        '
        Me.ImmunisationNotificationLogToolStripMenuItem.Name = "ImmunisationNotificationLogToolStripMenuItem"
        Me.ImmunisationNotificationLogToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ImmunisationNotificationLogToolStripMenuItem.Text = "Immunisation Notification Log"
        '
        'ChildAndGuardianListingToolStripMenuItem
        '
        Me.ChildAndGuardianListingToolStripMenuItem.Name = "ChildAndGuardianListingToolStripMenuItem"
        Me.ChildAndGuardianListingToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ChildAndGuardianListingToolStripMenuItem.Text = "Child And Guardian Listing"
        '
        'VerifcationFormToolStripMenuItem
        '
        Me.VerifcationFormToolStripMenuItem.Name = "VerifcationFormToolStripMenuItem"
        Me.VerifcationFormToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.VerifcationFormToolStripMenuItem.Text = "CWA Verification Form"
        '
        'VerificationListToolStripMenuItem
        '
        Me.VerificationListToolStripMenuItem.Name = "VerificationListToolStripMenuItem"
        Me.VerificationListToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.VerificationListToolStripMenuItem.Text = "Enrolments Last Updated"
        '
        'EmergencyListToolStripMenuItem
        '
        Me.EmergencyListToolStripMenuItem.Name = "EmergencyListToolStripMenuItem"
        Me.EmergencyListToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.EmergencyListToolStripMenuItem.Text = "Emergency List"
        '
        'EmergencyContactsMedAllergiesToolStripMenuItem
        '
        Me.EmergencyContactsMedAllergiesToolStripMenuItem.Name = "EmergencyContactsMedAllergiesToolStripMenuItem"
        Me.EmergencyContactsMedAllergiesToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.EmergencyContactsMedAllergiesToolStripMenuItem.Text = "Emergency Contacts/Med/Allergies"
        '
        'IndigenousListToolStripMenuItem
        '
        Me.IndigenousListToolStripMenuItem.Name = "IndigenousListToolStripMenuItem"
        Me.IndigenousListToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.IndigenousListToolStripMenuItem.Text = "Indigenous List"
        '
        'WaitingListToolStripMenuItem1
        '
        Me.WaitingListToolStripMenuItem1.Name = "WaitingListToolStripMenuItem1"
        Me.WaitingListToolStripMenuItem1.Size = New System.Drawing.Size(274, 22)
        Me.WaitingListToolStripMenuItem1.Text = "Waiting List"
        '
        'HealthcareCardToolStripMenuItem
        '
        Me.HealthcareCardToolStripMenuItem.Name = "HealthcareCardToolStripMenuItem"
        Me.HealthcareCardToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.HealthcareCardToolStripMenuItem.Text = "Healthcare Card List"
        '
        'ClassAndSessionsToolStripMenuItem
        '
        Me.ClassAndSessionsToolStripMenuItem.Name = "ClassAndSessionsToolStripMenuItem"
        Me.ClassAndSessionsToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ClassAndSessionsToolStripMenuItem.Text = "Class and Sessions"
        '
        'AbsencesToolStripMenuItem
        '
        Me.AbsencesToolStripMenuItem.Name = "AbsencesToolStripMenuItem"
        Me.AbsencesToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AbsencesToolStripMenuItem.Text = "Absences"
        '
        'StatisticsToolStripMenuItem
        '
        Me.StatisticsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttendanceReportToolStripMenuItem, Me.AttendanceReportsAgeGroupsToolStripMenuItem, Me.AttendanceReportByChldToolStripMenuItem, Me.UToolStripMenuItem, Me.PreSchoolHoursToolStripMenuItem, Me.StateGovtQueriesToolStripMenuItem, Me.DailyChartToolStripMenuItem1, Me.AttendanceReportByDayHourToolStripMenuItem})
        Me.StatisticsToolStripMenuItem.Name = "StatisticsToolStripMenuItem"
        Me.StatisticsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.StatisticsToolStripMenuItem.Text = "Statistics"
        '
        'AttendanceReportToolStripMenuItem
        '
        Me.AttendanceReportToolStripMenuItem.Name = "AttendanceReportToolStripMenuItem"
        Me.AttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AttendanceReportToolStripMenuItem.Text = "Attendance Report - By Class"
        '
        'AttendanceReportsAgeGroupsToolStripMenuItem
        '
        Me.AttendanceReportsAgeGroupsToolStripMenuItem.Name = "AttendanceReportsAgeGroupsToolStripMenuItem"
        Me.AttendanceReportsAgeGroupsToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AttendanceReportsAgeGroupsToolStripMenuItem.Text = "Attendance Report - Age Groups"
        '
        'AttendanceReportByChldToolStripMenuItem
        '
        Me.AttendanceReportByChldToolStripMenuItem.Name = "AttendanceReportByChldToolStripMenuItem"
        Me.AttendanceReportByChldToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AttendanceReportByChldToolStripMenuItem.Text = "Attendance Report - By Chld"
        '
        'UToolStripMenuItem
        '
        Me.UToolStripMenuItem.Name = "UToolStripMenuItem"
        Me.UToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.UToolStripMenuItem.Text = "Utilisation"
        '
        'PreSchoolHoursToolStripMenuItem
        '
        Me.PreSchoolHoursToolStripMenuItem.Name = "PreSchoolHoursToolStripMenuItem"
        Me.PreSchoolHoursToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.PreSchoolHoursToolStripMenuItem.Text = "PreSchool Hours"
        '
        'StateGovtQueriesToolStripMenuItem
        '
        Me.StateGovtQueriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NWSQueriesToolStripMenuItem, Me.NSWNationalWorkforceToolStripMenuItem})
        Me.StateGovtQueriesToolStripMenuItem.Name = "StateGovtQueriesToolStripMenuItem"
        Me.StateGovtQueriesToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.StateGovtQueriesToolStripMenuItem.Text = "State Govt Queries"
        '
        'NWSQueriesToolStripMenuItem
        '
        Me.NWSQueriesToolStripMenuItem.Name = "NWSQueriesToolStripMenuItem"
        Me.NWSQueriesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.NWSQueriesToolStripMenuItem.Text = "NSW Queries"
        '
        'NSWNationalWorkforceToolStripMenuItem
        '
        Me.NSWNationalWorkforceToolStripMenuItem.Name = "NSWNationalWorkforceToolStripMenuItem"
        Me.NSWNationalWorkforceToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.NSWNationalWorkforceToolStripMenuItem.Text = "NSW National Workforce"
        '
        'DailyChartToolStripMenuItem1
        '
        Me.DailyChartToolStripMenuItem1.Name = "DailyChartToolStripMenuItem1"
        Me.DailyChartToolStripMenuItem1.Size = New System.Drawing.Size(275, 22)
        Me.DailyChartToolStripMenuItem1.Text = "Daily Chart"
        '
        'AttendanceReportByDayHourToolStripMenuItem
        '
        Me.AttendanceReportByDayHourToolStripMenuItem.Name = "AttendanceReportByDayHourToolStripMenuItem"
        Me.AttendanceReportByDayHourToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AttendanceReportByDayHourToolStripMenuItem.Text = "Attendance Report - By Day - Hour"
        '
        'COVID19ReportsToolStripMenuItem
        '
        Me.COVID19ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COVID19SupportToolStripMenuItem, Me.COVID19SupplementaryClaimToolStripMenuItem, Me.ECECOnlineSurveyToolStripMenuItem, Me.ECECContactDetailsToolStripMenuItem})
        Me.COVID19ReportsToolStripMenuItem.Name = "COVID19ReportsToolStripMenuItem"
        Me.COVID19ReportsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.COVID19ReportsToolStripMenuItem.Text = "COVID-19 Reports"
        '
        'COVID19SupportToolStripMenuItem
        '
        Me.COVID19SupportToolStripMenuItem.Name = "COVID19SupportToolStripMenuItem"
        Me.COVID19SupportToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.COVID19SupportToolStripMenuItem.Text = "COVID-19 Support"
        '
        'COVID19SupplementaryClaimToolStripMenuItem
        '
        Me.COVID19SupplementaryClaimToolStripMenuItem.Name = "COVID19SupplementaryClaimToolStripMenuItem"
        Me.COVID19SupplementaryClaimToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.COVID19SupplementaryClaimToolStripMenuItem.Text = "COVID-19 Supplementary Claim"
        '
        'ECECOnlineSurveyToolStripMenuItem
        '
        Me.ECECOnlineSurveyToolStripMenuItem.Name = "ECECOnlineSurveyToolStripMenuItem"
        Me.ECECOnlineSurveyToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ECECOnlineSurveyToolStripMenuItem.Text = "ECEC Online Survey Answers"
        '
        'ECECContactDetailsToolStripMenuItem
        '
        Me.ECECContactDetailsToolStripMenuItem.Name = "ECECContactDetailsToolStripMenuItem"
        Me.ECECContactDetailsToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ECECContactDetailsToolStripMenuItem.Text = "ECEC Contact Details"
        '
        'GapFeeAuditReportsToolStripMenuItem
        '
        Me.GapFeeAuditReportsToolStripMenuItem.Name = "GapFeeAuditReportsToolStripMenuItem"
        Me.GapFeeAuditReportsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.GapFeeAuditReportsToolStripMenuItem.Text = "Gap Fee Audit Reports"
        '
        'tsbWaitingList
        '
        Me.tsbWaitingList.AutoSize = False
        Me.tsbWaitingList.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbWaitingList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WaitingListFamiliesToolStripMenuItem, Me.WaitingListChildrenToolStripMenuItem1, Me.WaitingListToolStripMenuItem})
        Me.tsbWaitingList.Image = My.Resources.Resources.WaitingList_T_PNG
        Me.tsbWaitingList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbWaitingList.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbWaitingList.Name = "tsbWaitingList"
        Me.tsbWaitingList.Size = New System.Drawing.Size(100, 67)
        Me.tsbWaitingList.Text = "Waiting List"
        Me.tsbWaitingList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbWaitingList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbWaitingList.ToolTipText = "Waiting List Options"
        '
        'WaitingListFamiliesToolStripMenuItem
        '
        Me.WaitingListFamiliesToolStripMenuItem.Name = "WaitingListFamiliesToolStripMenuItem"
        Me.WaitingListFamiliesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.WaitingListFamiliesToolStripMenuItem.Text = "Pending Families"
        '
        'WaitingListChildrenToolStripMenuItem1
        '
        Me.WaitingListChildrenToolStripMenuItem1.Name = "WaitingListChildrenToolStripMenuItem1"
        Me.WaitingListChildrenToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.WaitingListChildrenToolStripMenuItem1.Text = "Pending Children"
        '
        'WaitingListToolStripMenuItem
        '
        Me.WaitingListToolStripMenuItem.Name = "WaitingListToolStripMenuItem"
        Me.WaitingListToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.WaitingListToolStripMenuItem.Text = "Waiting List"
        '
        'tsbSettings1
        '
        Me.tsbSettings1.AutoSize = False
        Me.tsbSettings1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tsbSettings1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CentreDetailsToolStripMenuItem2, Me.DatabaseLocationToolStripMenuItem, Me.BuildDatabaseComponentsToolStripMenuItem, Me.ManageListToolStripMenuItem, Me.BackgroundColorToolStripMenuItem, Me.StatementMessageToolStripMenuItem, Me.MessageForFamilyPortalToolStripMenuItem, Me.ClassesSessionsToolStripMenuItem, Me.ClassificationCodesToolStripMenuItem, Me.MigrateToolStripMenuItem, Me.ThirdPartyDetailsToolStripMenuItem, Me.CentreDetailsToolStripMenuItem3, Me.FeeDetailsForMyChildToolStripMenuItem, Me.SystemMaintenanceToolStripMenuItem, Me.CustomRollSetupToolStripMenuItem, Me.UserDefaultsToolStripMenuItem, Me.CentreEmployeesToolStripMenuItem})
        Me.tsbSettings1.Image = My.Resources.Resources.Settings_T
        Me.tsbSettings1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbSettings1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSettings1.Name = "tsbSettings1"
        Me.tsbSettings1.Size = New System.Drawing.Size(100, 65)
        Me.tsbSettings1.Text = "Settings"
        Me.tsbSettings1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbSettings1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CentreDetailsToolStripMenuItem2
        '
        Me.CentreDetailsToolStripMenuItem2.Name = "CentreDetailsToolStripMenuItem2"
        Me.CentreDetailsToolStripMenuItem2.Size = New System.Drawing.Size(297, 22)
        Me.CentreDetailsToolStripMenuItem2.Text = "Centre Details"
        '
        'DatabaseLocationToolStripMenuItem
        '
        Me.DatabaseLocationToolStripMenuItem.Name = "DatabaseLocationToolStripMenuItem"
        Me.DatabaseLocationToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.DatabaseLocationToolStripMenuItem.Text = "Database Maintenance"
        '
        'BuildDatabaseComponentsToolStripMenuItem
        '
        Me.BuildDatabaseComponentsToolStripMenuItem.Name = "BuildDatabaseComponentsToolStripMenuItem"
        Me.BuildDatabaseComponentsToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.BuildDatabaseComponentsToolStripMenuItem.Text = "Build Database Components"
        Me.BuildDatabaseComponentsToolStripMenuItem.Visible = False
        '
        'ManageListToolStripMenuItem
        '
        Me.ManageListToolStripMenuItem.Name = "ManageListToolStripMenuItem"
        Me.ManageListToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ManageListToolStripMenuItem.Text = "Manage List"
        '
        'BackgroundColorToolStripMenuItem
        '
        Me.BackgroundColorToolStripMenuItem.Name = "BackgroundColorToolStripMenuItem"
        Me.BackgroundColorToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.BackgroundColorToolStripMenuItem.Text = "Background Color"
        '
        'StatementMessageToolStripMenuItem
        '
        Me.StatementMessageToolStripMenuItem.Name = "StatementMessageToolStripMenuItem"
        Me.StatementMessageToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.StatementMessageToolStripMenuItem.Text = "Mesaage for Family Statements"
        '
        'MessageForFamilyPortalToolStripMenuItem
        '
        Me.MessageForFamilyPortalToolStripMenuItem.Name = "MessageForFamilyPortalToolStripMenuItem"
        Me.MessageForFamilyPortalToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.MessageForFamilyPortalToolStripMenuItem.Text = "Message for Family Portal"
        '
        'ClassesSessionsToolStripMenuItem
        '
        Me.ClassesSessionsToolStripMenuItem.Name = "ClassesSessionsToolStripMenuItem"
        Me.ClassesSessionsToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ClassesSessionsToolStripMenuItem.Text = "Classes / Sessions"
        '
        'ClassificationCodesToolStripMenuItem
        '
        Me.ClassificationCodesToolStripMenuItem.Name = "ClassificationCodesToolStripMenuItem"
        Me.ClassificationCodesToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ClassificationCodesToolStripMenuItem.Text = "Classification Codes"
        '
        'MigrateToolStripMenuItem
        '
        Me.MigrateToolStripMenuItem.Name = "MigrateToolStripMenuItem"
        Me.MigrateToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.MigrateToolStripMenuItem.Text = "Migrate"
        Me.MigrateToolStripMenuItem.Visible = False
        '
        'ThirdPartyDetailsToolStripMenuItem
        '
        Me.ThirdPartyDetailsToolStripMenuItem.Name = "ThirdPartyDetailsToolStripMenuItem"
        Me.ThirdPartyDetailsToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ThirdPartyDetailsToolStripMenuItem.Text = "Third Party Details"
        '
        'CentreDetailsToolStripMenuItem3
        '
        Me.CentreDetailsToolStripMenuItem3.Name = "CentreDetailsToolStripMenuItem3"
        Me.CentreDetailsToolStripMenuItem3.Size = New System.Drawing.Size(297, 22)
        Me.CentreDetailsToolStripMenuItem3.Text = "Centre Details for CCMS Approval"
        Me.CentreDetailsToolStripMenuItem3.Visible = False
        '
        'FeeDetailsForMyChildToolStripMenuItem
        '
        Me.FeeDetailsForMyChildToolStripMenuItem.Name = "FeeDetailsForMyChildToolStripMenuItem"
        Me.FeeDetailsForMyChildToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.FeeDetailsForMyChildToolStripMenuItem.Text = "CCMS Fee Details for My Child Website"
        Me.FeeDetailsForMyChildToolStripMenuItem.Visible = False
        '
        'SystemMaintenanceToolStripMenuItem
        '
        Me.SystemMaintenanceToolStripMenuItem.Name = "SystemMaintenanceToolStripMenuItem"
        Me.SystemMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.SystemMaintenanceToolStripMenuItem.Text = "System Maintenance"
        Me.SystemMaintenanceToolStripMenuItem.Visible = False
        '
        'CustomRollSetupToolStripMenuItem
        '
        Me.CustomRollSetupToolStripMenuItem.Name = "CustomRollSetupToolStripMenuItem"
        Me.CustomRollSetupToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.CustomRollSetupToolStripMenuItem.Text = "Custom Roll Setup"
        '
        'UserDefaultsToolStripMenuItem
        '
        Me.UserDefaultsToolStripMenuItem.Name = "UserDefaultsToolStripMenuItem"
        Me.UserDefaultsToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.UserDefaultsToolStripMenuItem.Text = "User Defaults"
        '
        'CentreEmployeesToolStripMenuItem
        '
        Me.CentreEmployeesToolStripMenuItem.Name = "CentreEmployeesToolStripMenuItem"
        Me.CentreEmployeesToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.CentreEmployeesToolStripMenuItem.Text = "Centre Employees"
        '
        'tsbTools
        '
        Me.tsbTools.AutoSize = False
        Me.tsbTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GlobalUpdatesToolStripMenuItem1, Me.QueryEnrolmentToolStripMenuItem1, Me.FileCleanupToolStripMenuItem, Me.UpdateDatabaseToolStripMenuItem, Me.RemoveEziDebitFeesTempToolStripMenuItem, Me.TransportBookingsToolStripMenuItem, Me.RecycleBinToolStripMenuItem, Me.ClearDatabaseForNewOwnerToolStripMenuItem, Me.ExcursionsCCSToolStripMenuItem, Me.CheckVersionUpdateToolStripMenuItem, Me.AttendanceSignInOutToolStripMenuItem, Me.ThirdPartiesToolStripMenuItem, Me.OnlineRequestsToolStripMenuItem, Me.ExportDataTablesToolStripMenuItem, Me.NSWToolStripMenuItem, Me.QLDToolStripMenuItem1, Me.VICStateFundingToolStripMenuItem, Me.TestingProceduresToolStripMenuItem, Me.EarlyWorksIntegrationToolStripMenuItem})
        Me.tsbTools.Image = My.Resources.Resources.Tools_Orange
        Me.tsbTools.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbTools.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbTools.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbTools.Name = "tsbTools"
        Me.tsbTools.Size = New System.Drawing.Size(100, 62)
        Me.tsbTools.Text = "KM Tools"
        Me.tsbTools.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GlobalUpdatesToolStripMenuItem1
        '
        Me.GlobalUpdatesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GlobalAdditionalFessToolStripMenuItem, Me.GlobalExcursionsToolStripMenuItem, Me.GlobalSurchargesCCSToolStripMenuItem, Me.GlobalSurchargesPSToolStripMenuItem, Me.GlobalBookingsUpdateToolStripMenuItem1, Me.GlobalMarkAbsencesCCSToolStripMenuItem, Me.GlobalImmunisationResetToolStripMenuItem, Me.GlobalDeleteFamiliesToolStripMenuItem, Me.GlobalDeleteChildrenToolStripMenuItem, Me.AssignBayCodesToFamiliesToolStripMenuItem, Me.GlobalPaymentsByChildToolStripMenuItem, Me.GlobalQKFSOptionsToolStripMenuItem})
        Me.GlobalUpdatesToolStripMenuItem1.Name = "GlobalUpdatesToolStripMenuItem1"
        Me.GlobalUpdatesToolStripMenuItem1.Size = New System.Drawing.Size(252, 22)
        Me.GlobalUpdatesToolStripMenuItem1.Text = "Global Updates"
        '
        'GlobalAdditionalFessToolStripMenuItem
        '
        Me.GlobalAdditionalFessToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem1, Me.RemoveToolStripMenuItem1})
        Me.GlobalAdditionalFessToolStripMenuItem.Name = "GlobalAdditionalFessToolStripMenuItem"
        Me.GlobalAdditionalFessToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalAdditionalFessToolStripMenuItem.Text = "Global Additional Fess"
        '
        'AddToolStripMenuItem1
        '
        Me.AddToolStripMenuItem1.Name = "AddToolStripMenuItem1"
        Me.AddToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.AddToolStripMenuItem1.Text = "Add"
        '
        'RemoveToolStripMenuItem1
        '
        Me.RemoveToolStripMenuItem1.Name = "RemoveToolStripMenuItem1"
        Me.RemoveToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.RemoveToolStripMenuItem1.Text = "Remove"
        '
        'GlobalExcursionsToolStripMenuItem
        '
        Me.GlobalExcursionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GlobalExcursionsAddToolStripMenuItem, Me.GlobalExcursionsRemoveToolStripMenuItem})
        Me.GlobalExcursionsToolStripMenuItem.Name = "GlobalExcursionsToolStripMenuItem"
        Me.GlobalExcursionsToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalExcursionsToolStripMenuItem.Text = "Global Excursions"
        '
        'GlobalExcursionsAddToolStripMenuItem
        '
        Me.GlobalExcursionsAddToolStripMenuItem.Name = "GlobalExcursionsAddToolStripMenuItem"
        Me.GlobalExcursionsAddToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.GlobalExcursionsAddToolStripMenuItem.Text = "Add"
        '
        'GlobalExcursionsRemoveToolStripMenuItem
        '
        Me.GlobalExcursionsRemoveToolStripMenuItem.Name = "GlobalExcursionsRemoveToolStripMenuItem"
        Me.GlobalExcursionsRemoveToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.GlobalExcursionsRemoveToolStripMenuItem.Text = "Remove"
        '
        'GlobalSurchargesCCSToolStripMenuItem
        '
        Me.GlobalSurchargesCCSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.GlobalSurchargesCCSToolStripMenuItem.Name = "GlobalSurchargesCCSToolStripMenuItem"
        Me.GlobalSurchargesCCSToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalSurchargesCCSToolStripMenuItem.Text = "Global Surcharges"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'GlobalSurchargesPSToolStripMenuItem
        '
        Me.GlobalSurchargesPSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem2, Me.RemoveToolStripMenuItem2})
        Me.GlobalSurchargesPSToolStripMenuItem.Name = "GlobalSurchargesPSToolStripMenuItem"
        Me.GlobalSurchargesPSToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalSurchargesPSToolStripMenuItem.Text = "Global Surcharges PS"
        Me.GlobalSurchargesPSToolStripMenuItem.Visible = False
        '
        'AddToolStripMenuItem2
        '
        Me.AddToolStripMenuItem2.Name = "AddToolStripMenuItem2"
        Me.AddToolStripMenuItem2.Size = New System.Drawing.Size(121, 22)
        Me.AddToolStripMenuItem2.Text = "Add"
        '
        'RemoveToolStripMenuItem2
        '
        Me.RemoveToolStripMenuItem2.Name = "RemoveToolStripMenuItem2"
        Me.RemoveToolStripMenuItem2.Size = New System.Drawing.Size(121, 22)
        Me.RemoveToolStripMenuItem2.Text = "Remove"
        '
        'GlobalBookingsUpdateToolStripMenuItem1
        '
        Me.GlobalBookingsUpdateToolStripMenuItem1.Name = "GlobalBookingsUpdateToolStripMenuItem1"
        Me.GlobalBookingsUpdateToolStripMenuItem1.Size = New System.Drawing.Size(241, 22)
        Me.GlobalBookingsUpdateToolStripMenuItem1.Text = "Global Bookings Update"
        '
        'GlobalMarkAbsencesCCSToolStripMenuItem
        '
        Me.GlobalMarkAbsencesCCSToolStripMenuItem.Name = "GlobalMarkAbsencesCCSToolStripMenuItem"
        Me.GlobalMarkAbsencesCCSToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalMarkAbsencesCCSToolStripMenuItem.Text = "Global Mark Absences"
        '
        'GlobalImmunisationResetToolStripMenuItem
        '
        Me.GlobalImmunisationResetToolStripMenuItem.Name = "GlobalImmunisationResetToolStripMenuItem"
        Me.GlobalImmunisationResetToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalImmunisationResetToolStripMenuItem.Text = "Global Immunisation Reset"
        Me.GlobalImmunisationResetToolStripMenuItem.Visible = False
        '
        'GlobalDeleteFamiliesToolStripMenuItem
        '
        Me.GlobalDeleteFamiliesToolStripMenuItem.Name = "GlobalDeleteFamiliesToolStripMenuItem"
        Me.GlobalDeleteFamiliesToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalDeleteFamiliesToolStripMenuItem.Text = "Global Delete Families"
        '
        'GlobalDeleteChildrenToolStripMenuItem
        '
        Me.GlobalDeleteChildrenToolStripMenuItem.Name = "GlobalDeleteChildrenToolStripMenuItem"
        Me.GlobalDeleteChildrenToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalDeleteChildrenToolStripMenuItem.Text = "Global Delete Children"
        '
        'AssignBayCodesToFamiliesToolStripMenuItem
        '
        Me.AssignBayCodesToFamiliesToolStripMenuItem.Name = "AssignBayCodesToFamiliesToolStripMenuItem"
        Me.AssignBayCodesToFamiliesToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.AssignBayCodesToFamiliesToolStripMenuItem.Text = "Assign Bay Codes to Families"
        '
        'GlobalPaymentsByChildToolStripMenuItem
        '
        Me.GlobalPaymentsByChildToolStripMenuItem.Name = "GlobalPaymentsByChildToolStripMenuItem"
        Me.GlobalPaymentsByChildToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalPaymentsByChildToolStripMenuItem.Text = "Global Payments by Child"
        '
        'GlobalQKFSOptionsToolStripMenuItem
        '
        Me.GlobalQKFSOptionsToolStripMenuItem.Name = "GlobalQKFSOptionsToolStripMenuItem"
        Me.GlobalQKFSOptionsToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.GlobalQKFSOptionsToolStripMenuItem.Text = "Global QKFS Options"
        '
        'QueryEnrolmentToolStripMenuItem1
        '
        Me.QueryEnrolmentToolStripMenuItem1.Name = "QueryEnrolmentToolStripMenuItem1"
        Me.QueryEnrolmentToolStripMenuItem1.Size = New System.Drawing.Size(252, 22)
        Me.QueryEnrolmentToolStripMenuItem1.Text = "Query Enrolment"
        '
        'FileCleanupToolStripMenuItem
        '
        Me.FileCleanupToolStripMenuItem.Name = "FileCleanupToolStripMenuItem"
        Me.FileCleanupToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.FileCleanupToolStripMenuItem.Text = "File Cleanup"
        '
        'UpdateDatabaseToolStripMenuItem
        '
        Me.UpdateDatabaseToolStripMenuItem.Name = "UpdateDatabaseToolStripMenuItem"
        Me.UpdateDatabaseToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.UpdateDatabaseToolStripMenuItem.Text = "Update Database"
        '
        'RemoveEziDebitFeesTempToolStripMenuItem
        '
        Me.RemoveEziDebitFeesTempToolStripMenuItem.Name = "RemoveEziDebitFeesTempToolStripMenuItem"
        Me.RemoveEziDebitFeesTempToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.RemoveEziDebitFeesTempToolStripMenuItem.Text = "Remove EziDebit Fees - Temp"
        Me.RemoveEziDebitFeesTempToolStripMenuItem.Visible = False
        '
        'TransportBookingsToolStripMenuItem
        '
        Me.TransportBookingsToolStripMenuItem.Name = "TransportBookingsToolStripMenuItem"
        Me.TransportBookingsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.TransportBookingsToolStripMenuItem.Text = "Transport Bookings"
        '
        'RecycleBinToolStripMenuItem
        '
        Me.RecycleBinToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeletedFamiliesToolStripMenuItem, Me.DeletedChildrenToolStripMenuItem, Me.DeletedSessionsToolStripMenuItem, Me.DeletedClassificationsToolStripMenuItem, Me.DeletedStaffMembersToolStripMenuItem})
        Me.RecycleBinToolStripMenuItem.Name = "RecycleBinToolStripMenuItem"
        Me.RecycleBinToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.RecycleBinToolStripMenuItem.Text = "Recycle Bin"
        '
        'DeletedFamiliesToolStripMenuItem
        '
        Me.DeletedFamiliesToolStripMenuItem.Name = "DeletedFamiliesToolStripMenuItem"
        Me.DeletedFamiliesToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeletedFamiliesToolStripMenuItem.Text = "Deleted Families"
        '
        'DeletedChildrenToolStripMenuItem
        '
        Me.DeletedChildrenToolStripMenuItem.Name = "DeletedChildrenToolStripMenuItem"
        Me.DeletedChildrenToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeletedChildrenToolStripMenuItem.Text = "Deleted Children"
        '
        'DeletedSessionsToolStripMenuItem
        '
        Me.DeletedSessionsToolStripMenuItem.Name = "DeletedSessionsToolStripMenuItem"
        Me.DeletedSessionsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeletedSessionsToolStripMenuItem.Text = "Deleted Sessions"
        '
        'DeletedClassificationsToolStripMenuItem
        '
        Me.DeletedClassificationsToolStripMenuItem.Name = "DeletedClassificationsToolStripMenuItem"
        Me.DeletedClassificationsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeletedClassificationsToolStripMenuItem.Text = "Deleted Classifications"
        '
        'DeletedStaffMembersToolStripMenuItem
        '
        Me.DeletedStaffMembersToolStripMenuItem.Name = "DeletedStaffMembersToolStripMenuItem"
        Me.DeletedStaffMembersToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeletedStaffMembersToolStripMenuItem.Text = "Deleted Staff Members"
        '
        'ClearDatabaseForNewOwnerToolStripMenuItem
        '
        Me.ClearDatabaseForNewOwnerToolStripMenuItem.Name = "ClearDatabaseForNewOwnerToolStripMenuItem"
        Me.ClearDatabaseForNewOwnerToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ClearDatabaseForNewOwnerToolStripMenuItem.Text = "Clear Database for New Owner"
        Me.ClearDatabaseForNewOwnerToolStripMenuItem.Visible = False
        '
        'ExcursionsCCSToolStripMenuItem
        '
        Me.ExcursionsCCSToolStripMenuItem.Name = "ExcursionsCCSToolStripMenuItem"
        Me.ExcursionsCCSToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ExcursionsCCSToolStripMenuItem.Text = "Excursions by Child"
        '
        'CheckVersionUpdateToolStripMenuItem
        '
        Me.CheckVersionUpdateToolStripMenuItem.Name = "CheckVersionUpdateToolStripMenuItem"
        Me.CheckVersionUpdateToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.CheckVersionUpdateToolStripMenuItem.Text = "Check Version Update"
        '
        'AttendanceSignInOutToolStripMenuItem
        '
        Me.AttendanceSignInOutToolStripMenuItem.Name = "AttendanceSignInOutToolStripMenuItem"
        Me.AttendanceSignInOutToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.AttendanceSignInOutToolStripMenuItem.Text = "Attendance Sign In / Out"
        '
        'ThirdPartiesToolStripMenuItem
        '
        Me.ThirdPartiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThirdPartyPaymentsToolStripMenuItem, Me.ThirdPartyStatementsToolStripMenuItem})
        Me.ThirdPartiesToolStripMenuItem.Name = "ThirdPartiesToolStripMenuItem"
        Me.ThirdPartiesToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ThirdPartiesToolStripMenuItem.Text = "Third Parties"
        '
        'ThirdPartyPaymentsToolStripMenuItem
        '
        Me.ThirdPartyPaymentsToolStripMenuItem.Name = "ThirdPartyPaymentsToolStripMenuItem"
        Me.ThirdPartyPaymentsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ThirdPartyPaymentsToolStripMenuItem.Text = "Third Party Payments"
        '
        'ThirdPartyStatementsToolStripMenuItem
        '
        Me.ThirdPartyStatementsToolStripMenuItem.Name = "ThirdPartyStatementsToolStripMenuItem"
        Me.ThirdPartyStatementsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ThirdPartyStatementsToolStripMenuItem.Text = "Third Party Statements"
        '
        'OnlineRequestsToolStripMenuItem
        '
        Me.OnlineRequestsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadBookingToolStripMenuItem, Me.ManageBookingsToolStripMenuItem})
        Me.OnlineRequestsToolStripMenuItem.Name = "OnlineRequestsToolStripMenuItem"
        Me.OnlineRequestsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.OnlineRequestsToolStripMenuItem.Text = "Online Booking Requests"
        '
        'UploadBookingToolStripMenuItem
        '
        Me.UploadBookingToolStripMenuItem.Name = "UploadBookingToolStripMenuItem"
        Me.UploadBookingToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.UploadBookingToolStripMenuItem.Text = "Upload Booking"
        '
        'ManageBookingsToolStripMenuItem
        '
        Me.ManageBookingsToolStripMenuItem.Name = "ManageBookingsToolStripMenuItem"
        Me.ManageBookingsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ManageBookingsToolStripMenuItem.Text = "Manage Bookings"
        '
        'ExportDataTablesToolStripMenuItem
        '
        Me.ExportDataTablesToolStripMenuItem.Name = "ExportDataTablesToolStripMenuItem"
        Me.ExportDataTablesToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ExportDataTablesToolStripMenuItem.Text = "Export Data Tables"
        '
        'NSWToolStripMenuItem
        '
        Me.NSWToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NSWVouchersToolStripMenuItem})
        Me.NSWToolStripMenuItem.Name = "NSWToolStripMenuItem"
        Me.NSWToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.NSWToolStripMenuItem.Text = "NSW"
        '
        'NSWVouchersToolStripMenuItem
        '
        Me.NSWVouchersToolStripMenuItem.Name = "NSWVouchersToolStripMenuItem"
        Me.NSWVouchersToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.NSWVouchersToolStripMenuItem.Text = "NSW Vouchers"
        '
        'QLDToolStripMenuItem1
        '
        Me.QLDToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QKFSToolStripMenuItem, Me.QKFSAllocationToolStripMenuItem, Me.QKFSAquittalToolStripMenuItem, Me.QLDCensusToolStripMenuItem})
        Me.QLDToolStripMenuItem1.Name = "QLDToolStripMenuItem1"
        Me.QLDToolStripMenuItem1.Size = New System.Drawing.Size(252, 22)
        Me.QLDToolStripMenuItem1.Text = "QLD"
        '
        'QKFSToolStripMenuItem
        '
        Me.QKFSToolStripMenuItem.Name = "QKFSToolStripMenuItem"
        Me.QKFSToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.QKFSToolStripMenuItem.Text = "QKFS - Forecast"
        '
        'QKFSAllocationToolStripMenuItem
        '
        Me.QKFSAllocationToolStripMenuItem.Name = "QKFSAllocationToolStripMenuItem"
        Me.QKFSAllocationToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.QKFSAllocationToolStripMenuItem.Text = "QKFS - Allocation"
        '
        'QKFSAquittalToolStripMenuItem
        '
        Me.QKFSAquittalToolStripMenuItem.Name = "QKFSAquittalToolStripMenuItem"
        Me.QKFSAquittalToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.QKFSAquittalToolStripMenuItem.Text = "QKFS - Acquittal"
        '
        'QLDCensusToolStripMenuItem
        '
        Me.QLDCensusToolStripMenuItem.Name = "QLDCensusToolStripMenuItem"
        Me.QLDCensusToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.QLDCensusToolStripMenuItem.Text = "QLD Census"
        '
        'VICStateFundingToolStripMenuItem
        '
        Me.VICStateFundingToolStripMenuItem.Name = "VICStateFundingToolStripMenuItem"
        Me.VICStateFundingToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.VICStateFundingToolStripMenuItem.Text = "VIC State Funding"
        '
        'TestingProceduresToolStripMenuItem
        '
        Me.TestingProceduresToolStripMenuItem.Name = "TestingProceduresToolStripMenuItem"
        Me.TestingProceduresToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.TestingProceduresToolStripMenuItem.Text = "Testing Procedures"
        '
        'EarlyWorksIntegrationToolStripMenuItem
        '
        Me.EarlyWorksIntegrationToolStripMenuItem.Name = "EarlyWorksIntegrationToolStripMenuItem"
        Me.EarlyWorksIntegrationToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.EarlyWorksIntegrationToolStripMenuItem.Text = "Early Works Integration"
        Me.EarlyWorksIntegrationToolStripMenuItem.Visible = False
        '
        'tsbKiosk
        '
        Me.tsbKiosk.AutoSize = False
        Me.tsbKiosk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiKioskUpload, Me.tsmiKioskDownload, Me.tsmiKioskListBookings, Me.tsmiKioskReports, Me.tsmiKioskSettings, Me.miKioskSingleUpdate, Me.VisitorsBookToolStripMenuItem, Me.EmployeeTimesheetsStripMenuItem, Me.EmergencyListsToolStripMenuItem})
        Me.tsbKiosk.Image = My.Resources.Resources.KIOSK3
        Me.tsbKiosk.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbKiosk.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKiosk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKiosk.Name = "tsbKiosk"
        Me.tsbKiosk.Size = New System.Drawing.Size(82, 60)
        Me.tsbKiosk.Text = "KIOSK"
        Me.tsbKiosk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbKiosk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiKioskUpload
        '
        Me.tsmiKioskUpload.Name = "tsmiKioskUpload"
        Me.tsmiKioskUpload.Size = New System.Drawing.Size(199, 22)
        Me.tsmiKioskUpload.Text = "Upload Bookings"
        '
        'tsmiKioskDownload
        '
        Me.tsmiKioskDownload.Name = "tsmiKioskDownload"
        Me.tsmiKioskDownload.Size = New System.Drawing.Size(199, 22)
        Me.tsmiKioskDownload.Text = "Download Bookings"
        '
        'tsmiKioskListBookings
        '
        Me.tsmiKioskListBookings.Name = "tsmiKioskListBookings"
        Me.tsmiKioskListBookings.Size = New System.Drawing.Size(199, 22)
        Me.tsmiKioskListBookings.Text = "List Booking (Online)"
        '
        'tsmiKioskReports
        '
        Me.tsmiKioskReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttendanceReportToolStripMenuItem1, Me.WeeklyBookingToolStripMenuItem, Me.tsmiKioskReportSingleAttendance})
        Me.tsmiKioskReports.Name = "tsmiKioskReports"
        Me.tsmiKioskReports.Size = New System.Drawing.Size(199, 22)
        Me.tsmiKioskReports.Text = "Reports"
        '
        'AttendanceReportToolStripMenuItem1
        '
        Me.AttendanceReportToolStripMenuItem1.Name = "AttendanceReportToolStripMenuItem1"
        Me.AttendanceReportToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.AttendanceReportToolStripMenuItem1.Text = "Attendance Report"
        '
        'WeeklyBookingToolStripMenuItem
        '
        Me.WeeklyBookingToolStripMenuItem.Name = "WeeklyBookingToolStripMenuItem"
        Me.WeeklyBookingToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.WeeklyBookingToolStripMenuItem.Text = "Weekly Booking"
        '
        'tsmiKioskReportSingleAttendance
        '
        Me.tsmiKioskReportSingleAttendance.Name = "tsmiKioskReportSingleAttendance"
        Me.tsmiKioskReportSingleAttendance.Size = New System.Drawing.Size(210, 22)
        Me.tsmiKioskReportSingleAttendance.Text = "Single Child Attendance"
        '
        'tsmiKioskSettings
        '
        Me.tsmiKioskSettings.Name = "tsmiKioskSettings"
        Me.tsmiKioskSettings.Size = New System.Drawing.Size(199, 22)
        Me.tsmiKioskSettings.Text = "Kiosk Settings"
        Me.tsmiKioskSettings.Visible = False
        '
        'miKioskSingleUpdate
        '
        Me.miKioskSingleUpdate.Name = "miKioskSingleUpdate"
        Me.miKioskSingleUpdate.Size = New System.Drawing.Size(199, 22)
        Me.miKioskSingleUpdate.Text = "Single Update"
        Me.miKioskSingleUpdate.Visible = False
        '
        'VisitorsBookToolStripMenuItem
        '
        Me.VisitorsBookToolStripMenuItem.Name = "VisitorsBookToolStripMenuItem"
        Me.VisitorsBookToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.VisitorsBookToolStripMenuItem.Text = "Visitors Book"
        '
        'EmployeeTimesheetsStripMenuItem
        '
        Me.EmployeeTimesheetsStripMenuItem.Name = "EmployeeTimesheetsStripMenuItem"
        Me.EmployeeTimesheetsStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EmployeeTimesheetsStripMenuItem.Text = "Employee Timesheets"
        '
        'EmergencyListsToolStripMenuItem
        '
        Me.EmergencyListsToolStripMenuItem.Name = "EmergencyListsToolStripMenuItem"
        Me.EmergencyListsToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EmergencyListsToolStripMenuItem.Text = "Emergency Lists"
        '
        'tsEziPaymentsCCS_PreSchools
        '
        Me.tsEziPaymentsCCS_PreSchools.AutoSize = False
        Me.tsEziPaymentsCCS_PreSchools.BackColor = System.Drawing.Color.Transparent
        Me.tsEziPaymentsCCS_PreSchools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEziDebitCustomers_PreSchools, Me.tsmiEzidebitUploadCCS_PreSchools, Me.tsmiCCSEziDebitDownloadPayments_PreSchools, Me.tsmiRestoreEziDebitPayment_PreSchools})
        Me.tsEziPaymentsCCS_PreSchools.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsEziPaymentsCCS_PreSchools.Image = My.Resources.Resources.childcare_easypay_logo
        Me.tsEziPaymentsCCS_PreSchools.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsEziPaymentsCCS_PreSchools.Name = "tsEziPaymentsCCS_PreSchools"
        Me.tsEziPaymentsCCS_PreSchools.Size = New System.Drawing.Size(100, 65)
        Me.tsEziPaymentsCCS_PreSchools.Text = "Payments"
        Me.tsEziPaymentsCCS_PreSchools.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsEziPaymentsCCS_PreSchools.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiEziDebitCustomers_PreSchools
        '
        Me.tsmiEziDebitCustomers_PreSchools.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEziDebitCustomers_PreSchools.Name = "tsmiEziDebitCustomers_PreSchools"
        Me.tsmiEziDebitCustomers_PreSchools.Size = New System.Drawing.Size(301, 22)
        Me.tsmiEziDebitCustomers_PreSchools.Text = "Customers (New)"
        '
        'tsmiEzidebitUploadCCS_PreSchools
        '
        Me.tsmiEzidebitUploadCCS_PreSchools.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEzidebitUploadCCS_PreSchools.Name = "tsmiEzidebitUploadCCS_PreSchools"
        Me.tsmiEzidebitUploadCCS_PreSchools.Size = New System.Drawing.Size(301, 22)
        Me.tsmiEzidebitUploadCCS_PreSchools.Text = "Upload Payments (CCS Account)"
        '
        'tsmiCCSEziDebitDownloadPayments_PreSchools
        '
        Me.tsmiCCSEziDebitDownloadPayments_PreSchools.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiCCSEziDebitDownloadPayments_PreSchools.Name = "tsmiCCSEziDebitDownloadPayments_PreSchools"
        Me.tsmiCCSEziDebitDownloadPayments_PreSchools.Size = New System.Drawing.Size(301, 22)
        Me.tsmiCCSEziDebitDownloadPayments_PreSchools.Text = "Download Payments (CCS Account)"
        '
        'tsmiRestoreEziDebitPayment_PreSchools
        '
        Me.tsmiRestoreEziDebitPayment_PreSchools.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiRestoreEziDebitPayment_PreSchools.Name = "tsmiRestoreEziDebitPayment_PreSchools"
        Me.tsmiRestoreEziDebitPayment_PreSchools.Size = New System.Drawing.Size(301, 22)
        Me.tsmiRestoreEziDebitPayment_PreSchools.Text = "Restore Payments"
        '
        'tsbWebOptions
        '
        Me.tsbWebOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbWebOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KMOnlineToolStripMenuItem, Me.WebEnrolmentsToolStripMenuItem, Me.EnrolmentsOnlineViewToolStripMenuItem, Me.WebSettingsToolStripMenuItem})
        Me.tsbWebOptions.Image = CType(resources.GetObject("tsbWebOptions.Image"), System.Drawing.Image)
        Me.tsbWebOptions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbWebOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWebOptions.Name = "tsbWebOptions"
        Me.tsbWebOptions.Size = New System.Drawing.Size(61, 62)
        Me.tsbWebOptions.Text = "ToolStripDropDownButton3"
        '
        'KMOnlineToolStripMenuItem
        '
        Me.KMOnlineToolStripMenuItem.Name = "KMOnlineToolStripMenuItem"
        Me.KMOnlineToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.KMOnlineToolStripMenuItem.Text = "www.childcare-admin.example"
        '
        'WebEnrolmentsToolStripMenuItem
        '
        Me.WebEnrolmentsToolStripMenuItem.Name = "WebEnrolmentsToolStripMenuItem"
        Me.WebEnrolmentsToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.WebEnrolmentsToolStripMenuItem.Text = "www.family-signup.example"
        '
        'EnrolmentsOnlineViewToolStripMenuItem
        '
        Me.EnrolmentsOnlineViewToolStripMenuItem.Name = "EnrolmentsOnlineViewToolStripMenuItem"
        Me.EnrolmentsOnlineViewToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.EnrolmentsOnlineViewToolStripMenuItem.Text = "Enrolments Received From Parents"
        '
        'WebSettingsToolStripMenuItem
        '
        Me.WebSettingsToolStripMenuItem.Name = "WebSettingsToolStripMenuItem"
        Me.WebSettingsToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.WebSettingsToolStripMenuItem.Text = "Login Centre ID for Websites"
        Me.WebSettingsToolStripMenuItem.Visible = False
        '
        'tlsCCMS
        '
        Me.tlsCCMS.AutoSize = False
        Me.tlsCCMS.BackColor = System.Drawing.Color.DarkOrange
        Me.tlsCCMS.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsCCMS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsCCMS.ImageScalingSize = New System.Drawing.Size(8, 8)
        Me.tlsCCMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.tbsCCMSFunctions, Me.tsbEnrolments2, Me.ToolStripButtonCreateAttendance, Me.tsbVacancies, Me.tsbPayments, Me.tsbQueryAttendance, Me.ToolStripDropDownButton1, Me.tsEziPaymentsCCMS, Me.tsbCCMSOther})
        Me.tlsCCMS.Location = New System.Drawing.Point(0, 0)
        Me.tlsCCMS.Name = "tlsCCMS"
        Me.tlsCCMS.Size = New System.Drawing.Size(1354, 65)
        Me.tlsCCMS.TabIndex = 10
        Me.tlsCCMS.Text = "CCMS Functions"
        Me.tlsCCMS.Visible = False
        '
        'tbsCCMSFunctions
        '
        Me.tbsCCMSFunctions.AutoSize = False
        Me.tbsCCMSFunctions.BackColor = System.Drawing.Color.DarkOrange
        Me.tbsCCMSFunctions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbsCCMSFunctions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsCCMSFunctions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbsCCMSFunctions.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tbsCCMSFunctions.Name = "tbsCCMSFunctions"
        Me.tbsCCMSFunctions.Size = New System.Drawing.Size(100, 65)
        Me.tbsCCMSFunctions.Text = "CCMS"
        Me.tbsCCMSFunctions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonCreateAttendance
        '
        Me.ToolStripButtonCreateAttendance.AutoSize = False
        Me.ToolStripButtonCreateAttendance.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonCreateAttendance.Image = My.Resources.Resources.Attendances_T_PNG
        Me.ToolStripButtonCreateAttendance.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonCreateAttendance.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonCreateAttendance.Name = "ToolStripButtonCreateAttendance"
        Me.ToolStripButtonCreateAttendance.Size = New System.Drawing.Size(100, 65)
        Me.ToolStripButtonCreateAttendance.Text = "Upload Atten"
        Me.ToolStripButtonCreateAttendance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButtonCreateAttendance.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsbVacancies
        '
        Me.tsbVacancies.AutoSize = False
        Me.tsbVacancies.BackColor = System.Drawing.Color.DarkOrange
        Me.tsbVacancies.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbVacancies.Enabled = False
        Me.tsbVacancies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsbVacancies.Image = My.Resources.Resources.Vacancies_PNG_Transparent2
        Me.tsbVacancies.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbVacancies.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbVacancies.ImageTransparentColor = System.Drawing.Color.DarkOrange
        Me.tsbVacancies.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbVacancies.Name = "tsbVacancies"
        Me.tsbVacancies.Size = New System.Drawing.Size(100, 65)
        Me.tsbVacancies.Text = "Vacancies"
        Me.tsbVacancies.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbVacancies.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsbPayments
        '
        Me.tsbPayments.AutoSize = False
        Me.tsbPayments.BackColor = System.Drawing.Color.Transparent
        Me.tsbPayments.Image = CType(resources.GetObject("tsbPayments.Image"), System.Drawing.Image)
        Me.tsbPayments.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPayments.ImageTransparentColor = System.Drawing.Color.DarkOrange
        Me.tsbPayments.Name = "tsbPayments"
        Me.tsbPayments.Size = New System.Drawing.Size(100, 65)
        Me.tsbPayments.Text = "Payments"
        Me.tsbPayments.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbPayments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsbQueryAttendance
        '
        Me.tsbQueryAttendance.AutoSize = False
        Me.tsbQueryAttendance.BackColor = System.Drawing.Color.DarkOrange
        Me.tsbQueryAttendance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbQueryAttendance.Image = My.Resources.Resources.Query_T_PNG
        Me.tsbQueryAttendance.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbQueryAttendance.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbQueryAttendance.Name = "tsbQueryAttendance"
        Me.tsbQueryAttendance.Size = New System.Drawing.Size(100, 65)
        Me.tsbQueryAttendance.Text = "Query Atten"
        Me.tsbQueryAttendance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbQueryAttendance.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.AutoSize = False
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.Color.DarkOrange
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnrolmentsToolStripMenuItem, Me.ToolStripMenuItem1, Me.CCMSRemittanceToolStripMenuItem, Me.CCMSSessionTypesToolStripMenuItem, Me.ISSCasePaymentToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Reports_CCMS_T_PNG
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(100, 65)
        Me.ToolStripDropDownButton1.Text = "CCMS Reports"
        Me.ToolStripDropDownButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'EnrolmentsToolStripMenuItem
        '
        Me.EnrolmentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CCMSEnrolmentsToolStripMenuItem1, Me.ContactDetailsToolStripMenuItem})
        Me.EnrolmentsToolStripMenuItem.Name = "EnrolmentsToolStripMenuItem"
        Me.EnrolmentsToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.EnrolmentsToolStripMenuItem.Text = "CCMS Enrolments"
        '
        'CCMSEnrolmentsToolStripMenuItem1
        '
        Me.CCMSEnrolmentsToolStripMenuItem1.Name = "CCMSEnrolmentsToolStripMenuItem1"
        Me.CCMSEnrolmentsToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.CCMSEnrolmentsToolStripMenuItem1.Text = "Government Details"
        '
        'ContactDetailsToolStripMenuItem
        '
        Me.ContactDetailsToolStripMenuItem.Name = "ContactDetailsToolStripMenuItem"
        Me.ContactDetailsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ContactDetailsToolStripMenuItem.Text = "Contact Details"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FeeReliefToolStripMenuItem, Me.EnrolmentAdvanceToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem1.Text = "CCMS Payments"
        '
        'FeeReliefToolStripMenuItem
        '
        Me.FeeReliefToolStripMenuItem.Name = "FeeReliefToolStripMenuItem"
        Me.FeeReliefToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.FeeReliefToolStripMenuItem.Text = "Fee Relief"
        '
        'EnrolmentAdvanceToolStripMenuItem
        '
        Me.EnrolmentAdvanceToolStripMenuItem.Name = "EnrolmentAdvanceToolStripMenuItem"
        Me.EnrolmentAdvanceToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EnrolmentAdvanceToolStripMenuItem.Text = "Enrolment Advance"
        '
        'CCMSRemittanceToolStripMenuItem
        '
        Me.CCMSRemittanceToolStripMenuItem.Name = "CCMSRemittanceToolStripMenuItem"
        Me.CCMSRemittanceToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CCMSRemittanceToolStripMenuItem.Text = "CCMS Remittance"
        '
        'CCMSSessionTypesToolStripMenuItem
        '
        Me.CCMSSessionTypesToolStripMenuItem.Name = "CCMSSessionTypesToolStripMenuItem"
        Me.CCMSSessionTypesToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CCMSSessionTypesToolStripMenuItem.Text = "CCMS Session Types"
        '
        'ISSCasePaymentToolStripMenuItem
        '
        Me.ISSCasePaymentToolStripMenuItem.Name = "ISSCasePaymentToolStripMenuItem"
        Me.ISSCasePaymentToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ISSCasePaymentToolStripMenuItem.Text = "ISS Case Payment"
        '
        'tsEziPaymentsCCMS
        '
        Me.tsEziPaymentsCCMS.AutoSize = False
        Me.tsEziPaymentsCCMS.BackColor = System.Drawing.Color.DarkOrange
        Me.tsEziPaymentsCCMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UploadPaymentsToolStripMenuItem, Me.DownloadPaymentsToolStripMenuItem, Me.CustomersToolStripMenuItem, Me.EziPaymentReportToolStripMenuItem, Me.CCExpiryCheckerToolStripMenuItem})
        Me.tsEziPaymentsCCMS.Image = CType(resources.GetObject("tsEziPaymentsCCMS.Image"), System.Drawing.Image)
        Me.tsEziPaymentsCCMS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsEziPaymentsCCMS.Name = "tsEziPaymentsCCMS"
        Me.tsEziPaymentsCCMS.Size = New System.Drawing.Size(100, 65)
        Me.tsEziPaymentsCCMS.Text = "EziDebit CCMS"
        Me.tsEziPaymentsCCMS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsEziPaymentsCCMS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'UploadPaymentsToolStripMenuItem
        '
        Me.UploadPaymentsToolStripMenuItem.Name = "UploadPaymentsToolStripMenuItem"
        Me.UploadPaymentsToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.UploadPaymentsToolStripMenuItem.Text = "Upload Payments (CCMS Account)"
        '
        'DownloadPaymentsToolStripMenuItem
        '
        Me.DownloadPaymentsToolStripMenuItem.Name = "DownloadPaymentsToolStripMenuItem"
        Me.DownloadPaymentsToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.DownloadPaymentsToolStripMenuItem.Text = "Download Payments (CCMS Account)"
        '
        'CustomersToolStripMenuItem
        '
        Me.CustomersToolStripMenuItem.Name = "CustomersToolStripMenuItem"
        Me.CustomersToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.CustomersToolStripMenuItem.Text = "Customers"
        Me.CustomersToolStripMenuItem.Visible = False
        '
        'EziPaymentReportToolStripMenuItem
        '
        Me.EziPaymentReportToolStripMenuItem.Name = "EziPaymentReportToolStripMenuItem"
        Me.EziPaymentReportToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.EziPaymentReportToolStripMenuItem.Text = "Report"
        '
        'CCExpiryCheckerToolStripMenuItem
        '
        Me.CCExpiryCheckerToolStripMenuItem.Name = "CCExpiryCheckerToolStripMenuItem"
        Me.CCExpiryCheckerToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.CCExpiryCheckerToolStripMenuItem.Text = "CC Expiry Checker"
        '
        'tsbCCMSOther
        '
        Me.tsbCCMSOther.AutoSize = False
        Me.tsbCCMSOther.BackColor = System.Drawing.Color.DarkOrange
        Me.tsbCCMSOther.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCCBEstimator, Me.tsbEntitlementAdjustments, Me.tsbMessages})
        Me.tsbCCMSOther.Image = My.Resources.Resources.Tools_Blue
        Me.tsbCCMSOther.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCCMSOther.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbCCMSOther.Name = "tsbCCMSOther"
        Me.tsbCCMSOther.Size = New System.Drawing.Size(100, 65)
        Me.tsbCCMSOther.Text = "CCMS Tools"
        Me.tsbCCMSOther.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsbCCBEstimator
        '
        Me.tsbCCBEstimator.BackColor = System.Drawing.Color.Transparent
        Me.tsbCCBEstimator.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCCBEstimator.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCCBEstimator.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbCCBEstimator.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCCBEstimator.Name = "tsbCCBEstimator"
        Me.tsbCCBEstimator.Size = New System.Drawing.Size(95, 17)
        Me.tsbCCBEstimator.Text = "CCB Estimator"
        Me.tsbCCBEstimator.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCCBEstimator.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsbEntitlementAdjustments
        '
        Me.tsbEntitlementAdjustments.BackColor = System.Drawing.Color.Transparent
        Me.tsbEntitlementAdjustments.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateEntitlementAdjustmentToolStripMenuItem, Me.QueryEntitlementAdjustmentsToolStripMenuItem})
        Me.tsbEntitlementAdjustments.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEntitlementAdjustments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEntitlementAdjustments.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbEntitlementAdjustments.Name = "tsbEntitlementAdjustments"
        Me.tsbEntitlementAdjustments.Size = New System.Drawing.Size(159, 17)
        Me.tsbEntitlementAdjustments.Text = "Entitlement Adjustments"
        Me.tsbEntitlementAdjustments.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbEntitlementAdjustments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.tsbEntitlementAdjustments.ToolTipText = "Entitlement Adjustments"
        '
        'CreateEntitlementAdjustmentToolStripMenuItem
        '
        Me.CreateEntitlementAdjustmentToolStripMenuItem.Name = "CreateEntitlementAdjustmentToolStripMenuItem"
        Me.CreateEntitlementAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.CreateEntitlementAdjustmentToolStripMenuItem.Text = "Create Entitlement Adjustment"
        '
        'QueryEntitlementAdjustmentsToolStripMenuItem
        '
        Me.QueryEntitlementAdjustmentsToolStripMenuItem.Name = "QueryEntitlementAdjustmentsToolStripMenuItem"
        Me.QueryEntitlementAdjustmentsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.QueryEntitlementAdjustmentsToolStripMenuItem.Text = "Query Entitlement Adjustments"
        '
        'tsbMessages
        '
        Me.tsbMessages.BackColor = System.Drawing.Color.Transparent
        Me.tsbMessages.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMessages.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMessages.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbMessages.Name = "tsbMessages"
        Me.tsbMessages.Size = New System.Drawing.Size(66, 17)
        Me.tsbMessages.Text = "Messages"
        Me.tsbMessages.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbMessages.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiEzidebitUploadCCS
        '
        Me.tsmiEzidebitUploadCCS.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEzidebitUploadCCS.Name = "tsmiEzidebitUploadCCS"
        Me.tsmiEzidebitUploadCCS.Size = New System.Drawing.Size(301, 22)
        Me.tsmiEzidebitUploadCCS.Text = "Upload Payments (CCS Account)"
        '
        'tsmiCCSEziDebitDownloadPayments
        '
        Me.tsmiCCSEziDebitDownloadPayments.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiCCSEziDebitDownloadPayments.Name = "tsmiCCSEziDebitDownloadPayments"
        Me.tsmiCCSEziDebitDownloadPayments.Size = New System.Drawing.Size(301, 22)
        Me.tsmiCCSEziDebitDownloadPayments.Text = "Download Payments (CCS Account)"
        '
        'tsmiRestoreEziDebitPayment
        '
        Me.tsmiRestoreEziDebitPayment.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiRestoreEziDebitPayment.Name = "tsmiRestoreEziDebitPayment"
        Me.tsmiRestoreEziDebitPayment.Size = New System.Drawing.Size(301, 22)
        Me.tsmiRestoreEziDebitPayment.Text = "Restore Payments"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(298, 6)
        '
        'SetDatabaseLocationToolStripMenuItem
        '
        Me.SetDatabaseLocationToolStripMenuItem.Name = "SetDatabaseLocationToolStripMenuItem"
        Me.SetDatabaseLocationToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SetDatabaseLocationToolStripMenuItem.Text = "Set Database Location"
        '
        'TestFormToolStripMenuItem
        '
        Me.TestFormToolStripMenuItem.Name = "TestFormToolStripMenuItem"
        Me.TestFormToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TestFormToolStripMenuItem.Text = "Test Form"
        '
        'CentreDetailsToolStripMenuItem
        '
        Me.CentreDetailsToolStripMenuItem.Name = "CentreDetailsToolStripMenuItem"
        Me.CentreDetailsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CentreDetailsToolStripMenuItem.Text = "Centre Details"
        '
        'tlsCCS
        '
        Me.tlsCCS.AutoSize = False
        Me.tlsCCS.BackColor = System.Drawing.Color.YellowGreen
        Me.tlsCCS.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsCCS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsCCS.ImageScalingSize = New System.Drawing.Size(8, 8)
        Me.tlsCCS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.tbsCCITSFunctions, Me.tsbCCSEnrolments, Me.tsbCCSAttendances, Me.tsbCCSVacancies, Me.tsbtnPayments, Me.tbsCCSQueryAttendances, Me.ToolStripDropDownButtonCCSTools, Me.ToolStripDropDownButton2, Me.tsbAccountManager, Me.tsEziPaymentsCCS, Me.tsbKindyHubDropDown, Me.tsbQGrants, Me.tsbNSWStartStrong, Me.ToolStripButton2, Me.tspEarlyWorksDropDown})
        Me.tlsCCS.Location = New System.Drawing.Point(0, 65)
        Me.tlsCCS.Name = "tlsCCS"
        Me.tlsCCS.Size = New System.Drawing.Size(1445, 65)
        Me.tlsCCS.TabIndex = 12
        Me.tlsCCS.Text = "  CCS   Functions"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 65)
        '
        'tbsCCITSFunctions
        '
        Me.tbsCCITSFunctions.AutoSize = False
        Me.tbsCCITSFunctions.BackColor = System.Drawing.Color.YellowGreen
        Me.tbsCCITSFunctions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbsCCITSFunctions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsCCITSFunctions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbsCCITSFunctions.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tbsCCITSFunctions.Name = "tbsCCITSFunctions"
        Me.tbsCCITSFunctions.Size = New System.Drawing.Size(100, 65)
        Me.tbsCCITSFunctions.Text = "CCS"
        Me.tbsCCITSFunctions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCCSEnrolments
        '
        Me.tsbCCSEnrolments.AutoSize = False
        Me.tsbCCSEnrolments.BackColor = System.Drawing.Color.YellowGreen
        Me.tsbCCSEnrolments.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbsCCSEnrolmentsNew, Me.PrintCWAFormsToolStripMenuItem, Me.tsmiEnrolmentEntitlements, Me.tsmiChildWellbeing, Me.tsmiInclusionSupport, Me.SubsidyEntitlementStatementToolStripMenuItem, Me.EntitlementQueriesToolStripMenuItem})
        Me.tsbCCSEnrolments.Image = My.Resources.Resources.Enrolments_T_PNG
        Me.tsbCCSEnrolments.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbCCSEnrolments.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCCSEnrolments.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCCSEnrolments.Name = "tsbCCSEnrolments"
        Me.tsbCCSEnrolments.Size = New System.Drawing.Size(100, 65)
        Me.tsbCCSEnrolments.Text = "Enrolments"
        Me.tsbCCSEnrolments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.tsbCCSEnrolments.ToolTipText = "Enrolments"
        '
        'tbsCCSEnrolmentsNew
        '
        Me.tbsCCSEnrolmentsNew.Name = "tbsCCSEnrolmentsNew"
        Me.tbsCCSEnrolmentsNew.Size = New System.Drawing.Size(250, 22)
        Me.tbsCCSEnrolmentsNew.Text = "Enrolments Details"
        '
        'PrintCWAFormsToolStripMenuItem
        '
        Me.PrintCWAFormsToolStripMenuItem.Name = "PrintCWAFormsToolStripMenuItem"
        Me.PrintCWAFormsToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.PrintCWAFormsToolStripMenuItem.Text = "Print CWA Forms"
        '
        'tsmiEnrolmentEntitlements
        '
        Me.tsmiEnrolmentEntitlements.Name = "tsmiEnrolmentEntitlements"
        Me.tsmiEnrolmentEntitlements.Size = New System.Drawing.Size(250, 22)
        Me.tsmiEnrolmentEntitlements.Text = "Entitlements"
        '
        'tsmiChildWellbeing
        '
        Me.tsmiChildWellbeing.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCWBReadPercentage, Me.tsmiCWBCertificates, Me.DeterminationToolStripMenuItem})
        Me.tsmiChildWellbeing.Name = "tsmiChildWellbeing"
        Me.tsmiChildWellbeing.Size = New System.Drawing.Size(250, 22)
        Me.tsmiChildWellbeing.Text = "ACCS Child Wellbeing"
        '
        'tsmiCWBReadPercentage
        '
        Me.tsmiCWBReadPercentage.Name = "tsmiCWBReadPercentage"
        Me.tsmiCWBReadPercentage.Size = New System.Drawing.Size(171, 22)
        Me.tsmiCWBReadPercentage.Text = "Read Percentage"
        '
        'tsmiCWBCertificates
        '
        Me.tsmiCWBCertificates.Name = "tsmiCWBCertificates"
        Me.tsmiCWBCertificates.Size = New System.Drawing.Size(171, 22)
        Me.tsmiCWBCertificates.Text = "Certificates"
        '
        'DeterminationToolStripMenuItem
        '
        Me.DeterminationToolStripMenuItem.Name = "DeterminationToolStripMenuItem"
        Me.DeterminationToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.DeterminationToolStripMenuItem.Text = "Determinations"
        '
        'tsmiInclusionSupport
        '
        Me.tsmiInclusionSupport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCheckCCMSISCases, Me.tsmiCreateInclusionSupport, Me.tsmiISQuery, Me.tsmiISSViewer})
        Me.tsmiInclusionSupport.Name = "tsmiInclusionSupport"
        Me.tsmiInclusionSupport.Size = New System.Drawing.Size(250, 22)
        Me.tsmiInclusionSupport.Text = "Inclusion Support"
        '
        'tsmiCheckCCMSISCases
        '
        Me.tsmiCheckCCMSISCases.Name = "tsmiCheckCCMSISCases"
        Me.tsmiCheckCCMSISCases.Size = New System.Drawing.Size(193, 22)
        Me.tsmiCheckCCMSISCases.Text = "1. Validate IS Hours"
        '
        'tsmiCreateInclusionSupport
        '
        Me.tsmiCreateInclusionSupport.Name = "tsmiCreateInclusionSupport"
        Me.tsmiCreateInclusionSupport.Size = New System.Drawing.Size(193, 22)
        Me.tsmiCreateInclusionSupport.Text = "2. Upload IS Hours"
        '
        'tsmiISQuery
        '
        Me.tsmiISQuery.Name = "tsmiISQuery"
        Me.tsmiISQuery.Size = New System.Drawing.Size(193, 22)
        Me.tsmiISQuery.Text = "Query an IS Claim"
        '
        'tsmiISSViewer
        '
        Me.tsmiISSViewer.Name = "tsmiISSViewer"
        Me.tsmiISSViewer.Size = New System.Drawing.Size(193, 22)
        Me.tsmiISSViewer.Text = "View All IS Case IDs"
        '
        'SubsidyEntitlementStatementToolStripMenuItem
        '
        Me.SubsidyEntitlementStatementToolStripMenuItem.Name = "SubsidyEntitlementStatementToolStripMenuItem"
        Me.SubsidyEntitlementStatementToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.SubsidyEntitlementStatementToolStripMenuItem.Text = "Subsidy Entitlement Statement"
        '
        'EntitlementQueriesToolStripMenuItem
        '
        Me.EntitlementQueriesToolStripMenuItem.Name = "EntitlementQueriesToolStripMenuItem"
        Me.EntitlementQueriesToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.EntitlementQueriesToolStripMenuItem.Text = "Entitlement Queries"
        '
        'tsbCCSAttendances
        '
        Me.tsbCCSAttendances.AutoSize = False
        Me.tsbCCSAttendances.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttendanceValidation, Me.tsmiUploadAttendances})
        Me.tsbCCSAttendances.Image = My.Resources.Resources.Attendances_T_PNG
        Me.tsbCCSAttendances.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbCCSAttendances.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCCSAttendances.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsbCCSAttendances.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCCSAttendances.Name = "tsbCCSAttendances"
        Me.tsbCCSAttendances.Size = New System.Drawing.Size(100, 65)
        Me.tsbCCSAttendances.Text = "Attendances"
        Me.tsbCCSAttendances.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiAttendanceValidation
        '
        Me.tsmiAttendanceValidation.Name = "tsmiAttendanceValidation"
        Me.tsmiAttendanceValidation.Size = New System.Drawing.Size(208, 22)
        Me.tsmiAttendanceValidation.Text = "1. Validate Attendances"
        '
        'tsmiUploadAttendances
        '
        Me.tsmiUploadAttendances.Name = "tsmiUploadAttendances"
        Me.tsmiUploadAttendances.Size = New System.Drawing.Size(208, 22)
        Me.tsmiUploadAttendances.Text = "2. Upload Attendances"
        '
        'tsbCCSVacancies
        '
        Me.tsbCCSVacancies.AutoSize = False
        Me.tsbCCSVacancies.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVacancies, Me.tsmiOperationalDetails})
        Me.tsbCCSVacancies.Image = My.Resources.Resources.Vacancies_PNG_Transparent2
        Me.tsbCCSVacancies.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbCCSVacancies.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCCSVacancies.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCCSVacancies.Name = "tsbCCSVacancies"
        Me.tsbCCSVacancies.Size = New System.Drawing.Size(100, 65)
        Me.tsbCCSVacancies.Text = "Vacancies"
        Me.tsbCCSVacancies.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiVacancies
        '
        Me.tsmiVacancies.Name = "tsmiVacancies"
        Me.tsmiVacancies.Size = New System.Drawing.Size(232, 22)
        Me.tsmiVacancies.Text = "Upload Vacancies"
        '
        'tsmiOperationalDetails
        '
        Me.tsmiOperationalDetails.Name = "tsmiOperationalDetails"
        Me.tsmiOperationalDetails.Size = New System.Drawing.Size(232, 22)
        Me.tsmiOperationalDetails.Text = "Fee and Operational Details"
        '
        'tsbtnPayments
        '
        Me.tsbtnPayments.AutoSize = False
        Me.tsbtnPayments.Image = My.Resources.Resources.Payments_T
        Me.tsbtnPayments.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnPayments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPayments.Name = "tsbtnPayments"
        Me.tsbtnPayments.Size = New System.Drawing.Size(100, 62)
        Me.tsbtnPayments.Text = "CCS Payments"
        Me.tsbtnPayments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tbsCCSQueryAttendances
        '
        Me.tbsCCSQueryAttendances.AutoSize = False
        Me.tbsCCSQueryAttendances.BackColor = System.Drawing.Color.YellowGreen
        Me.tbsCCSQueryAttendances.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbsCCSQueryAttendances.Image = My.Resources.Resources.Query_T_PNG
        Me.tbsCCSQueryAttendances.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbsCCSQueryAttendances.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tbsCCSQueryAttendances.Name = "tbsCCSQueryAttendances"
        Me.tbsCCSQueryAttendances.Size = New System.Drawing.Size(100, 65)
        Me.tbsCCSQueryAttendances.Text = "Query Atten"
        Me.tbsCCSQueryAttendances.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbsCCSQueryAttendances.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripDropDownButtonCCSTools
        '
        Me.ToolStripDropDownButtonCCSTools.AutoSize = False
        Me.ToolStripDropDownButtonCCSTools.BackColor = System.Drawing.Color.YellowGreen
        Me.ToolStripDropDownButtonCCSTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CCSEstimatorToolStripMenuItem, Me.CCSTransitionToolStripMenuItem, Me.tsmiReturnFeeReduction, Me.tsmiCCMS, Me.tsmiDebtManagement, Me.RemoveEstimateAmountsToolStripMenuItem, Me.MigrationToolsToolStripMenuItem, Me.EnrolmentsToolStripMenuItem1, Me.SyncSessionSubsidiesToolStripMenuItem, Me.CCSReconciliationToolStripMenuItem})
        Me.ToolStripDropDownButtonCCSTools.Image = My.Resources.Resources.Tools_Blue
        Me.ToolStripDropDownButtonCCSTools.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButtonCCSTools.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripDropDownButtonCCSTools.Name = "ToolStripDropDownButtonCCSTools"
        Me.ToolStripDropDownButtonCCSTools.Size = New System.Drawing.Size(100, 65)
        Me.ToolStripDropDownButtonCCSTools.Text = "CCS Tools"
        Me.ToolStripDropDownButtonCCSTools.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'CCSEstimatorToolStripMenuItem
        '
        Me.CCSEstimatorToolStripMenuItem.Name = "CCSEstimatorToolStripMenuItem"
        Me.CCSEstimatorToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.CCSEstimatorToolStripMenuItem.Text = "CCS Estimator"
        '
        'CCSTransitionToolStripMenuItem
        '
        Me.CCSTransitionToolStripMenuItem.Name = "CCSTransitionToolStripMenuItem"
        Me.CCSTransitionToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.CCSTransitionToolStripMenuItem.Text = "CCS Transition"
        '
        'tsmiReturnFeeReduction
        '
        Me.tsmiReturnFeeReduction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFeeReductionList})
        Me.tsmiReturnFeeReduction.Name = "tsmiReturnFeeReduction"
        Me.tsmiReturnFeeReduction.Size = New System.Drawing.Size(228, 22)
        Me.tsmiReturnFeeReduction.Text = "Return Fee Reduction"
        '
        'tsmiFeeReductionList
        '
        Me.tsmiFeeReductionList.Name = "tsmiFeeReductionList"
        Me.tsmiFeeReductionList.Size = New System.Drawing.Size(145, 22)
        Me.tsmiFeeReductionList.Text = "List / Cancel"
        '
        'tsmiCCMS
        '
        Me.tsmiCCMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRetrieveMessagesv2, Me.tsmiISSQueryInnovativeSolutions, Me.tsmiCCMSRemittances})
        Me.tsmiCCMS.Name = "tsmiCCMS"
        Me.tsmiCCMS.Size = New System.Drawing.Size(228, 22)
        Me.tsmiCCMS.Text = "CCMS"
        Me.tsmiCCMS.Visible = False
        '
        'tsmiRetrieveMessagesv2
        '
        Me.tsmiRetrieveMessagesv2.Name = "tsmiRetrieveMessagesv2"
        Me.tsmiRetrieveMessagesv2.Size = New System.Drawing.Size(230, 22)
        Me.tsmiRetrieveMessagesv2.Text = "Retrieve Messages"
        '
        'tsmiISSQueryInnovativeSolutions
        '
        Me.tsmiISSQueryInnovativeSolutions.Name = "tsmiISSQueryInnovativeSolutions"
        Me.tsmiISSQueryInnovativeSolutions.Size = New System.Drawing.Size(230, 22)
        Me.tsmiISSQueryInnovativeSolutions.Text = "Query Innovative Solutions"
        '
        'tsmiCCMSRemittances
        '
        Me.tsmiCCMSRemittances.Name = "tsmiCCMSRemittances"
        Me.tsmiCCMSRemittances.Size = New System.Drawing.Size(230, 22)
        Me.tsmiCCMSRemittances.Text = "Query Remittances"
        '
        'tsmiDebtManagement
        '
        Me.tsmiDebtManagement.Name = "tsmiDebtManagement"
        Me.tsmiDebtManagement.Size = New System.Drawing.Size(228, 22)
        Me.tsmiDebtManagement.Text = "Debt Management"
        '
        'RemoveEstimateAmountsToolStripMenuItem
        '
        Me.RemoveEstimateAmountsToolStripMenuItem.Name = "RemoveEstimateAmountsToolStripMenuItem"
        Me.RemoveEstimateAmountsToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.RemoveEstimateAmountsToolStripMenuItem.Text = "Remove Estimate Amounts"
        '
        'MigrationToolsToolStripMenuItem
        '
        Me.MigrationToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SessionReportImporterToolStripMenuItem})
        Me.MigrationToolsToolStripMenuItem.Name = "MigrationToolsToolStripMenuItem"
        Me.MigrationToolsToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.MigrationToolsToolStripMenuItem.Text = "Migration Tools"
        '
        'SessionReportImporterToolStripMenuItem
        '
        Me.SessionReportImporterToolStripMenuItem.Name = "SessionReportImporterToolStripMenuItem"
        Me.SessionReportImporterToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SessionReportImporterToolStripMenuItem.Text = "Session Report Importer"
        '
        'EnrolmentsToolStripMenuItem1
        '
        Me.EnrolmentsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BulkSessionCostUpdateToolStripMenuItem})
        Me.EnrolmentsToolStripMenuItem1.Name = "EnrolmentsToolStripMenuItem1"
        Me.EnrolmentsToolStripMenuItem1.Size = New System.Drawing.Size(228, 22)
        Me.EnrolmentsToolStripMenuItem1.Text = "Enrolments"
        '
        'BulkSessionCostUpdateToolStripMenuItem
        '
        Me.BulkSessionCostUpdateToolStripMenuItem.Name = "BulkSessionCostUpdateToolStripMenuItem"
        Me.BulkSessionCostUpdateToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.BulkSessionCostUpdateToolStripMenuItem.Text = "Bulk Session Cost Update"
        '
        'SyncSessionSubsidiesToolStripMenuItem
        '
        Me.SyncSessionSubsidiesToolStripMenuItem.Name = "SyncSessionSubsidiesToolStripMenuItem"
        Me.SyncSessionSubsidiesToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SyncSessionSubsidiesToolStripMenuItem.Text = "Sync Session Subsidies"
        '
        'CCSReconciliationToolStripMenuItem
        '
        Me.CCSReconciliationToolStripMenuItem.Name = "CCSReconciliationToolStripMenuItem"
        Me.CCSReconciliationToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.CCSReconciliationToolStripMenuItem.Text = "CCS Reconciliation"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCorrespondences, Me.tsmiNotifications})
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources.message_icon
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(75, 62)
        Me.ToolStripDropDownButton2.Text = "Messages"
        Me.ToolStripDropDownButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripDropDownButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiCorrespondences
        '
        Me.tsmiCorrespondences.Name = "tsmiCorrespondences"
        Me.tsmiCorrespondences.Size = New System.Drawing.Size(174, 22)
        Me.tsmiCorrespondences.Text = "Correspondences"
        '
        'tsmiNotifications
        '
        Me.tsmiNotifications.Name = "tsmiNotifications"
        Me.tsmiNotifications.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNotifications.Text = "Notifications"
        '
        'tsbAccountManager
        '
        Me.tsbAccountManager.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProviderToolStripMenuItem, Me.ServiceToolStripMenuItem, Me.PersonnelToolStripMenuItem})
        Me.tsbAccountManager.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbAccountManager.Image = My.Resources.Resources.account_icon
        Me.tsbAccountManager.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAccountManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAccountManager.Name = "tsbAccountManager"
        Me.tsbAccountManager.Size = New System.Drawing.Size(95, 62)
        Me.tsbAccountManager.Text = "CCS Account"
        Me.tsbAccountManager.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ProviderToolStripMenuItem
        '
        Me.ProviderToolStripMenuItem.Name = "ProviderToolStripMenuItem"
        Me.ProviderToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ProviderToolStripMenuItem.Text = "Provider"
        '
        'ServiceToolStripMenuItem
        '
        Me.ServiceToolStripMenuItem.Name = "ServiceToolStripMenuItem"
        Me.ServiceToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ServiceToolStripMenuItem.Text = "Service"
        '
        'PersonnelToolStripMenuItem
        '
        Me.PersonnelToolStripMenuItem.Name = "PersonnelToolStripMenuItem"
        Me.PersonnelToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.PersonnelToolStripMenuItem.Text = "Personnel"
        '
        'tsEziPaymentsCCS
        '
        Me.tsEziPaymentsCCS.AutoSize = False
        Me.tsEziPaymentsCCS.BackColor = System.Drawing.Color.Transparent
        Me.tsEziPaymentsCCS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEziDebitCustomers, Me.tsmiEzidebitUploadCCS, Me.tsmiCCSEziDebitDownloadPayments, Me.tsmiRestoreEziDebitPayment, Me.tsmiEzyPayOptions})
        Me.tsEziPaymentsCCS.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsEziPaymentsCCS.Image = My.Resources.Resources.childcare_easypay_logo
        Me.tsEziPaymentsCCS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsEziPaymentsCCS.Name = "tsEziPaymentsCCS"
        Me.tsEziPaymentsCCS.Size = New System.Drawing.Size(100, 65)
        Me.tsEziPaymentsCCS.Text = "Payments"
        Me.tsEziPaymentsCCS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsEziPaymentsCCS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'tsmiEziDebitCustomers
        '
        Me.tsmiEziDebitCustomers.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEziDebitCustomers.Name = "tsmiEziDebitCustomers"
        Me.tsmiEziDebitCustomers.Size = New System.Drawing.Size(301, 22)
        Me.tsmiEziDebitCustomers.Text = "Customers (New)"
        '
        'tsmiEzyPayOptions
        '
        Me.tsmiEzyPayOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutstandingReportToolStripMenuItem, Me.SettlementReportToolStripMenuItem})
        Me.tsmiEzyPayOptions.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEzyPayOptions.Name = "tsmiEzyPayOptions"
        Me.tsmiEzyPayOptions.Size = New System.Drawing.Size(301, 22)
        Me.tsmiEzyPayOptions.Text = "EzyPay"
        '
        'OutstandingReportToolStripMenuItem
        '
        Me.OutstandingReportToolStripMenuItem.Name = "OutstandingReportToolStripMenuItem"
        Me.OutstandingReportToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.OutstandingReportToolStripMenuItem.Text = "Outstanding Report"
        '
        'SettlementReportToolStripMenuItem
        '
        Me.SettlementReportToolStripMenuItem.Name = "SettlementReportToolStripMenuItem"
        Me.SettlementReportToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SettlementReportToolStripMenuItem.Text = "Settlement Report"
        '
        'tsbKindyHubDropDown
        '
        Me.tsbKindyHubDropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbKindyHubDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendBookingsToKindyHubToolStripMenuItem1})
        Me.tsbKindyHubDropDown.Image = CType(resources.GetObject("tsbKindyHubDropDown.Image"), System.Drawing.Image)
        Me.tsbKindyHubDropDown.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKindyHubDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKindyHubDropDown.Name = "tsbKindyHubDropDown"
        Me.tsbKindyHubDropDown.Size = New System.Drawing.Size(73, 62)
        Me.tsbKindyHubDropDown.Text = "ToolStripDropDownButton3"
        '
        'SendBookingsToKindyHubToolStripMenuItem1
        '
        Me.SendBookingsToKindyHubToolStripMenuItem1.Name = "SendBookingsToKindyHubToolStripMenuItem1"
        Me.SendBookingsToKindyHubToolStripMenuItem1.Size = New System.Drawing.Size(232, 22)
        Me.SendBookingsToKindyHubToolStripMenuItem1.Text = "Send Bookings to KindyHub"
        '
        'tsbQGrants
        '
        Me.tsbQGrants.AutoSize = False
        Me.tsbQGrants.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbQGrants.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ForecastToolStripMenuItem, Me.tbsQKFSAcquittal})
        Me.tsbQGrants.Image = My.Resources.Resources.QGrants
        Me.tsbQGrants.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbQGrants.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbQGrants.Name = "tsbQGrants"
        Me.tsbQGrants.Size = New System.Drawing.Size(84, 65)
        Me.tsbQGrants.Text = "ToolStripDropDownButton3"
        '
        'ForecastToolStripMenuItem
        '
        Me.ForecastToolStripMenuItem.Name = "ForecastToolStripMenuItem"
        Me.ForecastToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ForecastToolStripMenuItem.Text = "Forecasts"
        '
        'tbsQKFSAcquittal
        '
        Me.tbsQKFSAcquittal.Name = "tbsQKFSAcquittal"
        Me.tbsQKFSAcquittal.Size = New System.Drawing.Size(180, 22)
        Me.tbsQKFSAcquittal.Text = "Acquittal"
        '
        'tsbNSWStartStrong
        '
        Me.tsbNSWStartStrong.AutoSize = False
        Me.tsbNSWStartStrong.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNSWStartStrong.Image = My.Resources.Resources.NSW_StartStrong4
        Me.tsbNSWStartStrong.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbNSWStartStrong.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNSWStartStrong.Name = "tsbNSWStartStrong"
        Me.tsbNSWStartStrong.Size = New System.Drawing.Size(100, 62)
        Me.tsbNSWStartStrong.Text = "ToolStripDropDownButton3"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 62)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        '
        'tspEarlyWorksDropDown
        '
        Me.tspEarlyWorksDropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspEarlyWorksDropDown.Image = My.Resources.Resources.EarlyWorks
        Me.tspEarlyWorksDropDown.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tspEarlyWorksDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tspEarlyWorksDropDown.Name = "tspEarlyWorksDropDown"
        Me.tspEarlyWorksDropDown.Size = New System.Drawing.Size(73, 62)
        Me.tspEarlyWorksDropDown.Text = "ToolStripDropDownButton3"
        '
        'frmMDIParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1445, 744)
        Me.Controls.Add(Me.tlsCCS)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.tlsKM)
        Me.Controls.Add(Me.tlsCCMS)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMDIParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DordaNia - CCMS"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.tlsKM.ResumeLayout(False)
        Me.tlsKM.PerformLayout()
        Me.tlsCCMS.ResumeLayout(False)
        Me.tlsCCMS.PerformLayout()
        Me.tlsCCS.ResumeLayout(False)
        Me.tlsCCS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
