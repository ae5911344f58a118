' Works out a kindy funding amount for one child's session day, and copies each day's CCS
' entitlements from the CCS web client into the local CCSEntitlements table. CalculateQKFS loads
' QKFSForecastTransactions and finds or creates the row for the child and date. It splits the
' program hours between time inside the child's CCS eligible hours and time past them, saves the
' figures through a command builder and returns the rounded amount, passing the kindy hours back
' through its ByRef argument. Button2_Click walks each day of the chosen range, fetches that day's
' entitlements, upserts them by enrolment and date and saves, gathering per-day errors into one
' report.
Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.Entitlements

Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    ' ==========================================================================================  CALCULATE SESSION CCS 
    Public Function CalculateQKFS(YearWeek As String, TransDate As Date, ChildGuid As String, SessionStartTime As DateTime, SessionFinishTime As DateTime, SessionCost As Decimal, SessionHours As Decimal, ProgramStartTime As DateTime, ProgramFinishTime As DateTime, ProgramHours As Decimal, maxHourlyRate As Decimal, childCcsPercent As Decimal, childWithholdingPercent As Decimal, ChildCCSEligibleHours As Decimal, EnrolmentArrangementType As String, ByRef KindyFundingHours As Decimal) As Decimal
        ' ActionType records whether the row is new ("ADD") or already stored ("MODIFY"), which
        ' decides whether it must be added to the table before saving.
        Dim ActionType As String = "" : Dim CalculatedSCCS As Decimal = 0.0
        ' A negative eligible-hours value is treated as zero, so the later comparisons and the
        ' time arithmetic never move backwards from the session start.
        ChildCCSEligibleHours = If(ChildCCSEligibleHours > 0, ChildCCSEligibleHours, 0)

        Using newConn As New MySqlConnection(gblConnectionString)
            newConn.Open()

            ' The whole table is loaded, and the command builder derives the INSERT and UPDATE
            ' commands that table.Update uses from this select.
            Using table As New MySqlDataAdapter(" Select * From QKFSForecastTransactions ", newConn)
                Using builder As New MySqlCommandBuilder(table)
                    Using ds As New DataSet("QKFSForecastTransactions")
                        table.Fill(ds, "QKFSForecastTransactions")
                        ' At most one row per child and transaction date is used; if several
                        ' match, the first one is updated.
                        Dim foundRows As DataRow = ds.Tables("QKFSForecastTransactions").Select(String.Format("ChildGuid = '{0}' and TransDate = '{1}' ", ChildGuid, TransDate)).FirstOrDefault
                        If IsNothing(foundRows) Then
                            ActionType = "ADD"
                            foundRows = ds.Tables("QKFSForecastTransactions").NewRow
                            foundRows("ModifiedOn") = Date.Now
                            ' Mid(..., 1, 50) keeps at most the first 50 characters of the trimmed
                            ' login name.
                            foundRows("ModifiedBy") = Mid(Trim(clsCentreDetails.KMLoginFullName), 1, 50)
                            foundRows("CreatedOn") = Date.Now
                            foundRows("CreatedBy") = "Code-Add"
                        Else
                            ActionType = "MODIFY"
                            foundRows("ModifiedOn") = Date.Now
                            foundRows("ModifiedBy") = Mid(Trim(clsCentreDetails.KMLoginFullName), 1, 50)
                        End If
                        ' Hourly fee rate for the session, for example a cost of 100 over 10 hours
                        ' gives 10 per hour. SessionHours must be non-zero, because a Decimal
                        ' division by zero throws.
                        Dim Serv_FeeRate As Decimal = (SessionCost / SessionHours)
                        foundRows("ChildGuid") = ChildGuid
                        foundRows("YearWeek") = YearWeek
                        foundRows("TransDate") = TransDate
                        foundRows("CCSPercent") = childCcsPercent
                        foundRows("WithHoldingPercent") = childWithholdingPercent
                        foundRows("CcsHoursCovered") = ChildCCSEligibleHours
                        foundRows("ProgramStartTime") = String.Format("{0:HH:mm}", ProgramStartTime)
                        foundRows("ProgramFinishTime") = String.Format("{0:HH:mm}", ProgramFinishTime)
                        foundRows("ProgramHours") = ProgramHours
                        ' Program cost is the program hours priced at the session's hourly rate,
                        ' for example 6 hours × 10 = 60.
                        foundRows("ProgramCost") = (ProgramHours * Serv_FeeRate)
                        foundRows("SessionStartTime") = String.Format("{0:HH:mm}", SessionStartTime)
                        foundRows("SessionFinishTime") = String.Format("{0:HH:mm}", SessionFinishTime)
                        foundRows("SessionHours") = SessionHours
                        foundRows("SessionCost") = SessionCost
                        Dim CcsEligible_HourlyRate As Object = If(ChildCCSEligibleHours > foundRows("SessionHours"), foundRows("SessionHours"), ChildCCSEligibleHours)            ' Could be 2 hours, but they only eligible for 1 hour 
                        foundRows("CCSHoursCovered") = ChildCCSEligibleHours
                        Dim CcsEligible_WithoutKindy As Decimal = 0.0 : Dim CcsEligible_WithKindy As Decimal = 0.0


                        ' When the eligible hours cover the whole session, every program hour
                        ' counts as kindy funding hours and no hours are left over.
                        If ChildCCSEligibleHours >= SessionHours Then
                            KindyFundingHours = ProgramHours
                        Else

                            ' Formatting to "HH:mm" and converting back drops the original dates,
                            ' so all three times fall on the same day and compare by time of day
                            ' only.
                            Dim ProgFinTime As DateTime = String.Format("{0:HH:mm}", ProgramFinishTime)
                            Dim SessFinTime As DateTime = String.Format("{0:HH:mm}", SessionFinishTime)
                            Dim SessStartTime As DateTime = String.Format("{0:HH:mm}", SessionStartTime)
                            ' CcsHrsTime is the moment the child's CCS eligible hours run out,
                            ' counted from the session start.
                            Dim CcsHrsTime As DateTime = DateAdd(DateInterval.Hour, ChildCCSEligibleHours, SessStartTime)
                            ' If the eligible hours last until the program finishes or later, all
                            ' program hours stay kindy funding hours.
                            If CcsHrsTime >= ProgFinTime Then
                                KindyFundingHours = ProgramHours
                                CcsEligible_WithKindy = 0.0
                            Else
                                ' The minutes from the end of CCS coverage to the program finish
                                ' are taken off the program hours. For example, with a session
                                ' starting 8:00, 4 eligible hours and a program of 6 hours ending
                                ' 14:30, CCS ends at 12:00, so KindyMins = 150 and
                                ' KindyFundingHours = 6 − 2.5 = 3.5.
                                Dim KindyMins As Long = DateDiff(DateInterval.Minute, CcsHrsTime, ProgFinTime)
                                KindyFundingHours = ProgramHours - KindyMins / 60
                                ' If the uncovered tail is longer than the program, the result is
                                ' clamped to zero rather than going negative.
                                KindyFundingHours = If(KindyFundingHours > 0, KindyFundingHours, 0)
                                ' The program hours not counted as kindy funding hours, 2.5 in the
                                ' example above, are priced in full later.
                                CcsEligible_WithKindy = ProgramHours - KindyFundingHours
                            End If
                        End If

                        Dim ProgStartTime As DateTime = String.Format("{0:HH:mm}", ProgramStartTime)
                        ' The fee relief for the kindy funding hours comes from clsCCSCalculator,
                        ' given the child's CCS and withholding percentages, the hourly fee and
                        ' the hourly rate cap.
                        CcsEligible_WithoutKindy = clsCCSCalculator.CalculateFeeReliefForTheseHours(childCcsPercent, childWithholdingPercent, KindyFundingHours, Serv_FeeRate, maxHourlyRate)
                        ' The cost of the kindy funding hours minus their fee relief, for example
                        ' 3.5 × 10 = 35 less the relief.
                        Dim FeeRelief_For_NoKindy_Hours As Decimal = (KindyFundingHours * Serv_FeeRate) - CcsEligible_WithoutKindy
                        ' The leftover program hours are converted to dollars at the full fee
                        ' rate, for example 2.5 × 10 = 25.
                        CcsEligible_WithKindy = (CcsEligible_WithKindy * Serv_FeeRate)
                        ' The total is the two parts added together, 35 minus the relief plus 25
                        ' in the example.
                        CalculatedSCCS = FeeRelief_For_NoKindy_Hours + CcsEligible_WithKindy


                        ' The value saved in CcsHoursCovered is the kindy funding hours, which
                        ' replaces the eligible hours written to that column earlier.
                        foundRows("CcsHoursCovered") = KindyFundingHours
                        foundRows("CalcFreeKindy") = CalculatedSCCS
                        ' A new row has to join the table's Rows before Update so that it is sent
                        ' as an INSERT. A found row is already tracked as modified and goes out as
                        ' an UPDATE.
                        If ActionType = "ADD" Then
                            ds.Tables("QKFSForecastTransactions").Rows.Add(foundRows)
                            table.Update(ds.Tables("QKFSForecastTransactions"))
                        Else
                            table.Update(ds.Tables("QKFSForecastTransactions"))
                        End If
                        ActionType = ""
                    End Using
                End Using
            End Using
        End Using
        ' Math.Round with two digits uses the default midpoint-to-even rounding, and the unrounded
        ' value is what was stored in CalcFreeKindy.
        Return Math.Round(CalculatedSCCS, 2)
    End Function

    ' ========================================================================================== GET FOR GIVEN DATE RANGE
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        lblReturnMessage.Visible = True
        ' Both range ends are read from the labels through DateCheck, and the loop below includes
        ' EndDate.
        Dim StartDate As Date = DateCheck(lblStartDate.Text)
        Dim EndDate As Date = DateCheck(lblEndDate.Text)

        Dim FailedDays As String = ""
        ' If StartDate is later than EndDate, nothing is fetched and the result is reported as
        ' "Sync Complete".
        Do While StartDate <= EndDate
            Try
                Dim _CCSEntitlementFilter = New EntitlementDataFilter()
                _CCSEntitlementFilter.DateOfEntitlement = StartDate
                _CCSEntitlementFilter.ServiceId = clsCentreDetails.CCSServiceID

                ' The Await returns control to the UI thread while the entitlements for this
                ' service and day are fetched.
                Dim CcsEntitlementres = Await _ccsClient.Entitlement.GetEntitlementsAsync(_CCSEntitlementFilter)

                Dim CcsEntitlementList As IEnumerable(Of CcsEntitlement) = CcsEntitlementres


                ' Any column written below must appear in this select, since the data table only
                ' holds these columns and the command builder builds its commands from this same
                ' select.
                Dim SQLString As String = " Select   CCSEntitlementsGuid,
                                            AbsenceCount, 
                                            AbsencesAvailableNoEvidence,
                                            AccsHourlyRateCapIncreasePercentage,
                                            AnnualCapReached,
                                            ApportionedHoursPerFortnight,
                                            CcsPercentage,
                                            CcsTotalHoursPerFortnight,
                                            CcsWithholdingPercentage,
                                            DateOfEntitlement,
                                            EnrolmentId,
                                            PaidAbsences,
                                            PreschoolExemption,
                                            ServiceId,
                                            UnpaidAbsences
                                   From     CCSEntitlements "
                Dim dt As New DataTable()
                dt.TableName = "dtCCSEntitlements"
                Dim ds = New DataSet()

                Using _conn As New MySql.Data.MySqlClient.MySqlConnection(Vars.gblDBConnector.GetConnectionString())
                    Using _adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(SQLString, _conn)
                        Using _builder As New MySql.Data.MySqlClient.MySqlCommandBuilder(_adapter)
                            ' The table is reloaded for each day, so rows saved on earlier days
                            ' are found by the match below instead of being added again.
                            _adapter.Fill(dt)
                            ds.Tables.Add(dt)
                            For Each CcsEntitlement As CcsEntitlement In CcsEntitlementList
                                Me.lblReturnMessage.Text = CcsEntitlement.EnrolmentId.ToString
                                Dim dr As DataRow
                                ' Entitlements are matched on enrolment and entitlement date. A
                                ' match is overwritten field by field, otherwise a new row is
                                ' added.
                                dr = dt.Select(String.Format("EnrolmentID = '{0}' and DateOfEntitlement = '{1}'", CcsEntitlement.EnrolmentId, CcsEntitlement.DateOfEntitlement)).FirstOrDefault()
                                If Not IsNothing(dr) Then
                                    dr("AbsenceCount") = CcsEntitlement.AbsenceCount
                                    dr("AbsencesAvailableNoEvidence") = CcsEntitlement.AbsencesAvailableNoEvidence
                                    dr("AccsHourlyRateCapIncreasePercentage") = CcsEntitlement.AccsHourlyRateCapIncreasePercentage
                                    dr("AnnualCapReached") = CcsEntitlement.AnnualCapReached
                                    dr("CcsPercentage") = CcsEntitlement.CcsPercentage
                                    dr("CcsTotalHoursPerFortnight") = CcsEntitlement.CcsTotalHoursPerFortnight
                                    dr("CcsWithholdingPercentage") = CcsEntitlement.CcsWithholdingPercentage
                                    dr("DateOfEntitlement") = CcsEntitlement.DateOfEntitlement
                                    dr("EnrolmentId") = CcsEntitlement.EnrolmentId
                                    dr("PaidAbsences") = CcsEntitlement.PaidAbsences
                                    dr("PreschoolExemption") = CcsEntitlement.PreschoolExemption
                                    dr("ServiceId") = CcsEntitlement.ServiceId
                                    dr("UnpaidAbsences") = CcsEntitlement.UnpaidAbsences
                                Else
                                    dr = dt.NewRow
                                    dr("AbsenceCount") = CcsEntitlement.AbsenceCount
                                    dr("AbsencesAvailableNoEvidence") = CcsEntitlement.AbsencesAvailableNoEvidence
                                    dr("AccsHourlyRateCapIncreasePercentage") = CcsEntitlement.AccsHourlyRateCapIncreasePercentage
                                    dr("AnnualCapReached") = CcsEntitlement.AnnualCapReached
                                    dr("CcsPercentage") = CcsEntitlement.CcsPercentage
                                    dr("CcsTotalHoursPerFortnight") = CcsEntitlement.CcsTotalHoursPerFortnight
                                    dr("CcsWithholdingPercentage") = CcsEntitlement.CcsWithholdingPercentage
                                    dr("DateOfEntitlement") = CcsEntitlement.DateOfEntitlement
                                    dr("EnrolmentId") = CcsEntitlement.EnrolmentId
                                    dr("PaidAbsences") = CcsEntitlement.PaidAbsences
                                    dr("PreschoolExemption") = CcsEntitlement.PreschoolExemption
                                    dr("ServiceId") = CcsEntitlement.ServiceId
                                    dr("UnpaidAbsences") = CcsEntitlement.UnpaidAbsences
                                    dt.Rows.Add(dr)
                                End If
                                Me.lblReturnMessage.Text = StartDate & "  " & CcsEntitlement.EnrolmentId.ToString
                                ' DoEvents repaints the progress label while the loop runs on the
                                ' UI thread.
                                Application.DoEvents()
                            Next
                            ' The name "dtCCSEntitlements" picks out the table added to ds above,
                            ' and its changed and new rows are saved in one Update for the day.
                            _adapter.Update(ds, "dtCCSEntitlements")
                        End Using
                    End Using
                End Using
                ' The day moves forward only after a successful save, while the Catch block below
                ' moves it forward on failure, so the loop ends either way.
                StartDate = StartDate.AddDays(1)
                Application.DoEvents()
            Catch ex As Exception
                ' A failed day is recorded and the sync moves on to the next day. Days already
                ' saved stay written, and the label below reports the failed days.
                FailedDays &= StartDate.ToShortDateString() & ": " & ex.Message & vbCrLf
                StartDate = StartDate.AddDays(1)
            End Try
        Loop
        ' An empty FailedDays means every day in the range saved without an exception.
        If FailedDays = "" Then
            Me.lblReturnMessage.Text = "Sync Complete"
        Else
            Me.lblReturnMessage.Text = "Sync finished with errors"
            MessageBox.Show(FailedDays, "Sync errors", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
