Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.SessionReports

''' <summary>
''' Migration tool: brings the attendances that CCS holds in the session reports of a range of weeks
''' into the children's accounts. A day a child is already booked takes the reported sign in / sign
''' out times and absence; a reported day with no booking becomes a booking with the reported times,
''' fee and absence, marked as already reported. Withdrawn reports and enrolments not linked to a
''' child here are skipped. The weeks touched are summarised again.
''' </summary>
Public Class frmCCSSessionReportImporter

    Private _ccsClient As ICCSClient

    Private Sub frmCCSSessionReportImporter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        txtFromWeek.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -4)
        txtToWeek.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -1)
    End Sub

    Private Sub Log(message As String)
        lstLog.Items.Add(message)
        lstLog.SelectedIndex = lstLog.Items.Count - 1
    End Sub

    Private Async Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            Me.ShowErrorMessage("Please enter valid weeks (YYWW), the first not after the last.", "Weeks")
            Exit Sub
        End If
        pnTop.Enabled = False
        UseWaitCursor = True
        lstLog.Items.Clear()
        Dim toSummarise As New HashSet(Of String)
        Try
            Dim yearWeek = txtFromWeek.Text
            While yearWeek <= txtToWeek.Text
                Log($"Week {yearWeek}: downloading session reports...")
                Dim reports = Await _ccsClient.SessionReport.GetSessionReportsAsync(Nothing, clsYearWeekDates.GetMondayDateFromYW(yearWeek), False,
                                                                                    New String() {"Statuses", "SessionOfCares", "SessionOfCares/Attendances"})
                Dim days = 0
                For Each report In reports
                    If CCSConstants.SessionReport.Rules.WasSessionReportWithdrawn(report.Statuses) Then Continue For
                    Dim enrolment = ParamSql.Table("Select e.CCSEnrolmentsGuid, e.ChildGuid, c.FamilyGuid From CCSEnrolments as e Inner Join Children as c On c.ChildrenGuid = e.ChildGuid Where e.EnrolmentId = @id Limit 1",
                                                   "@id", report.EnrolmentId).AsEnumerable().FirstOrDefault()
                    If enrolment Is Nothing Then
                        Log($"  Enrolment {report.EnrolmentId} is not linked to a child here: skipped.")
                        Continue For
                    End If
                    For Each care In report.SessionOfCares
                        ImportDay(enrolment, care, report.InitialSubmittedDateTime.LocalDateTime)
                        toSummarise.Add($"{enrolment("ChildGuid")}@{enrolment("FamilyGuid")}@{clsYearWeekDates.GetYWFromDate(care.Date)}")
                        days += 1
                    Next
                Next
                Log($"Week {yearWeek}: {days} day(s) of care imported.")
                yearWeek = clsYearWeekDates.AddToYW(yearWeek, 1)
            End While

            Log("Summarising the accounts...")
            Dim generator As New AccountFeeGenerator
            For Each key In toSummarise
                Dim parts = key.Split("@"c)
                generator.SummariseAccount(parts(0), parts(1), parts(2))
            Next
            Log("Import complete.")
        Catch ex As Exception
            Log($"Stopped: {ex.Message}")
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            pnTop.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' The day's attendance: the first time in and the last time out reported for it.
    ''' </summary>
    Private Shared Sub ImportDay(enrolment As DataRow, care As SessionReportCareDate, reportedOn As Date)
        Dim day = care.Date.Date
        Dim signedIn As Object = Nothing
        Dim signedOut As Object = Nothing
        If Not care.IsChildAbsent AndAlso care.Attendances.Count > 0 Then
            signedIn = day.Add(care.Attendances.Min(Function(a) a.TimeIn))
            signedOut = day.Add(care.Attendances.Max(Function(a) a.TimeOut))
        End If
        Dim childGuid = $"{enrolment("ChildGuid")}"
        Dim booking = ParamSql.Value("Select AccountTransactionsGuid From AccountTransactions Where EntryType = 2 And ChildGuid = @child And TransDate = @day Order By SessionTimeIn Limit 1",
                                     "@child", childGuid, "@day", day)
        If booking IsNot Nothing Then
            ParamSql.Execute("Update AccountTransactions Set SignedTimeIn = @in, SignedTimeOut = @out, Absent = @absent, AbsenceReason = @reason, AbsenceDocumentHeld = @document Where AccountTransactionsGuid = @guid",
                             "@in", signedIn, "@out", signedOut, "@absent", care.IsChildAbsent, "@reason", care.AbsenceReason, "@document", care.AbsenceDocumentHeld, "@guid", $"{booking}")
            Exit Sub
        End If

        ' The session of the same times, when the centre has one.
        Dim sessionGuid = ParamSql.Value("Select SessionsGuid From Sessions Where Visible = True And time_format(Start, '%H:%i') = @start And time_format(Finish, '%H:%i') = @finish Limit 1",
                                         "@start", care.StartTime.ToString("hh\:mm"), "@finish", care.EndTime.ToString("hh\:mm"))
        ParamSql.Execute("Insert Into AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, CentreGuid, YearWeek, TransDate, EntryType, Amount, SessionHours,
                                 SessionTimeIn, SessionTimeOut, SessionName, EntryGuid, EnrolmentGuid, SignedTimeIn, SignedTimeOut, Absent, AbsenceReason, AbsenceDocumentHeld,
                                 FeeGenerated, LatestAttendanceUploadToGovDate, ModifiedOn, ModifiedBy)
                          Values (@guid, @child, @family, @centre, @yw, @day, 2, @amount, @hours, @start, @finish, @name, @session, @enrolment, @in, @out, @absent, @reason,
                                  @document, True, @reported, @now, @user)",
                         "@guid", Guid.NewGuid.ToString, "@child", childGuid, "@family", $"{enrolment("FamilyGuid")}", "@centre", $"{clsCentreDetails.CentreGUID}",
                         "@yw", clsYearWeekDates.GetYWFromDate(day), "@day", day, "@amount", care.AmountCharged, "@hours", (care.EndTime - care.StartTime).TotalHours,
                         "@start", day.Add(care.StartTime), "@finish", day.Add(care.EndTime), "@name", Mid($"{care.SessionFeeDescription}", 1, 50),
                         "@session", If(sessionGuid Is Nothing, Nothing, $"{sessionGuid}"), "@enrolment", $"{enrolment("CCSEnrolmentsGuid")}",
                         "@in", signedIn, "@out", signedOut, "@absent", care.IsChildAbsent, "@reason", care.AbsenceReason, "@document", care.AbsenceDocumentHeld,
                         "@reported", reportedOn, "@now", Date.Now, "@user", clsCentreDetails.KMLoginFullName)
    End Sub
End Class
