Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _absencePeriodsTableAdapter As AbsencePeriodsTableAdapter
        
        Private _accountSummaryTableAdapter As AccountSummaryTableAdapter
        
        Private _accountTransactionsTableAdapter As AccountTransactionsTableAdapter
        
        Private _allTransactionsTableAdapter As AllTransactionsTableAdapter
        
        Private _approvals_CentreTableAdapter As Approvals_CentreTableAdapter
        
        Private _approvals_FeesDetailsTableAdapter As Approvals_FeesDetailsTableAdapter
        
        Private _approvals_FeesHeaderTableAdapter As Approvals_FeesHeaderTableAdapter
        
        Private _approvals_UsersTableAdapter As Approvals_UsersTableAdapter
        
        Private _bondsTableAdapter As BondsTableAdapter
        
        Private _bondsDeletedTableAdapter As BondsDeletedTableAdapter
        
        Private _bookingsTableAdapter As BookingsTableAdapter
        
        Private _bookingsTemplateTableAdapter As BookingsTemplateTableAdapter
        
        Private _cCBSummaryTableAdapter As CCBSummaryTableAdapter
        
        Private _cCMSAttendanceTableAdapter As CCMSAttendanceTableAdapter
        
        Private _cCMSEnrolmentsTableAdapter As CCMSEnrolmentsTableAdapter
        
        Private _cCMSErrorsTableAdapter As CCMSErrorsTableAdapter
        
        Private _cCMSJFATableAdapter As CCMSJFATableAdapter
        
        Private _cCMSMessagesTableAdapter As CCMSMessagesTableAdapter
        
        Private _cCMSPaymentsTableAdapter As CCMSPaymentsTableAdapter
        
        Private _cCMSSessionsTableAdapter As CCMSSessionsTableAdapter
        
        Private _cCSEnrolmentAdvancesTableAdapter As CCSEnrolmentAdvancesTableAdapter
        
        Private _cCSEnrolmentsTableAdapter As CCSEnrolmentsTableAdapter
        
        Private _cCSEnrolmentSessionsTableAdapter As CCSEnrolmentSessionsTableAdapter
        
        Private _cCSEnrolmentStatusTableAdapter As CCSEnrolmentStatusTableAdapter
        
        Private _cCSPersonalTableAdapter As CCSPersonalTableAdapter
        
        Private _cCSPersonalRoleTableAdapter As CCSPersonalRoleTableAdapter
        
        Private _cCSPersonalWWCCTableAdapter As CCSPersonalWWCCTableAdapter
        
        Private _cCSSessionOfCareAttendanceTableAdapter As CCSSessionOfCareAttendanceTableAdapter
        
        Private _cCSSessionOfCareOtherSubsidyTableAdapter As CCSSessionOfCareOtherSubsidyTableAdapter
        
        Private _cCSSessionReportChangeReasonTableAdapter As CCSSessionReportChangeReasonTableAdapter
        
        Private _cCSSessionReportHeaderTableAdapter As CCSSessionReportHeaderTableAdapter
        
        Private _cCSSessionReportSessionOfCareTableAdapter As CCSSessionReportSessionOfCareTableAdapter
        
        Private _cCSSessionReportStatusTableAdapter As CCSSessionReportStatusTableAdapter
        
        Private _cCSSessionsTableAdapter As CCSSessionsTableAdapter
        
        Private _centreDetailsTableAdapter As CentreDetailsTableAdapter
        
        Private _child_ImmunisationsTableAdapter As Child_ImmunisationsTableAdapter
        
        Private _childrenTableAdapter As ChildrenTableAdapter
        
        Private _classificationsTableAdapter As ClassificationsTableAdapter
        
        Private _customReportsTableAdapter As CustomReportsTableAdapter
        
        Private _deletedReceiptsTableAdapter As DeletedReceiptsTableAdapter
        
        Private _deletedRefundsTableAdapter As DeletedRefundsTableAdapter
        
        Private _depositsTableAdapter As DepositsTableAdapter
        
        Private _entitlementAdjustmentsTableAdapter As EntitlementAdjustmentsTableAdapter
        
        Private _eziPaymentTableAdapter As EziPaymentTableAdapter
        
        Private _familiesTableAdapter As FamiliesTableAdapter
        
        Private _iSCarersTableAdapter As ISCarersTableAdapter
        
        Private _iSCaseTableAdapter As ISCaseTableAdapter
        
        Private _iSCaseClaimTableAdapter As ISCaseClaimTableAdapter
        
        Private _iSCaseHoursTableAdapter As ISCaseHoursTableAdapter
        
        Private _iSCasePaymentTypeTableAdapter As ISCasePaymentTypeTableAdapter
        
        Private _kMMessagesTableAdapter As KMMessagesTableAdapter
        
        Private _kMOasisAttendancesTableAdapter As KMOasisAttendancesTableAdapter
        
        Private _kMOasisChildrensDetailsTableAdapter As KMOasisChildrensDetailsTableAdapter
        
        Private _kMOasisImportedTableAdapter As KMOasisImportedTableAdapter
        
        Private _kMOasisKioskBookingTableAdapter As KMOasisKioskBookingTableAdapter
        
        Private _listTableAdapter As ListTableAdapter
        
        Private _listFamilyTableAdapter As ListFamilyTableAdapter
        
        Private _logFileTableAdapter As LogFileTableAdapter
        
        Private _logosTableAdapter As LogosTableAdapter
        
        Private _receiptTableAdapter As ReceiptTableAdapter
        
        Private _receiptAllocationsTableAdapter As ReceiptAllocationsTableAdapter
        
        Private _refundsTableAdapter As RefundsTableAdapter
        
        Private _remindersTableAdapter As RemindersTableAdapter
        
        Private _reportSelectionTableAdapter As ReportSelectionTableAdapter
        
        Private _schoolTransportTableAdapter As SchoolTransportTableAdapter
        
        Private _sessionsTableAdapter As SessionsTableAdapter
        
        Private _signOnHeadingsTableAdapter As SignOnHeadingsTableAdapter
        
        Private _sustainabilityTableAdapter As SustainabilityTableAdapter
        
        Private _termsTableAdapter As TermsTableAdapter
        
        Private _thirdPartiesTableAdapter As ThirdPartiesTableAdapter
        
        Private _transactionsTableAdapter As TransactionsTableAdapter
        
        Private _transportBookingsTableAdapter As TransportBookingsTableAdapter
        
        Private _userDefaultsTableAdapter As UserDefaultsTableAdapter
        
        Private _userDetailsTableAdapter As UserDetailsTableAdapter
        
        Private _vacancyTableAdapter As VacancyTableAdapter
        
        Private _vacancyHeaderTableAdapter As VacancyHeaderTableAdapter
        
        Private _waitingListDaysTableAdapter As WaitingListDaysTableAdapter
        
        Private _waitingListPendingChildrenTableAdapter As WaitingListPendingChildrenTableAdapter
        
        Private _waitingListPendingFamiliesTableAdapter As WaitingListPendingFamiliesTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        Private _connection As Global.System.Data.IDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._absencePeriodsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._absencePeriodsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._absencePeriodsTableAdapter.Connection
                End If
                If ((Not (Me._accountSummaryTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._accountSummaryTableAdapter.Connection) Is Nothing)) Then
                    Return Me._accountSummaryTableAdapter.Connection
                End If
                If ((Not (Me._accountTransactionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._accountTransactionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._accountTransactionsTableAdapter.Connection
                End If
                If ((Not (Me._allTransactionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._allTransactionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._allTransactionsTableAdapter.Connection
                End If
                If ((Not (Me._approvals_CentreTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._approvals_CentreTableAdapter.Connection) Is Nothing)) Then
                    Return Me._approvals_CentreTableAdapter.Connection
                End If
                If ((Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._approvals_FeesDetailsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._approvals_FeesDetailsTableAdapter.Connection
                End If
                If ((Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._approvals_FeesHeaderTableAdapter.Connection) Is Nothing)) Then
                    Return Me._approvals_FeesHeaderTableAdapter.Connection
                End If
                If ((Not (Me._approvals_UsersTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._approvals_UsersTableAdapter.Connection) Is Nothing)) Then
                    Return Me._approvals_UsersTableAdapter.Connection
                End If
                If ((Not (Me._bondsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bondsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bondsTableAdapter.Connection
                End If
                If ((Not (Me._bondsDeletedTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bondsDeletedTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bondsDeletedTableAdapter.Connection
                End If
                If ((Not (Me._bookingsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bookingsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bookingsTableAdapter.Connection
                End If
                If ((Not (Me._bookingsTemplateTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bookingsTemplateTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bookingsTemplateTableAdapter.Connection
                End If
                If ((Not (Me._cCBSummaryTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCBSummaryTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCBSummaryTableAdapter.Connection
                End If
                If ((Not (Me._cCMSAttendanceTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSAttendanceTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSAttendanceTableAdapter.Connection
                End If
                If ((Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSEnrolmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSEnrolmentsTableAdapter.Connection
                End If
                If ((Not (Me._cCMSErrorsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSErrorsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSErrorsTableAdapter.Connection
                End If
                If ((Not (Me._cCMSJFATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSJFATableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSJFATableAdapter.Connection
                End If
                If ((Not (Me._cCMSMessagesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSMessagesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSMessagesTableAdapter.Connection
                End If
                If ((Not (Me._cCMSPaymentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSPaymentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSPaymentsTableAdapter.Connection
                End If
                If ((Not (Me._cCMSSessionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCMSSessionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCMSSessionsTableAdapter.Connection
                End If
                If ((Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSEnrolmentAdvancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSEnrolmentAdvancesTableAdapter.Connection
                End If
                If ((Not (Me._cCSEnrolmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSEnrolmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSEnrolmentsTableAdapter.Connection
                End If
                If ((Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSEnrolmentSessionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSEnrolmentSessionsTableAdapter.Connection
                End If
                If ((Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSEnrolmentStatusTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSEnrolmentStatusTableAdapter.Connection
                End If
                If ((Not (Me._cCSPersonalTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSPersonalTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSPersonalTableAdapter.Connection
                End If
                If ((Not (Me._cCSPersonalRoleTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSPersonalRoleTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSPersonalRoleTableAdapter.Connection
                End If
                If ((Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSPersonalWWCCTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSPersonalWWCCTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionOfCareAttendanceTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionOfCareAttendanceTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionReportChangeReasonTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionReportChangeReasonTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionReportHeaderTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionReportHeaderTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionReportSessionOfCareTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionReportSessionOfCareTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionReportStatusTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionReportStatusTableAdapter.Connection
                End If
                If ((Not (Me._cCSSessionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cCSSessionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCSSessionsTableAdapter.Connection
                End If
                If ((Not (Me._centreDetailsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._centreDetailsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._centreDetailsTableAdapter.Connection
                End If
                If ((Not (Me._child_ImmunisationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._child_ImmunisationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._child_ImmunisationsTableAdapter.Connection
                End If
                If ((Not (Me._childrenTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._childrenTableAdapter.Connection) Is Nothing)) Then
                    Return Me._childrenTableAdapter.Connection
                End If
                If ((Not (Me._classificationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._classificationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._classificationsTableAdapter.Connection
                End If
                If ((Not (Me._customReportsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._customReportsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._customReportsTableAdapter.Connection
                End If
                If ((Not (Me._deletedReceiptsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._deletedReceiptsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._deletedReceiptsTableAdapter.Connection
                End If
                If ((Not (Me._deletedRefundsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._deletedRefundsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._deletedRefundsTableAdapter.Connection
                End If
                If ((Not (Me._depositsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._depositsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._depositsTableAdapter.Connection
                End If
                If ((Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._entitlementAdjustmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._entitlementAdjustmentsTableAdapter.Connection
                End If
                If ((Not (Me._eziPaymentTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._eziPaymentTableAdapter.Connection) Is Nothing)) Then
                    Return Me._eziPaymentTableAdapter.Connection
                End If
                If ((Not (Me._familiesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._familiesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._familiesTableAdapter.Connection
                End If
                If ((Not (Me._iSCarersTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSCarersTableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSCarersTableAdapter.Connection
                End If
                If ((Not (Me._iSCaseTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSCaseTableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSCaseTableAdapter.Connection
                End If
                If ((Not (Me._iSCaseClaimTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSCaseClaimTableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSCaseClaimTableAdapter.Connection
                End If
                If ((Not (Me._iSCaseHoursTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSCaseHoursTableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSCaseHoursTableAdapter.Connection
                End If
                If ((Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSCasePaymentTypeTableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSCasePaymentTypeTableAdapter.Connection
                End If
                If ((Not (Me._kMMessagesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kMMessagesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kMMessagesTableAdapter.Connection
                End If
                If ((Not (Me._kMOasisAttendancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kMOasisAttendancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kMOasisAttendancesTableAdapter.Connection
                End If
                If ((Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kMOasisChildrensDetailsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kMOasisChildrensDetailsTableAdapter.Connection
                End If
                If ((Not (Me._kMOasisImportedTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kMOasisImportedTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kMOasisImportedTableAdapter.Connection
                End If
                If ((Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kMOasisKioskBookingTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kMOasisKioskBookingTableAdapter.Connection
                End If
                If ((Not (Me._listTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._listTableAdapter.Connection) Is Nothing)) Then
                    Return Me._listTableAdapter.Connection
                End If
                If ((Not (Me._listFamilyTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._listFamilyTableAdapter.Connection) Is Nothing)) Then
                    Return Me._listFamilyTableAdapter.Connection
                End If
                If ((Not (Me._logFileTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logFileTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logFileTableAdapter.Connection
                End If
                If ((Not (Me._logosTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logosTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logosTableAdapter.Connection
                End If
                If ((Not (Me._receiptTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._receiptTableAdapter.Connection) Is Nothing)) Then
                    Return Me._receiptTableAdapter.Connection
                End If
                If ((Not (Me._receiptAllocationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._receiptAllocationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._receiptAllocationsTableAdapter.Connection
                End If
                If ((Not (Me._refundsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._refundsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._refundsTableAdapter.Connection
                End If
                If ((Not (Me._remindersTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._remindersTableAdapter.Connection) Is Nothing)) Then
                    Return Me._remindersTableAdapter.Connection
                End If
                If ((Not (Me._reportSelectionTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._reportSelectionTableAdapter.Connection) Is Nothing)) Then
                    Return Me._reportSelectionTableAdapter.Connection
                End If
                If ((Not (Me._schoolTransportTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._schoolTransportTableAdapter.Connection) Is Nothing)) Then
                    Return Me._schoolTransportTableAdapter.Connection
                End If
                If ((Not (Me._sessionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sessionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sessionsTableAdapter.Connection
                End If
                If ((Not (Me._signOnHeadingsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._signOnHeadingsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._signOnHeadingsTableAdapter.Connection
                End If
                If ((Not (Me._sustainabilityTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sustainabilityTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sustainabilityTableAdapter.Connection
                End If
                If ((Not (Me._termsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._termsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._termsTableAdapter.Connection
                End If
                If ((Not (Me._thirdPartiesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._thirdPartiesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._thirdPartiesTableAdapter.Connection
                End If
                If ((Not (Me._transactionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._transactionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._transactionsTableAdapter.Connection
                End If
                If ((Not (Me._transportBookingsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._transportBookingsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._transportBookingsTableAdapter.Connection
                End If
                If ((Not (Me._userDefaultsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._userDefaultsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._userDefaultsTableAdapter.Connection
                End If
                If ((Not (Me._userDetailsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._userDetailsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._userDetailsTableAdapter.Connection
                End If
                If ((Not (Me._vacancyTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._vacancyTableAdapter.Connection) Is Nothing)) Then
                    Return Me._vacancyTableAdapter.Connection
                End If
                If ((Not (Me._vacancyHeaderTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._vacancyHeaderTableAdapter.Connection) Is Nothing)) Then
                    Return Me._vacancyHeaderTableAdapter.Connection
                End If
                If ((Not (Me._waitingListDaysTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._waitingListDaysTableAdapter.Connection) Is Nothing)) Then
                    Return Me._waitingListDaysTableAdapter.Connection
                End If
                If ((Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._waitingListPendingChildrenTableAdapter.Connection) Is Nothing)) Then
                    Return Me._waitingListPendingChildrenTableAdapter.Connection
                End If
                If ((Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._waitingListPendingFamiliesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._waitingListPendingFamiliesTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property TableAdapterInstanceCount() As Integer
            Get
                Dim count As Integer = 0
                If (Not (Me._absencePeriodsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._accountSummaryTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._accountTransactionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._allTransactionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._approvals_CentreTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._approvals_UsersTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bondsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bondsDeletedTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bookingsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bookingsTemplateTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCBSummaryTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSAttendanceTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSErrorsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSJFATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSMessagesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSPaymentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCMSSessionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSEnrolmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSPersonalTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSPersonalRoleTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cCSSessionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._centreDetailsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._child_ImmunisationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._childrenTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._classificationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._customReportsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._deletedReceiptsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._deletedRefundsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._depositsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._eziPaymentTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._familiesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSCarersTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSCaseTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSCaseClaimTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSCaseHoursTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kMMessagesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kMOasisAttendancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kMOasisImportedTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._listTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._listFamilyTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logFileTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logosTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._receiptTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._receiptAllocationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._refundsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._remindersTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._reportSelectionTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._schoolTransportTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sessionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._signOnHeadingsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sustainabilityTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._termsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._thirdPartiesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._transactionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._transportBookingsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._userDefaultsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._userDetailsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._vacancyTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._vacancyHeaderTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._waitingListDaysTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                Return count
            End Get
        End Property
        
    End Class
    
End Namespace
