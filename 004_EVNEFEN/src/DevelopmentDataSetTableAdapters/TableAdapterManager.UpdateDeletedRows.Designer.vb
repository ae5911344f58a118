Namespace DevelopmentDataSetTableAdapters

    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Function UpdateDeletedRows(ByVal dataSet As DevelopmentDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._waitingListPendingFamiliesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.WaitingListPendingFamilies.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._waitingListPendingFamiliesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionOfCareOtherSubsidyTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionOfCareOtherSubsidy.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionOfCareOtherSubsidyTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSEnrolmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSEnrolments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSEnrolmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSEnrolmentSessionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSEnrolmentSessions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSEnrolmentSessionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSEnrolmentStatusTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSEnrolmentStatus.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSEnrolmentStatusTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSPersonalTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSPersonal.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSPersonalTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSPersonalRoleTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSPersonalRole.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSPersonalRoleTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSPersonalWWCCTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSPersonalWWCC.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSPersonalWWCCTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionOfCareAttendanceTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionOfCareAttendance.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionOfCareAttendanceTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionReportChangeReasonTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionReportChangeReason.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionReportChangeReasonTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSSessionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSSessions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSSessionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionReportHeaderTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionReportHeader.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionReportHeaderTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionReportSessionOfCareTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionReportSessionOfCare.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionReportSessionOfCareTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionReportStatusTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessionReportStatus.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionReportStatusTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSSessionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSSessions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSSessionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._centreDetailsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CentreDetails.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._centreDetailsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._child_ImmunisationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Child_Immunisations.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._child_ImmunisationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._childrenTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Children.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._childrenTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCSEnrolmentAdvancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCSEnrolmentAdvances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCSEnrolmentAdvancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSPaymentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSPayments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSPaymentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._customReportsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CustomReports.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._customReportsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bondsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Bonds.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bondsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._accountSummaryTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.AccountSummary.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._accountSummaryTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._accountTransactionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.AccountTransactions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._accountTransactionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._allTransactionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.AllTransactions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._allTransactionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._approvals_CentreTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Approvals_Centre.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._approvals_CentreTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._approvals_FeesDetailsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Approvals_FeesDetails.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._approvals_FeesDetailsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._approvals_FeesHeaderTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Approvals_FeesHeader.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._approvals_FeesHeaderTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._approvals_UsersTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Approvals_Users.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._approvals_UsersTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bondsDeletedTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.BondsDeleted.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bondsDeletedTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSMessagesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSMessages.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSMessagesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bookingsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Bookings.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bookingsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._bookingsTemplateTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.BookingsTemplate.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._bookingsTemplateTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCBSummaryTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCBSummary.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCBSummaryTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSAttendanceTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSAttendance.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSAttendanceTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSEnrolmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSEnrolments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSEnrolmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSErrorsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSErrors.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSErrorsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._cCMSJFATableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.CCMSJFA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._cCMSJFATableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._classificationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Classifications.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._classificationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._deletedReceiptsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.DeletedReceipts.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._deletedReceiptsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._waitingListPendingChildrenTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.WaitingListPendingChildren.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._waitingListPendingChildrenTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._termsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Terms.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._termsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._refundsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Refunds.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._refundsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._remindersTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Reminders.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._remindersTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._reportSelectionTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ReportSelection.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._reportSelectionTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._schoolTransportTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SchoolTransport.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._schoolTransportTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sessionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Sessions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sessionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._signOnHeadingsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.SignOnHeadings.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._signOnHeadingsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._sustainabilityTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Sustainability.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._sustainabilityTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._thirdPartiesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ThirdParties.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._thirdPartiesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._receiptTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Receipt.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._receiptTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._transactionsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Transactions.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._transactionsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._transportBookingsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.TransportBookings.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._transportBookingsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._userDefaultsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.UserDefaults.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._userDefaultsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._userDetailsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.UserDetails.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._userDetailsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._vacancyTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Vacancy.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._vacancyTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._vacancyHeaderTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.VacancyHeader.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._vacancyHeaderTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._waitingListDaysTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.WaitingListDays.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._waitingListDaysTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._receiptAllocationsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ReceiptAllocations.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._receiptAllocationsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logosTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Logos.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logosTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._deletedRefundsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.DeletedRefunds.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._deletedRefundsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._iSCaseHoursTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ISCaseHours.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._iSCaseHoursTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._depositsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Deposits.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._depositsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._entitlementAdjustmentsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.EntitlementAdjustments.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._entitlementAdjustmentsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._eziPaymentTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.EziPayment.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._eziPaymentTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._familiesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.Families.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._familiesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._iSCarersTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ISCarers.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._iSCarersTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._iSCaseTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ISCase.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._iSCaseTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._iSCaseClaimTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ISCaseClaim.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._iSCaseClaimTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._iSCasePaymentTypeTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ISCasePaymentType.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._iSCasePaymentTypeTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._logFileTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.LogFile.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._logFileTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._kMMessagesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.KMMessages.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._kMMessagesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._kMOasisAttendancesTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.KMOasisAttendances.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._kMOasisAttendancesTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._kMOasisChildrensDetailsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.KMOasisChildrensDetails.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._kMOasisChildrensDetailsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._kMOasisImportedTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.KMOasisImported.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._kMOasisImportedTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._kMOasisKioskBookingTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.KMOasisKioskBooking.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._kMOasisKioskBookingTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._listTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.List.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._listTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._listFamilyTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.ListFamily.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._listFamilyTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            If (Not (Me._absencePeriodsTableAdapter) Is Nothing) Then
                Dim changedRows() As Global.System.Data.DataRow = dataSet.AbsencePeriods.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (changedRows) Is Nothing) _
                            AndAlso (0 < changedRows.Length)) Then
                    result = (result + Me._absencePeriodsTableAdapter.Update(changedRows))
                    allChangedRows.AddRange(changedRows)
                End If
            End If
            Return result
        End Function

    End Class

End Namespace
