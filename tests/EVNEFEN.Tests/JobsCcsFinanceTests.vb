Imports System.Reflection
Imports EVNEFEN
Imports Newtonsoft.Json.Linq

' The CCS money screens (JOBS.md J32: payments, return fee reductions, estimates, the estimator, the
' bulk session cost update) on a centre of its own made by the program's setup, with a PRODA device
' and CCS identifiers of the run's own, against the stand-in CCS server. What CCS itself makes
' (payments, return fee reductions) is put there as CCS would.
<Collection("Program database")>
Public Class JobsCcsFinanceTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Const ClassGuid As String = "6a6c2a1e-0000-4000-8000-00000000c1a5"
    Private Const SessionGuid As String = "6a6c2a1e-0000-4000-8000-000000005e55"
    Private Const FamilyGuid As String = "6a6c2a1e-0000-4000-8000-00000000fa01"
    Private Const ChildGuid As String = "6a6c2a1e-0000-4000-8000-00000000c001"
    Private Const EnrolmentGuid As String = "6a6c2a1e-0000-4000-8000-00000000e001"
    Private Db As String
    Private ReadOnly ServiceId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly ProviderId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)

    ' Lets the screens' timers, tasks and invokes run until the condition holds (at most 30 s).
    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline = Date.Now.AddSeconds(30)
        While Not condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function

    ' A new centre as the first start makes it, with a family, a child (85% for 72 hours a fortnight
    ' as the Children screen keeps it), a class, a session and the child's enrolment, and the centre's
    ' PRODA device and CCS identifiers as the centre details hold them.
    Private Sub NewCentre(name As String)
        Db = "evnefen_jobsccsfin_" & name
        SetUpCentre(Db)
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        Execute(gblConnectionString,
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'JOE', 'Joeys', 1, 0)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Long Day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 120, 1)",
                $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, GuardiansDOB, CRN, Visible) VALUES ('{FamilyGuid}', 'Nguyen', 'Linh', '1990-02-01', '211111111A', 1)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, Surname, FirstName, DOB, CRN, Visible, ChildEstimatedPercentage, ChildEstimatedHours) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Nguyen', 'Ava', '2021-05-01', '222222222B', 1, 85, 72)",
                $"INSERT INTO CCSEnrolments (CCSEnrolmentsGuid, childGuid, enrolmentID, OccurrenceNumber, arrangementType, arrangementStartDate, sessionIndicator, latestStatus, childFirstName, childLastName, childCRN, IsInactiveInKm) " &
                $"VALUES ('{EnrolmentGuid}', '{ChildGuid}', '5000000032', 1, 'CWA', '2026-11-02', 'R', 'CONFIR', 'Ava', 'Nguyen', '222222222B', 0)")
        CcsDevice(ProviderId, ServiceId)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clsCCSCalculator.CCSHourlyRateCaps.Clear()
        DropCentre(Db)
    End Sub

    ' The hourly rate caps of the year, as the admin server hands them to the program at start.
    Private Shared Sub RateCaps()
        clsCCSCalculator.CCSHourlyRateCaps("2026-2027") = New AdminCCSHourlyRateCap With {.FinancialYear = "2026-2027", .NonSchoolAgeCap = 15.04D, .SchoolAgeCap = 13.17D}
    End Sub

    ' Two long days of the week 2649 (7 to 13 December 2026) booked and charged.
    Private Shared Sub BookedWeek()
        For Each day In {"2026-12-07", "2026-12-09"}
            Execute(gblConnectionString, "INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, Amount, SessionHours, EntryGuid, FeeGenerated) " &
                                         $"VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2649', '{day}', 2, 120, 8, '{SessionGuid}', 1)")
        Next
    End Sub

    <Fact>
    Public Sub J32_ACcsPaymentIsSavedOnceAndTakesThePlaceOfTheWeeksEstimate()
        NewCentre("pay")
        clsCentreDetails.EstimateCCS = True
        RateCaps()
        BookedWeek()
        clsCCSCalculator.CalculateFeeRelief(ChildGuid, "2649")
        Dim payment = New JObject From {{"serviceID", ServiceId}, {"clearingDocumentNumber", "7000000001"}, {"clearingDocumentDate", Date.Today.AddDays(-1).ToString("yyyy-MM-dd")},
            {"totalAmount", "204.00"}, {"Items", New JObject From {{"results", New JArray(New JObject From {{"enrolmentID", "5000000032"}, {"sessionReportStartDate", "2026-12-07"},
            {"documentNumber", "9000000001"}, {"lineItemNumber", "1"}, {"postingDate", Date.Today.AddDays(-2).ToString("yyyy-MM-dd")}, {"mainTransactionCode", "Z401"}, {"amount", "204.00"}, {"status", "PAID"}})}}}}
        AtCcs("/rest/ccs/v2.0/payments", payment)
        Using form As New frmCCSPayments(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.btnDownload.PerformClick()
            Assert.True(WaitFor(Function() form.lblStatus.Text = "1 new payment line(s) saved."), form.lblStatus.Text)
            ' Downloaded again, the line is known and the week's estimate is not made again.
            form.btnDownload.PerformClick()
            Assert.True(WaitFor(Function() form.lblStatus.Text = "0 new payment line(s) saved."), form.lblStatus.Text)
            ' 100 more payments fill more than one page of 100, and every line arrives.
            For i = 2 To 101
                AtCcs("/rest/ccs/v2.0/payments", New JObject From {{"serviceID", ServiceId}, {"clearingDocumentNumber", $"{7000000000 + i}"}, {"clearingDocumentDate", Date.Today.ToString("yyyy-MM-dd")},
                    {"totalAmount", "1.00"}, {"Items", New JObject From {{"results", New JArray(New JObject From {{"enrolmentID", "5000000099"}, {"sessionReportStartDate", "2026-12-07"},
                    {"documentNumber", "9000000001"}, {"lineItemNumber", "1"}, {"postingDate", Date.Today.ToString("yyyy-MM-dd")}, {"mainTransactionCode", "Z401"}, {"amount", "1.00"}, {"status", "PAID"}})}}}})
            Next
            form.btnDownload.PerformClick()
            Assert.True(WaitFor(Function() form.lblStatus.Text = "100 new payment line(s) saved."), form.lblStatus.Text)
        End Using
        Assert.Equal("204.0000|7000000001-9000000001-1|0", Scalar("Select concat_ws('|', Sum(Amount), GROUP_CONCAT(GeneralReference), Max(IsEstimatedFeeRelief)) From AccountTransactions Where EntryType = 4"))
        Assert.Equal("204.0000", $"{Scalar("Select CCSAmount From AccountSummary Where YearWeek = '2649'")}")
    End Sub

    <Fact>
    Public Sub J32_ARemovedEstimateIsNotEstimatedAgainWhenTheWeekIsSummarised()
        NewCentre("est")
        clsCentreDetails.EstimateCCS = True
        RateCaps()
        BookedWeek()
        clsCCSCalculator.CalculateFeeRelief(ChildGuid, "2649")
        Using form As New frmCCSFeeReliefEstimate(), modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            ' 16 hours at $15 an hour, 85% less 5% withheld.
            Assert.Equal("1 estimated week(s), $193.80", form.lblCount.Text)
            CType(form.grdEstimates.DataSource, DataTable).Rows(0)("Selected") = True
            form.btnRemoveSelected.PerformClick()
            Assert.Equal("0 estimated week(s), $0.00", form.lblCount.Text)
        End Using
        Assert.Equal("0.0000|0.0000", Scalar("Select concat_ws('|', t.Amount, s.CCSAmount) From AccountTransactions t, AccountSummary s Where t.EntryType = 4 And s.YearWeek = '2649'"))
    End Sub

    ' The session subsidies synchronised for a week whose session report CCS has not yet
    ' subsidised: the day's care is kept with no CCS amount, and the sync completes.
    <Fact>
    Public Sub J32_ACareDayCcsHasNotYetSubsidisedIsSynchronisedWithNoCcsAmount()
        NewCentre("sync")
        CentreSettingsManager.Initialise()
        CentreSettingsManager.SaveValue("BCPPaymentsEnabled", False)
        AtCcs("/rest/ccs/v2.0/sessionreports", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000032"}, {"sessionReportStartDate", "2026-12-07"},
                  {"sessionReportEndDate", "2026-12-13"}, {"reportType", "AC"},
                  {"SessionOfCares", New JArray(New JObject From {{"date", "2026-12-07"}, {"startTime", "09:00:00"}, {"endTime", "17:00:00"}, {"amountCharged", "120.00"}})}})
        Dim shown As New List(Of String)
        Using form As New frmSessionSubsidySync(), modal = KeepAndClose(shown)
            form.Show()
            form.txtStartWeek.Text = "2649"
            form.txtEndWeek.Text = "2649"
            form.btnSync.PerformClick()
            Assert.True(WaitFor(Function() form.lblProgress.Text = "Sync Completed" OrElse shown.Any()), String.Join("|", shown))
        End Using
        Assert.Empty(shown)
        Assert.Equal("120.0000|0.0000", $"{Scalar("Select concat_ws('|', UsualFee, CCSAmount) From CCSSessionCareSummary Where EnrolmentId = '5000000032'")}")
    End Sub

    ' A surcharge of a week whose attendances are uploaded to CCS is not removed: its row says so
    ' and the charge stays.
    <Fact>
    Public Sub J32_ASurchargeOfAWeekUploadedToCcsIsNotRemoved()
        NewCentre("surcharge")
        Dim surcharge = Guid.NewGuid().ToString()
        Execute(gblConnectionString,
                "INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, Amount, EntryGuid) " &
                $"VALUES ('{surcharge}', '{ChildGuid}', '{FamilyGuid}', '2649', '2026-12-08', 6, 30, '{ClassGuid}')",
                "INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, CCSAttendancesStatus) " &
                $"VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2649', 'AttendancesUploaded')")
        Using form As New frmGlobalSurchargesRemoveCCS(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.dtpDate.Value = #12/8/2026#
            form.butRefreshGrid.PerformClick()
            form.butSelectAll.PerformClick()
            form.butRemove.PerformClick()
            Assert.Equal("CCS Hours already uploaded", $"{form.grdDisplay.GetRow(0).Cells("ErrorMessage").Value}")
        End Using
        Assert.Equal("30.0000", $"{Scalar($"Select Amount From AccountTransactions Where AccountTransactionsGuid = '{surcharge}'")}")
    End Sub

    <Fact>
    Public Sub J32_AReturnFeeReductionIsCancelledFromItsRowButton()
        NewCentre("rfr")
        AtCcs("/rest/ccs/v1.0/returnfeereductions", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000032"}, {"sessionReportStartDate", "2026-11-30"},
                  {"totalFeeReductionAmountForWeek", "50.00"}, {"amountPassedOnToIndividual", "50.00"}, {"amountNotPassedOnToIndividual", "0.00"}, {"returnFeeReductionReason", "Fee waived"}})
        Using form As New frmCCSFeeReductionList(),
              modal As New ModalHandler(Sub(f)
                                            ' The reason is typed in the input box; the message after it is closed.
                                            Dim reason = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                            If reason Is Nothing Then f.Close() : Return
                                            reason.Text = "Entered in error"
                                            f.AcceptButton.PerformClick()
                                        End Sub)
            form.Show()
            form.btnListFeeReductions.PerformClick()
            Assert.True(WaitFor(Function() form.grdFeeReduction.RowCount = 1))
            Dim view = form.grdFeeReduction.Controls.OfType(Of DataGridView)().Single()
            GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(view, {New DataGridViewCellEventArgs(view.Columns("ButtonColumn").Index, 0)})
            Assert.True(WaitFor(Function() StandInServers.Kept("ccs:/rest/ccs/v1.0/returnfeereductions").Any(Function(r) CStr(r("serviceID")) = ServiceId AndAlso r("returnFeeReductionCancelReason") IsNot Nothing)))
        End Using
        Assert.Equal("Entered in error", CStr(StandInServers.Kept("ccs:/rest/ccs/v1.0/returnfeereductions").Single(Function(r) CStr(r("serviceID")) = ServiceId)("returnFeeReductionCancelReason")))
    End Sub

    <Fact>
    Public Sub J32_TheBulkSessionCostUpdateSendsTheEnrolmentWithItsSessionsNewCost()
        NewCentre("bulk")
        Execute(gblConnectionString,
                "INSERT INTO CCSEnrolmentSessions (CCSEnrolmentSessionsGuid, enrolmentGuid, childGuid, enrolmentID, cycleWeekNumber, sessionType, sessionDay, startTime, endTime, standardAmount, sessionUnitOfMeasure, SessionsGuid) " &
                $"VALUES ('{Guid.NewGuid()}', '{EnrolmentGuid}', '{ChildGuid}', '5000000032', '1', 'ROUTIN', 'MON', '09:00:00', '17:00:00', 120, 'HOURS', '{SessionGuid}')",
                $"UPDATE Sessions SET Cost = 130 WHERE SessionsGuid = '{SessionGuid}'")
        Using form As New frmCCSEnrolmentsBulkSessionUpdateAuto(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            Assert.True(WaitFor(Function() form.grdEnrolments.RowCount = 1 AndAlso form.btnUpdate.Enabled))
            form.btnUpdate.PerformClick()
            Assert.True(WaitFor(Function() form.btnSaveReport.Visible))
        End Using
        Dim sent = StandInServers.Kept("ccs:/rest/ccs/v3.0/enrolments").Single(Function(e) CStr(e("serviceID")) = ServiceId)
        Assert.Equal("5000000032|130.0000", $"{sent("enrolmentID")}|{sent("Sessions")(0)("standardAmount")}")
        Assert.Equal("130.0000", $"{Scalar("Select standardAmount From CCSEnrolmentSessions")}")
    End Sub

    <Fact>
    Public Sub J32_TheEstimatorShowsItsCcsPageAndEstimatesAPickedSessionAtTheYearsCap()
        NewCentre("quote")
        clsCCSCalculator.CCSHourlyRateCaps("2023-2024") = New AdminCCSHourlyRateCap With {.FinancialYear = "2023-2024", .NonSchoolAgeCap = 13.73D, .SchoolAgeCap = 12.02D}
        RateCaps()
        Execute(gblConnectionString, $"UPDATE Sessions SET Cost = 160 WHERE SessionsGuid = '{SessionGuid}'")
        Using form As New frmCCSEstimator(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            Assert.True(form.tpCCS.Visible)
            form.cboHoursOfActivity.SelectedIndex = 2
            form.txtFamilyPercentage.Text = "85"
            ' The session is picked in the first row's session column.
            form.GridEXDisplay.Controls.OfType(Of DataGridView)().Single().Rows(0).Cells("EntryGuid").Value = SessionGuid
            ' $20 an hour is subsidised at the cap: 8 hours at $15.04, 85%.
            Dim row = form.GridEXDisplay.GetRow(0)
            Assert.Equal("160|102.272", $"{row.Cells("Amount").Value:0.##}|{row.Cells("FeeRelief").Value:0.###}")
            ' An earlier year picked estimates at its own cap: 8 hours at $13.73, 85%.
            form.cmbFinancialYear.SelectedItem = "2023-2024"
            Assert.Equal("13.73|93.364", $"{form.txtGovHourlyRateCap.Text}|{form.GridEXDisplay.GetRow(0).Cells("FeeRelief").Value:0.###}")
            ' Another family percentage keeps the year picked, its cap and the session picked.
            form.txtFamilyPercentage.Text = "80"
            Assert.Equal($"2023-2024|13.73|{SessionGuid}", $"{form.cmbFinancialYear.SelectedItem}|{form.txtGovHourlyRateCap.Text}|{form.GridEXDisplay.GetRow(0).Cells("EntryGuid").Value}")
        End Using
    End Sub

    ' The CCS of the second week of a fortnight whose first week alone used more hours than the
    ' allowance: none of the allowance is left, so the week gets no CCS, not a negative amount.
    <Fact>
    Public Sub J32_TheSecondWeekOfAFortnightWhoseFirstWeekUsedTheAllowanceHasNoCcs()
        ' 60 hours in the fortnight, 20 of them this week, against 36 allowed: the first week had 40.
        Assert.Equal(0D, clsCCSCalculator.GetCCSAmount(85, 15.04D, 36, 60, 900, 20, 2))
    End Sub
End Class
