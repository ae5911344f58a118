Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As DevelopmentDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._absencePeriodsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._absencePeriodsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._accountSummaryTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._accountSummaryTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._accountTransactionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._accountTransactionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._allTransactionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._allTransactionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._approvals_CentreTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._approvals_CentreTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._approvals_FeesDetailsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._approvals_FeesHeaderTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._approvals_UsersTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._approvals_UsersTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._bondsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bondsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._bondsDeletedTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bondsDeletedTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._bookingsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bookingsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._bookingsTemplateTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bookingsTemplateTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCBSummaryTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCBSummaryTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSAttendanceTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSAttendanceTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSEnrolmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSErrorsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSErrorsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSJFATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSJFATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSMessagesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSMessagesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSPaymentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSPaymentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCMSSessionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCMSSessionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSEnrolmentAdvancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSEnrolmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSEnrolmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSEnrolmentSessionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSEnrolmentStatusTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSPersonalTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSPersonalTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSPersonalRoleTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSPersonalRoleTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSPersonalWWCCTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionOfCareAttendanceTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionReportChangeReasonTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionReportHeaderTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionReportSessionOfCareTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionReportStatusTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._cCSSessionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cCSSessionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._centreDetailsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._centreDetailsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._child_ImmunisationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._child_ImmunisationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._childrenTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._childrenTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._classificationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._classificationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._customReportsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._customReportsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._deletedReceiptsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._deletedReceiptsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._deletedRefundsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._deletedRefundsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._depositsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._depositsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._entitlementAdjustmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._eziPaymentTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._eziPaymentTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._familiesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._familiesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._iSCarersTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSCarersTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._iSCaseTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSCaseTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._iSCaseClaimTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSCaseClaimTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._iSCaseHoursTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSCaseHoursTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSCasePaymentTypeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._kMMessagesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kMMessagesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._kMOasisAttendancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kMOasisAttendancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kMOasisChildrensDetailsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._kMOasisImportedTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kMOasisImportedTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kMOasisKioskBookingTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._listTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._listTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._listFamilyTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._listFamilyTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._logFileTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logFileTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._logosTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logosTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._receiptTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._receiptTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._receiptAllocationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._receiptAllocationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._refundsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._refundsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._remindersTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._remindersTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._reportSelectionTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._reportSelectionTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._schoolTransportTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._schoolTransportTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._sessionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sessionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._signOnHeadingsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._signOnHeadingsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._sustainabilityTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sustainabilityTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._termsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._termsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._thirdPartiesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._thirdPartiesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._transactionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._transactionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._transportBookingsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._transportBookingsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._userDefaultsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._userDefaultsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._userDetailsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._userDetailsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._vacancyTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._vacancyTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._vacancyHeaderTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._vacancyHeaderTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._waitingListDaysTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._waitingListDaysTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._waitingListPendingChildrenTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            If ((Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._waitingListPendingFamiliesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string.")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterManager TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transactions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                If (Not (Me._absencePeriodsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._absencePeriodsTableAdapter, Me._absencePeriodsTableAdapter.Connection)
                    Me._absencePeriodsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._absencePeriodsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._absencePeriodsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._absencePeriodsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._absencePeriodsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._accountSummaryTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._accountSummaryTableAdapter, Me._accountSummaryTableAdapter.Connection)
                    Me._accountSummaryTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._accountSummaryTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._accountSummaryTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._accountSummaryTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._accountSummaryTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._accountTransactionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._accountTransactionsTableAdapter, Me._accountTransactionsTableAdapter.Connection)
                    Me._accountTransactionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._accountTransactionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._accountTransactionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._accountTransactionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._accountTransactionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._allTransactionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._allTransactionsTableAdapter, Me._allTransactionsTableAdapter.Connection)
                    Me._allTransactionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._allTransactionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._allTransactionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._allTransactionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._allTransactionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._approvals_CentreTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._approvals_CentreTableAdapter, Me._approvals_CentreTableAdapter.Connection)
                    Me._approvals_CentreTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_CentreTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._approvals_CentreTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._approvals_CentreTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._approvals_CentreTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._approvals_FeesDetailsTableAdapter, Me._approvals_FeesDetailsTableAdapter.Connection)
                    Me._approvals_FeesDetailsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_FeesDetailsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._approvals_FeesDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._approvals_FeesDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._approvals_FeesDetailsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._approvals_FeesHeaderTableAdapter, Me._approvals_FeesHeaderTableAdapter.Connection)
                    Me._approvals_FeesHeaderTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_FeesHeaderTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._approvals_FeesHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._approvals_FeesHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._approvals_FeesHeaderTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._approvals_UsersTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._approvals_UsersTableAdapter, Me._approvals_UsersTableAdapter.Connection)
                    Me._approvals_UsersTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_UsersTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._approvals_UsersTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._approvals_UsersTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._approvals_UsersTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bondsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bondsTableAdapter, Me._bondsTableAdapter.Connection)
                    Me._bondsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bondsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._bondsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bondsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bondsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bondsDeletedTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bondsDeletedTableAdapter, Me._bondsDeletedTableAdapter.Connection)
                    Me._bondsDeletedTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bondsDeletedTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._bondsDeletedTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bondsDeletedTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bondsDeletedTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bookingsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bookingsTableAdapter, Me._bookingsTableAdapter.Connection)
                    Me._bookingsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bookingsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._bookingsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bookingsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bookingsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bookingsTemplateTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bookingsTemplateTableAdapter, Me._bookingsTemplateTableAdapter.Connection)
                    Me._bookingsTemplateTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bookingsTemplateTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._bookingsTemplateTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bookingsTemplateTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bookingsTemplateTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCBSummaryTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCBSummaryTableAdapter, Me._cCBSummaryTableAdapter.Connection)
                    Me._cCBSummaryTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCBSummaryTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCBSummaryTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCBSummaryTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCBSummaryTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSAttendanceTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSAttendanceTableAdapter, Me._cCMSAttendanceTableAdapter.Connection)
                    Me._cCMSAttendanceTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSAttendanceTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSAttendanceTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSAttendanceTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSAttendanceTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSEnrolmentsTableAdapter, Me._cCMSEnrolmentsTableAdapter.Connection)
                    Me._cCMSEnrolmentsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSEnrolmentsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSEnrolmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSEnrolmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSEnrolmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSErrorsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSErrorsTableAdapter, Me._cCMSErrorsTableAdapter.Connection)
                    Me._cCMSErrorsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSErrorsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSErrorsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSErrorsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSErrorsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSJFATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSJFATableAdapter, Me._cCMSJFATableAdapter.Connection)
                    Me._cCMSJFATableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSJFATableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSJFATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSJFATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSJFATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSMessagesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSMessagesTableAdapter, Me._cCMSMessagesTableAdapter.Connection)
                    Me._cCMSMessagesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSMessagesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSMessagesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSMessagesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSMessagesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSPaymentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSPaymentsTableAdapter, Me._cCMSPaymentsTableAdapter.Connection)
                    Me._cCMSPaymentsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSPaymentsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSPaymentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSPaymentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSPaymentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCMSSessionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCMSSessionsTableAdapter, Me._cCMSSessionsTableAdapter.Connection)
                    Me._cCMSSessionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSSessionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCMSSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCMSSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCMSSessionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSEnrolmentAdvancesTableAdapter, Me._cCSEnrolmentAdvancesTableAdapter.Connection)
                    Me._cCSEnrolmentAdvancesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentAdvancesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSEnrolmentAdvancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSEnrolmentAdvancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSEnrolmentAdvancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSEnrolmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSEnrolmentsTableAdapter, Me._cCSEnrolmentsTableAdapter.Connection)
                    Me._cCSEnrolmentsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSEnrolmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSEnrolmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSEnrolmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSEnrolmentSessionsTableAdapter, Me._cCSEnrolmentSessionsTableAdapter.Connection)
                    Me._cCSEnrolmentSessionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentSessionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSEnrolmentSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSEnrolmentSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSEnrolmentSessionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSEnrolmentStatusTableAdapter, Me._cCSEnrolmentStatusTableAdapter.Connection)
                    Me._cCSEnrolmentStatusTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentStatusTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSEnrolmentStatusTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSEnrolmentStatusTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSEnrolmentStatusTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSPersonalTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSPersonalTableAdapter, Me._cCSPersonalTableAdapter.Connection)
                    Me._cCSPersonalTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSPersonalTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSPersonalTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSPersonalTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSPersonalRoleTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSPersonalRoleTableAdapter, Me._cCSPersonalRoleTableAdapter.Connection)
                    Me._cCSPersonalRoleTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalRoleTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSPersonalRoleTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSPersonalRoleTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSPersonalRoleTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSPersonalWWCCTableAdapter, Me._cCSPersonalWWCCTableAdapter.Connection)
                    Me._cCSPersonalWWCCTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalWWCCTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSPersonalWWCCTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSPersonalWWCCTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSPersonalWWCCTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionOfCareAttendanceTableAdapter, Me._cCSSessionOfCareAttendanceTableAdapter.Connection)
                    Me._cCSSessionOfCareAttendanceTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionOfCareAttendanceTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionOfCareAttendanceTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionOfCareAttendanceTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionOfCareAttendanceTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionOfCareOtherSubsidyTableAdapter, Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection)
                    Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionOfCareOtherSubsidyTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionOfCareOtherSubsidyTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionOfCareOtherSubsidyTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionOfCareOtherSubsidyTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionReportChangeReasonTableAdapter, Me._cCSSessionReportChangeReasonTableAdapter.Connection)
                    Me._cCSSessionReportChangeReasonTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportChangeReasonTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionReportChangeReasonTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionReportChangeReasonTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionReportChangeReasonTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionReportHeaderTableAdapter, Me._cCSSessionReportHeaderTableAdapter.Connection)
                    Me._cCSSessionReportHeaderTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportHeaderTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionReportHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionReportHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionReportHeaderTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionReportSessionOfCareTableAdapter, Me._cCSSessionReportSessionOfCareTableAdapter.Connection)
                    Me._cCSSessionReportSessionOfCareTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportSessionOfCareTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionReportSessionOfCareTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionReportSessionOfCareTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionReportSessionOfCareTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionReportStatusTableAdapter, Me._cCSSessionReportStatusTableAdapter.Connection)
                    Me._cCSSessionReportStatusTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportStatusTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionReportStatusTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionReportStatusTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionReportStatusTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cCSSessionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cCSSessionsTableAdapter, Me._cCSSessionsTableAdapter.Connection)
                    Me._cCSSessionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._cCSSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cCSSessionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cCSSessionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._centreDetailsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._centreDetailsTableAdapter, Me._centreDetailsTableAdapter.Connection)
                    Me._centreDetailsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._centreDetailsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._centreDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._centreDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._centreDetailsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._child_ImmunisationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._child_ImmunisationsTableAdapter, Me._child_ImmunisationsTableAdapter.Connection)
                    Me._child_ImmunisationsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._child_ImmunisationsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._child_ImmunisationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._child_ImmunisationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._child_ImmunisationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._childrenTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._childrenTableAdapter, Me._childrenTableAdapter.Connection)
                    Me._childrenTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._childrenTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._childrenTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._childrenTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._childrenTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._classificationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._classificationsTableAdapter, Me._classificationsTableAdapter.Connection)
                    Me._classificationsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._classificationsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._classificationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._classificationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._classificationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._customReportsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._customReportsTableAdapter, Me._customReportsTableAdapter.Connection)
                    Me._customReportsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._customReportsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._customReportsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._customReportsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._customReportsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._deletedReceiptsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._deletedReceiptsTableAdapter, Me._deletedReceiptsTableAdapter.Connection)
                    Me._deletedReceiptsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._deletedReceiptsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._deletedReceiptsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._deletedReceiptsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._deletedReceiptsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._deletedRefundsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._deletedRefundsTableAdapter, Me._deletedRefundsTableAdapter.Connection)
                    Me._deletedRefundsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._deletedRefundsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._deletedRefundsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._deletedRefundsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._deletedRefundsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._depositsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._depositsTableAdapter, Me._depositsTableAdapter.Connection)
                    Me._depositsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._depositsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._depositsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._depositsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._depositsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._entitlementAdjustmentsTableAdapter, Me._entitlementAdjustmentsTableAdapter.Connection)
                    Me._entitlementAdjustmentsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._entitlementAdjustmentsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._entitlementAdjustmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._entitlementAdjustmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._entitlementAdjustmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._eziPaymentTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._eziPaymentTableAdapter, Me._eziPaymentTableAdapter.Connection)
                    Me._eziPaymentTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._eziPaymentTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._eziPaymentTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._eziPaymentTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._eziPaymentTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._familiesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._familiesTableAdapter, Me._familiesTableAdapter.Connection)
                    Me._familiesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._familiesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._familiesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._familiesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._familiesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSCarersTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSCarersTableAdapter, Me._iSCarersTableAdapter.Connection)
                    Me._iSCarersTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCarersTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._iSCarersTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSCarersTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSCarersTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSCaseTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSCaseTableAdapter, Me._iSCaseTableAdapter.Connection)
                    Me._iSCaseTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._iSCaseTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSCaseTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSCaseTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSCaseClaimTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSCaseClaimTableAdapter, Me._iSCaseClaimTableAdapter.Connection)
                    Me._iSCaseClaimTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseClaimTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._iSCaseClaimTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSCaseClaimTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSCaseClaimTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSCaseHoursTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSCaseHoursTableAdapter, Me._iSCaseHoursTableAdapter.Connection)
                    Me._iSCaseHoursTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseHoursTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._iSCaseHoursTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSCaseHoursTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSCaseHoursTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSCasePaymentTypeTableAdapter, Me._iSCasePaymentTypeTableAdapter.Connection)
                    Me._iSCasePaymentTypeTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCasePaymentTypeTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._iSCasePaymentTypeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSCasePaymentTypeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSCasePaymentTypeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kMMessagesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kMMessagesTableAdapter, Me._kMMessagesTableAdapter.Connection)
                    Me._kMMessagesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMMessagesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._kMMessagesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kMMessagesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kMMessagesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kMOasisAttendancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kMOasisAttendancesTableAdapter, Me._kMOasisAttendancesTableAdapter.Connection)
                    Me._kMOasisAttendancesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisAttendancesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._kMOasisAttendancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kMOasisAttendancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kMOasisAttendancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kMOasisChildrensDetailsTableAdapter, Me._kMOasisChildrensDetailsTableAdapter.Connection)
                    Me._kMOasisChildrensDetailsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisChildrensDetailsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._kMOasisChildrensDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kMOasisChildrensDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kMOasisChildrensDetailsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kMOasisImportedTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kMOasisImportedTableAdapter, Me._kMOasisImportedTableAdapter.Connection)
                    Me._kMOasisImportedTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisImportedTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._kMOasisImportedTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kMOasisImportedTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kMOasisImportedTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kMOasisKioskBookingTableAdapter, Me._kMOasisKioskBookingTableAdapter.Connection)
                    Me._kMOasisKioskBookingTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisKioskBookingTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._kMOasisKioskBookingTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kMOasisKioskBookingTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kMOasisKioskBookingTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._listTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._listTableAdapter, Me._listTableAdapter.Connection)
                    Me._listTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._listTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._listTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._listTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._listTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._listFamilyTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._listFamilyTableAdapter, Me._listFamilyTableAdapter.Connection)
                    Me._listFamilyTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._listFamilyTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._listFamilyTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._listFamilyTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._listFamilyTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logFileTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logFileTableAdapter, Me._logFileTableAdapter.Connection)
                    Me._logFileTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._logFileTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._logFileTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logFileTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logFileTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logosTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logosTableAdapter, Me._logosTableAdapter.Connection)
                    Me._logosTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._logosTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._logosTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logosTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logosTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._receiptTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._receiptTableAdapter, Me._receiptTableAdapter.Connection)
                    Me._receiptTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._receiptTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._receiptTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._receiptTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._receiptTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._receiptAllocationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._receiptAllocationsTableAdapter, Me._receiptAllocationsTableAdapter.Connection)
                    Me._receiptAllocationsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._receiptAllocationsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._receiptAllocationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._receiptAllocationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._receiptAllocationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._refundsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._refundsTableAdapter, Me._refundsTableAdapter.Connection)
                    Me._refundsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._refundsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._refundsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._refundsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._refundsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._remindersTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._remindersTableAdapter, Me._remindersTableAdapter.Connection)
                    Me._remindersTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._remindersTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._remindersTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._remindersTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._remindersTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._reportSelectionTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._reportSelectionTableAdapter, Me._reportSelectionTableAdapter.Connection)
                    Me._reportSelectionTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._reportSelectionTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._reportSelectionTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._reportSelectionTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._reportSelectionTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._schoolTransportTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._schoolTransportTableAdapter, Me._schoolTransportTableAdapter.Connection)
                    Me._schoolTransportTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._schoolTransportTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._schoolTransportTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._schoolTransportTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._schoolTransportTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sessionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sessionsTableAdapter, Me._sessionsTableAdapter.Connection)
                    Me._sessionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._sessionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._sessionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sessionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sessionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._signOnHeadingsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._signOnHeadingsTableAdapter, Me._signOnHeadingsTableAdapter.Connection)
                    Me._signOnHeadingsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._signOnHeadingsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._signOnHeadingsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._signOnHeadingsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._signOnHeadingsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sustainabilityTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sustainabilityTableAdapter, Me._sustainabilityTableAdapter.Connection)
                    Me._sustainabilityTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._sustainabilityTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._sustainabilityTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sustainabilityTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sustainabilityTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._termsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._termsTableAdapter, Me._termsTableAdapter.Connection)
                    Me._termsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._termsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._termsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._termsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._termsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._thirdPartiesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._thirdPartiesTableAdapter, Me._thirdPartiesTableAdapter.Connection)
                    Me._thirdPartiesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._thirdPartiesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._thirdPartiesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._thirdPartiesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._thirdPartiesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._transactionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._transactionsTableAdapter, Me._transactionsTableAdapter.Connection)
                    Me._transactionsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._transactionsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._transactionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._transactionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._transactionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._transportBookingsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._transportBookingsTableAdapter, Me._transportBookingsTableAdapter.Connection)
                    Me._transportBookingsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._transportBookingsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._transportBookingsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._transportBookingsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._transportBookingsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._userDefaultsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._userDefaultsTableAdapter, Me._userDefaultsTableAdapter.Connection)
                    Me._userDefaultsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._userDefaultsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._userDefaultsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._userDefaultsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._userDefaultsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._userDetailsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._userDetailsTableAdapter, Me._userDetailsTableAdapter.Connection)
                    Me._userDetailsTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._userDetailsTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._userDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._userDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._userDetailsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._vacancyTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._vacancyTableAdapter, Me._vacancyTableAdapter.Connection)
                    Me._vacancyTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._vacancyTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._vacancyTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._vacancyTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._vacancyTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._vacancyHeaderTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._vacancyHeaderTableAdapter, Me._vacancyHeaderTableAdapter.Connection)
                    Me._vacancyHeaderTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._vacancyHeaderTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._vacancyHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._vacancyHeaderTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._vacancyHeaderTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._waitingListDaysTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._waitingListDaysTableAdapter, Me._waitingListDaysTableAdapter.Connection)
                    Me._waitingListDaysTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListDaysTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._waitingListDaysTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._waitingListDaysTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._waitingListDaysTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._waitingListPendingChildrenTableAdapter, Me._waitingListPendingChildrenTableAdapter.Connection)
                    Me._waitingListPendingChildrenTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListPendingChildrenTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._waitingListPendingChildrenTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._waitingListPendingChildrenTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._waitingListPendingChildrenTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._waitingListPendingFamiliesTableAdapter, Me._waitingListPendingFamiliesTableAdapter.Connection)
                    Me._waitingListPendingFamiliesTableAdapter.Connection = CType(workConnection,Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListPendingFamiliesTableAdapter.Transaction = CType(workTransaction,Global.MySql.Data.MySqlClient.MySqlTransaction)
                    If Me._waitingListPendingFamiliesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._waitingListPendingFamiliesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._waitingListPendingFamiliesTableAdapter.Adapter)
                    End If
                End If
                '---- Perform updates -----------
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '---- Commit updates -----------
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._absencePeriodsTableAdapter) Is Nothing) Then
                    Me._absencePeriodsTableAdapter.Connection = CType(revertConnections(Me._absencePeriodsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._absencePeriodsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._accountSummaryTableAdapter) Is Nothing) Then
                    Me._accountSummaryTableAdapter.Connection = CType(revertConnections(Me._accountSummaryTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._accountSummaryTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._accountTransactionsTableAdapter) Is Nothing) Then
                    Me._accountTransactionsTableAdapter.Connection = CType(revertConnections(Me._accountTransactionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._accountTransactionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._allTransactionsTableAdapter) Is Nothing) Then
                    Me._allTransactionsTableAdapter.Connection = CType(revertConnections(Me._allTransactionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._allTransactionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._approvals_CentreTableAdapter) Is Nothing) Then
                    Me._approvals_CentreTableAdapter.Connection = CType(revertConnections(Me._approvals_CentreTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_CentreTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing) Then
                    Me._approvals_FeesDetailsTableAdapter.Connection = CType(revertConnections(Me._approvals_FeesDetailsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_FeesDetailsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing) Then
                    Me._approvals_FeesHeaderTableAdapter.Connection = CType(revertConnections(Me._approvals_FeesHeaderTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_FeesHeaderTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._approvals_UsersTableAdapter) Is Nothing) Then
                    Me._approvals_UsersTableAdapter.Connection = CType(revertConnections(Me._approvals_UsersTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._approvals_UsersTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bondsTableAdapter) Is Nothing) Then
                    Me._bondsTableAdapter.Connection = CType(revertConnections(Me._bondsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bondsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bondsDeletedTableAdapter) Is Nothing) Then
                    Me._bondsDeletedTableAdapter.Connection = CType(revertConnections(Me._bondsDeletedTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bondsDeletedTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bookingsTableAdapter) Is Nothing) Then
                    Me._bookingsTableAdapter.Connection = CType(revertConnections(Me._bookingsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bookingsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bookingsTemplateTableAdapter) Is Nothing) Then
                    Me._bookingsTemplateTableAdapter.Connection = CType(revertConnections(Me._bookingsTemplateTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._bookingsTemplateTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCBSummaryTableAdapter) Is Nothing) Then
                    Me._cCBSummaryTableAdapter.Connection = CType(revertConnections(Me._cCBSummaryTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCBSummaryTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSAttendanceTableAdapter) Is Nothing) Then
                    Me._cCMSAttendanceTableAdapter.Connection = CType(revertConnections(Me._cCMSAttendanceTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSAttendanceTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing) Then
                    Me._cCMSEnrolmentsTableAdapter.Connection = CType(revertConnections(Me._cCMSEnrolmentsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSEnrolmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSErrorsTableAdapter) Is Nothing) Then
                    Me._cCMSErrorsTableAdapter.Connection = CType(revertConnections(Me._cCMSErrorsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSErrorsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSJFATableAdapter) Is Nothing) Then
                    Me._cCMSJFATableAdapter.Connection = CType(revertConnections(Me._cCMSJFATableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSJFATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSMessagesTableAdapter) Is Nothing) Then
                    Me._cCMSMessagesTableAdapter.Connection = CType(revertConnections(Me._cCMSMessagesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSMessagesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSPaymentsTableAdapter) Is Nothing) Then
                    Me._cCMSPaymentsTableAdapter.Connection = CType(revertConnections(Me._cCMSPaymentsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSPaymentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCMSSessionsTableAdapter) Is Nothing) Then
                    Me._cCMSSessionsTableAdapter.Connection = CType(revertConnections(Me._cCMSSessionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCMSSessionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing) Then
                    Me._cCSEnrolmentAdvancesTableAdapter.Connection = CType(revertConnections(Me._cCSEnrolmentAdvancesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentAdvancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSEnrolmentsTableAdapter) Is Nothing) Then
                    Me._cCSEnrolmentsTableAdapter.Connection = CType(revertConnections(Me._cCSEnrolmentsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing) Then
                    Me._cCSEnrolmentSessionsTableAdapter.Connection = CType(revertConnections(Me._cCSEnrolmentSessionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentSessionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing) Then
                    Me._cCSEnrolmentStatusTableAdapter.Connection = CType(revertConnections(Me._cCSEnrolmentStatusTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSEnrolmentStatusTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSPersonalTableAdapter) Is Nothing) Then
                    Me._cCSPersonalTableAdapter.Connection = CType(revertConnections(Me._cCSPersonalTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSPersonalRoleTableAdapter) Is Nothing) Then
                    Me._cCSPersonalRoleTableAdapter.Connection = CType(revertConnections(Me._cCSPersonalRoleTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalRoleTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing) Then
                    Me._cCSPersonalWWCCTableAdapter.Connection = CType(revertConnections(Me._cCSPersonalWWCCTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSPersonalWWCCTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing) Then
                    Me._cCSSessionOfCareAttendanceTableAdapter.Connection = CType(revertConnections(Me._cCSSessionOfCareAttendanceTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionOfCareAttendanceTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing) Then
                    Me._cCSSessionOfCareOtherSubsidyTableAdapter.Connection = CType(revertConnections(Me._cCSSessionOfCareOtherSubsidyTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionOfCareOtherSubsidyTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing) Then
                    Me._cCSSessionReportChangeReasonTableAdapter.Connection = CType(revertConnections(Me._cCSSessionReportChangeReasonTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportChangeReasonTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing) Then
                    Me._cCSSessionReportHeaderTableAdapter.Connection = CType(revertConnections(Me._cCSSessionReportHeaderTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportHeaderTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing) Then
                    Me._cCSSessionReportSessionOfCareTableAdapter.Connection = CType(revertConnections(Me._cCSSessionReportSessionOfCareTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportSessionOfCareTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing) Then
                    Me._cCSSessionReportStatusTableAdapter.Connection = CType(revertConnections(Me._cCSSessionReportStatusTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionReportStatusTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cCSSessionsTableAdapter) Is Nothing) Then
                    Me._cCSSessionsTableAdapter.Connection = CType(revertConnections(Me._cCSSessionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._cCSSessionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._centreDetailsTableAdapter) Is Nothing) Then
                    Me._centreDetailsTableAdapter.Connection = CType(revertConnections(Me._centreDetailsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._centreDetailsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._child_ImmunisationsTableAdapter) Is Nothing) Then
                    Me._child_ImmunisationsTableAdapter.Connection = CType(revertConnections(Me._child_ImmunisationsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._child_ImmunisationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._childrenTableAdapter) Is Nothing) Then
                    Me._childrenTableAdapter.Connection = CType(revertConnections(Me._childrenTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._childrenTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._classificationsTableAdapter) Is Nothing) Then
                    Me._classificationsTableAdapter.Connection = CType(revertConnections(Me._classificationsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._classificationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._customReportsTableAdapter) Is Nothing) Then
                    Me._customReportsTableAdapter.Connection = CType(revertConnections(Me._customReportsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._customReportsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._deletedReceiptsTableAdapter) Is Nothing) Then
                    Me._deletedReceiptsTableAdapter.Connection = CType(revertConnections(Me._deletedReceiptsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._deletedReceiptsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._deletedRefundsTableAdapter) Is Nothing) Then
                    Me._deletedRefundsTableAdapter.Connection = CType(revertConnections(Me._deletedRefundsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._deletedRefundsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._depositsTableAdapter) Is Nothing) Then
                    Me._depositsTableAdapter.Connection = CType(revertConnections(Me._depositsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._depositsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing) Then
                    Me._entitlementAdjustmentsTableAdapter.Connection = CType(revertConnections(Me._entitlementAdjustmentsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._entitlementAdjustmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._eziPaymentTableAdapter) Is Nothing) Then
                    Me._eziPaymentTableAdapter.Connection = CType(revertConnections(Me._eziPaymentTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._eziPaymentTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._familiesTableAdapter) Is Nothing) Then
                    Me._familiesTableAdapter.Connection = CType(revertConnections(Me._familiesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._familiesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSCarersTableAdapter) Is Nothing) Then
                    Me._iSCarersTableAdapter.Connection = CType(revertConnections(Me._iSCarersTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCarersTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSCaseTableAdapter) Is Nothing) Then
                    Me._iSCaseTableAdapter.Connection = CType(revertConnections(Me._iSCaseTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSCaseClaimTableAdapter) Is Nothing) Then
                    Me._iSCaseClaimTableAdapter.Connection = CType(revertConnections(Me._iSCaseClaimTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseClaimTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSCaseHoursTableAdapter) Is Nothing) Then
                    Me._iSCaseHoursTableAdapter.Connection = CType(revertConnections(Me._iSCaseHoursTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCaseHoursTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing) Then
                    Me._iSCasePaymentTypeTableAdapter.Connection = CType(revertConnections(Me._iSCasePaymentTypeTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._iSCasePaymentTypeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kMMessagesTableAdapter) Is Nothing) Then
                    Me._kMMessagesTableAdapter.Connection = CType(revertConnections(Me._kMMessagesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMMessagesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kMOasisAttendancesTableAdapter) Is Nothing) Then
                    Me._kMOasisAttendancesTableAdapter.Connection = CType(revertConnections(Me._kMOasisAttendancesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisAttendancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing) Then
                    Me._kMOasisChildrensDetailsTableAdapter.Connection = CType(revertConnections(Me._kMOasisChildrensDetailsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisChildrensDetailsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kMOasisImportedTableAdapter) Is Nothing) Then
                    Me._kMOasisImportedTableAdapter.Connection = CType(revertConnections(Me._kMOasisImportedTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisImportedTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing) Then
                    Me._kMOasisKioskBookingTableAdapter.Connection = CType(revertConnections(Me._kMOasisKioskBookingTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._kMOasisKioskBookingTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._listTableAdapter) Is Nothing) Then
                    Me._listTableAdapter.Connection = CType(revertConnections(Me._listTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._listTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._listFamilyTableAdapter) Is Nothing) Then
                    Me._listFamilyTableAdapter.Connection = CType(revertConnections(Me._listFamilyTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._listFamilyTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logFileTableAdapter) Is Nothing) Then
                    Me._logFileTableAdapter.Connection = CType(revertConnections(Me._logFileTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._logFileTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logosTableAdapter) Is Nothing) Then
                    Me._logosTableAdapter.Connection = CType(revertConnections(Me._logosTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._logosTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._receiptTableAdapter) Is Nothing) Then
                    Me._receiptTableAdapter.Connection = CType(revertConnections(Me._receiptTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._receiptTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._receiptAllocationsTableAdapter) Is Nothing) Then
                    Me._receiptAllocationsTableAdapter.Connection = CType(revertConnections(Me._receiptAllocationsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._receiptAllocationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._refundsTableAdapter) Is Nothing) Then
                    Me._refundsTableAdapter.Connection = CType(revertConnections(Me._refundsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._refundsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._remindersTableAdapter) Is Nothing) Then
                    Me._remindersTableAdapter.Connection = CType(revertConnections(Me._remindersTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._remindersTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._reportSelectionTableAdapter) Is Nothing) Then
                    Me._reportSelectionTableAdapter.Connection = CType(revertConnections(Me._reportSelectionTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._reportSelectionTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._schoolTransportTableAdapter) Is Nothing) Then
                    Me._schoolTransportTableAdapter.Connection = CType(revertConnections(Me._schoolTransportTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._schoolTransportTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sessionsTableAdapter) Is Nothing) Then
                    Me._sessionsTableAdapter.Connection = CType(revertConnections(Me._sessionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._sessionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._signOnHeadingsTableAdapter) Is Nothing) Then
                    Me._signOnHeadingsTableAdapter.Connection = CType(revertConnections(Me._signOnHeadingsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._signOnHeadingsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sustainabilityTableAdapter) Is Nothing) Then
                    Me._sustainabilityTableAdapter.Connection = CType(revertConnections(Me._sustainabilityTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._sustainabilityTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._termsTableAdapter) Is Nothing) Then
                    Me._termsTableAdapter.Connection = CType(revertConnections(Me._termsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._termsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._thirdPartiesTableAdapter) Is Nothing) Then
                    Me._thirdPartiesTableAdapter.Connection = CType(revertConnections(Me._thirdPartiesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._thirdPartiesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._transactionsTableAdapter) Is Nothing) Then
                    Me._transactionsTableAdapter.Connection = CType(revertConnections(Me._transactionsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._transactionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._transportBookingsTableAdapter) Is Nothing) Then
                    Me._transportBookingsTableAdapter.Connection = CType(revertConnections(Me._transportBookingsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._transportBookingsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._userDefaultsTableAdapter) Is Nothing) Then
                    Me._userDefaultsTableAdapter.Connection = CType(revertConnections(Me._userDefaultsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._userDefaultsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._userDetailsTableAdapter) Is Nothing) Then
                    Me._userDetailsTableAdapter.Connection = CType(revertConnections(Me._userDetailsTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._userDetailsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._vacancyTableAdapter) Is Nothing) Then
                    Me._vacancyTableAdapter.Connection = CType(revertConnections(Me._vacancyTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._vacancyTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._vacancyHeaderTableAdapter) Is Nothing) Then
                    Me._vacancyHeaderTableAdapter.Connection = CType(revertConnections(Me._vacancyHeaderTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._vacancyHeaderTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._waitingListDaysTableAdapter) Is Nothing) Then
                    Me._waitingListDaysTableAdapter.Connection = CType(revertConnections(Me._waitingListDaysTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListDaysTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing) Then
                    Me._waitingListPendingChildrenTableAdapter.Connection = CType(revertConnections(Me._waitingListPendingChildrenTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListPendingChildrenTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing) Then
                    Me._waitingListPendingFamiliesTableAdapter.Connection = CType(revertConnections(Me._waitingListPendingFamiliesTableAdapter),Global.MySql.Data.MySqlClient.MySqlConnection)
                    Me._waitingListPendingFamiliesTableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
    End Class
End Namespace
