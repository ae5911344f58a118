' Shows the session subsidy reports for one enrolment and week. Load starts a background fetch
' through the injected client. The reports are kept newest first, and the newest becomes the
' selected report. A menu lists every submission. Choosing one changes the selected report and
' rebuilds the header, the session grid and the entitlement grid from it. Background work reaches
' controls only through Invoke. A separate database check hides both print buttons when no visible
' child matches the enrolment.
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.SessionSubsidies
Imports DordaNia.Reports
Imports DordaNia.Reports.Entities
Imports Microsoft.Extensions.DependencyInjection
Imports MySql.Data.MySqlClient

Public Class frmSessionSubsidyDetailsDialog
    Private dispatcherTimer As System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Resolved from the service provider in Load; StartLoadSubsidies uses it to fetch the reports.
    ''' </summary>
    Dim _ccsClient As ICCSClient
    ''' <summary>
    ''' Set by the caller before the form loads; it keys the deletion check, the API call, the
    ''' statement and the proof-of-entitlement queries.
    ''' </summary>
    Public enrolmentId As String
    ''' <summary>
    ''' Week start passed to the API and turned into a year-week for the statement; it is not the
    ''' selected report's own start date.
    ''' </summary>
    Public reportStartDate As Date
    ''' <summary>
    ''' All reports for the week, newest submission first, filled once by StartLoadSubsidies.
    ''' </summary>
    Private SessionReports As List(Of SessionSubsidy)
    ''' <summary>
    ''' The report on screen; the header, both grids, the menu highlight and the proof of
    ''' entitlement are all built from it.
    ''' </summary>
    Private SelectedReport As SessionSubsidy
    Public childName As String

    Private Sub frmSessionSubsidyDetailsDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        ' Captured on the UI thread during Load; background work calls Invoke on it to touch
        ' controls.
        ' Appends the child name each time Load runs, giving for example "Session Subsidy Details
        ' (Sam)".
        Text = Text & String.Format(" ({0})", childName)

        ' After the form is shown, the deletion check and the subsidy load each start on pool
        ' threads, so they run concurrently and either may finish first.
        Me.RunOnLoaded(Sub()
                           CheckIfChildWasDeleted()
                           Task.Run(AddressOf StartLoadSubsidies)
                       End Sub)
    End Sub

    Private Sub CheckIfChildWasDeleted()
        ' A count of zero, including the case where enrolmentId is Nothing and is escaped as an
        ' empty string, hides both print buttons and shows the warning.
        Task.Run(Sub()
                     'a child that has been deleted will not have this report, 
                     'is it left there to conserve the history data,
                     'this area comes to prevent the deletion of those reports
                     'In case of a deleted child disable the buttons
                     If (NumCheck(gblDBConnector.GetSQLValue($"Select count(*)
                                                        From Children as c
                                                        Inner Join CCSEnrolments as e On c.ChildrenGuid = e.ChildGuid
                                                            Where c.Visible = True And e.EnrolmentId = '{MySqlHelper.EscapeString(If(enrolmentId, ""))}'"))) = 0 Then
                         'it is not a child, never enrolled or deleted
                         Me.Invoke(New MethodInvoker(Sub()
                                                 btnPrintStatement.Visible = False
                                                 btnPrintEntitlementConfirmation.Visible = False
                                                 lblWarn.Visible = True
                                             End Sub))
                     End If
                 End Sub)
    End Sub

    ''' <summary>
    ''' Called from the pool thread after loading and from the menu click on the UI thread; each
    ''' helper marshals its own control updates.
    ''' </summary>
    Private Sub LoadUI()
        LoadTopHeader()
        LoadSessionOfCares()
    End Sub

    Private Sub LoadSessionOfCares()
        ' The table is built on the calling thread; only the final DataSource assignment is
        ' marshalled.
        Dim dt As New DataTable
        dt.Columns.Add("date", GetType(Date))
        dt.Columns.Add("sessionTimes", GetType(String))
        dt.Columns.Add("totalHoursInSession", GetType(Decimal))
        dt.Columns.Add("sessionAmount", GetType(Decimal))
        dt.Columns.Add("hourlyAmountCharged", GetType(Decimal))
        dt.Columns.Add("absenceIndicator", GetType(String))
        dt.Columns.Add("startTime", GetType(String))
        For Each scd In SelectedReport.SessionOfCares
            Dim dr = dt.NewRow()
            dr("date") = DateTimeUtils.ParseDateOrDefault(scd.Date, DBNull.Value)
            ' StartTime and EndTime are TimeSpans, so the custom format gives text like "07:30 -
            ' 18:00".
            dr("sessionTimes") = $"{scd.StartTime:hh':'mm} - {scd.EndTime:hh':'mm}"
            dr("totalHoursInSession") = scd.TotalHoursInSession
            dr("sessionAmount") = scd.SessionAmountCharged
            dr("hourlyAmountCharged") = scd.HourlyAmountCharged
            dr("absenceIndicator") = scd.AbsenceIndicator
            ' The start time goes into a string column so LoadCareEntitlements can parse it back
            ' and find the matching session.
            dr("startTime") = scd.StartTime
            dt.Rows.Add(dr)
        Next
        Me.Invoke(New MethodInvoker(Sub()
                                grdSessionCares.DataSource = dt
                            End Sub))
    End Sub

    Private Sub LoadSubmissionDates()
        Me.Invoke(New MethodInvoker(Sub()
                                mnSubmissions.Items.Clear()
                                For Each itm In SessionReports
                                    ' Menu text is the submission time converted to local time.
                                    ' The report itself is kept in Tag so the click handler can
                                    ' recover it.
                                    Dim item = DirectCast(mnSubmissions.Items.Add($"{itm.InitialSubmittedDateTime.ToLocalTime():dd/MM/yy HH:mm:ss}"), ToolStripItem)
                                    item.Tag = itm
                                    AddHandler item.Click, AddressOf OnSubmissionDatesClicked
                                Next

                                ' Runs inside the same Invoke because it reads and recolours the
                                ' menu items.
                                HighlightSelectedSessionReport()
                            End Sub))
    End Sub

    Private Sub HighlightSelectedSessionReport()
        For Each itm As ToolStripMenuItem In mnSubmissions.Items
            ' When SelectedReport is Nothing, the null-conditional yields Nothing, which If treats
            ' as false, so every item gets the plain colour.
            If SelectedReport?.Equals(itm.Tag) Then
                itm.BackColor = Color.MediumSpringGreen
            Else
                itm.BackColor = Color.WhiteSmoke
            End If
        Next
    End Sub

    Private Sub LoadTopHeader()
        Me.Invoke(New MethodInvoker(Sub()
                                txtReportDate.Text = $"{DateTimeUtils.ParseDateOrDefault(SelectedReport.SessionReportStartDate, SelectedReport.SessionReportStartDate):dd/MM/yyyy}"
                                ' The processing status code is looked up in the status table,
                                ' with the raw code passed as the default.
                                txtProcessingStatus.Text = CCSConstants.SessionReport.Statuses.All.GetOrDefault(SelectedReport.SessionReportProcessingStatus, SelectedReport.SessionReportProcessingStatus)
                                txtFeeCharged.Text = $"$ {SelectedReport.WeeklyFeeChargedByService:n2}"
                                txtHoursInCare.Text = SelectedReport.WeeklyHoursInCare.ToString("n2")
                                txtEntitlementAmount.Text = $"$ {SelectedReport.WeeklyEntitlementAmount}"
                                txtSubsidisedHoursPS.Text = $"{SelectedReport.WeeklyPreschoolSubsidisedHours}"
                                txtSubsidisedHours.Text = $"{SelectedReport.WeeklySubsidisedHours}"
                                ' Called inside the Invoke because it writes the two amount text
                                ' boxes.
                                CalculateRecipientEntitlements()
                            End Sub))
    End Sub

    Private Sub LoadCareEntitlements()
        ' Reads the current grid row, so this depends on grdSessionCares having been bound by
        ' LoadSessionOfCares.
        Dim dr = DirectCast(grdSessionCares.GetRow.DataRow, DataRowView)
        Dim sessionDate = CDate(dr("date"))
        Dim sessionStartTime As TimeSpan = CCSHelpers.ParseHours($"{dr("startTime")}")
        ' A session is identified by its date plus start time. Entitlements from every session
        ' sharing both are merged, and sessions whose Entitlements is Nothing are skipped.
        Dim sessionEntitlements = SelectedReport.SessionOfCares.Where(Function(c) c.Date = sessionDate AndAlso c.StartTime = sessionStartTime AndAlso c.Entitlements IsNot Nothing).SelectMany(Function(s) s.Entitlements)
        Dim dt As New DataTable
        dt.Columns.Add("processedDateTime", GetType(Date))
        dt.Columns.Add("type", GetType(String))
        dt.Columns.Add("amount", GetType(Decimal))
        dt.Columns.Add("subsidisedHours", GetType(Decimal))
        dt.Columns.Add("recipient", GetType(String))
        dt.Columns.Add("reason", GetType(String))
        dt.Columns.Add("eventId", GetType(String))
        For Each itm In sessionEntitlements
            Dim dtr = dt.NewRow
            dtr("processedDateTime") = itm.ProcessedDateTime.ToLocalTime().DateTime
            dtr("type") = itm.Type
            ' A zero amount is stored as DBNull so the grid shows an empty cell instead of 0.
            If itm.Amount = 0 Then
                dtr("amount") = DBNull.Value
            Else
                dtr("amount") = itm.Amount
            End If
            dtr("subsidisedHours") = itm.SubsidisedHours
            ' Recipient and reason codes are shown through their lookup tables, with the raw code
            ' passed as the default.
            dtr("recipient") = CCSConstants.SessionSubsidy.RecipientIndicator.All.GetOrDefault(itm.Recipient, itm.Recipient)
            dtr("reason") = CCSConstants.SessionSubsidy.EntitlementReasons.All.GetOrDefault(itm.Reason, itm.Reason)
            dtr("eventId") = itm.EventId
            dt.Rows.Add(dtr)
        Next

        Me.Invoke(New MethodInvoker(Sub()
                                grdEntitlements.DataSource = dt
                            End Sub))
    End Sub

    Private Sub OnSubmissionDatesClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' The Tag set in LoadSubmissionDates holds the SessionSubsidy for the clicked item.
        SelectedReport = DirectCast(DirectCast(sender, ToolStripMenuItem).Tag, SessionSubsidy)
        ' This runs on the UI thread, where Invoke executes its delegate inline, so no
        ' deadlock occurs.
        LoadUI()
        Me.Invoke(New MethodInvoker(Sub()
                                HighlightSelectedSessionReport()
                            End Sub))
    End Sub

    ''' <summary>
    ''' Disables the main panel and shows the wait cursor. It pairs with FinishLongTask, which
    ''' StartLoadSubsidies calls from Finally.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub grdSessionCares_SelectionChanged(sender As Object, e As EventArgs) Handles grdSessionCares.SelectionChanged
        ' Only data records load entitlements; other row types such as headers are ignored.
        If grdSessionCares.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            LoadCareEntitlements()
        End If
    End Sub

    Private Sub btnPrintStatement_Click(sender As Object, e As EventArgs) Handles btnPrintStatement.Click
        Dim reportHelper As New CCSReportHelpers
        ' The statement covers a single week: the same year-week is passed as both the start and
        ' the end, for this one enrolment.
        Dim sessionYw As String = clsYearWeekDates.GetYWFromDate(reportStartDate)
        ' The Task is created unstarted and handed to the preview dialog. Inside it,
        ' GetAwaiter.GetResult blocks that task until GenerateReportDocument completes.
        frmPdfPreviewDialog.ShowDocumentDialog(New Task(Of MigraDoc.DocumentObjectModel.Document)(Function() reportHelper.GenerateReportDocument(New List(Of String) From {enrolmentId}, sessionYw, sessionYw).GetAwaiter.GetResult))
    End Sub

    Private Sub CalculateRecipientEntitlements()
        ' Covers both a missing selected report and a report without sessions; both show dashes.
        If SelectedReport?.SessionOfCares Is Nothing Then
            txtServiceAmount.Text = "-"
            txtIndividualAmount.Text = "-"
        Else
            ' Entitlements are flattened across every session of the week, skipping sessions whose
            ' list is Nothing.
            Dim careDateEntitlements As List(Of VALLANOR.CCS.Client.Entities.SessionSubsidies.SubsidyEntitlement) = SelectedReport.SessionOfCares.Where(Function(s) s.Entitlements IsNot Nothing).SelectMany(Function(s) s.Entitlements).ToList()
            ' Only the recipient codes "SERVIC" and "INDIVI" are summed; entitlements with any
            ' other code count toward neither total.
            Dim serviceAmount As Decimal = careDateEntitlements.Where(Function(e) e.Recipient = "SERVIC").Sum(Function(e) e.Amount)
            Dim individualAmount As Decimal = careDateEntitlements.Where(Function(e) e.Recipient = "INDIVI").Sum(Function(e) e.Amount)
            ' A total of exactly zero shows "-". Otherwise the value is passed to Utils.Truncate
            ' with 2 and prefixed with "$ ".
            txtServiceAmount.Text = If(serviceAmount = 0, "-", $"$ {Utils.Truncate(serviceAmount, 2)}")
            txtIndividualAmount.Text = If(individualAmount = 0, "-", $"$ {Utils.Truncate(individualAmount, 2)}")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread: it queries the child and guardian, copies the selected report into a
    ''' ProofOfEntitlement and opens the generated document in the preview dialog.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, eventArgs As EventArgs) Handles btnPrintEntitlementConfirmation.Click
        Dim reportHelper As New CCSReportHelpers
        Dim sessionYw As String = clsYearWeekDates.GetYWFromDate(reportStartDate)
        ' This is the same join and filter as the deletion check. When it matches nothing, that
        ' check hides this button, so Rows(0) below expects at least one row.
        Dim children As DataTable = gblDBConnector.GetDataTable($"Select distinct concat_ws(' ',c.Surname, c.FirstName) as ChildName, c.CRN, e.EnrolmentId, c.ChildrenGuid, c.FamilyGuid
                                                    From Children as c
                                                    Inner Join CCSEnrolments as e On c.ChildrenGuid = e.ChildGuid
                                                        Where c.Visible = True And e.EnrolmentId = '{MySqlHelper.EscapeString(If(enrolmentId, ""))}'")
        ' The left join keeps the guardian row even when the suburb classification is missing; the
        ' suburb, state and postcode then come back empty.
        Dim address As DataTable = gblDBConnector.GetDataTable($"Select concat_ws(', ', f.GuardiansSurname, f.GuardiansFirstname) as GuardianName, f.GuardiansStreet,
                    c.Name as Suburb, c.Text1 as State, c.Text2 as PostCode
                From Families as f
                Left Join Classifications as c On f.GuardiansSuburbGuid = c.ClassificationsGuid
            Where f.FamilyGuid = '{MySqlHelper.EscapeString(children.Rows(0)("FamilyGuid").ToString())}' LIMIT 1")
        Dim proof As New ProofOfEntitlement
        Dim addressRow As DataRow = address.Rows(0)
        proof.Guardian = New GuardianDetails With {
            .Name = $"{addressRow("GuardianName")}",
            .AddressLine1 = $"{addressRow("GuardiansStreet")}",
            .AddressLine2 = $"{addressRow("Suburb")} {addressRow("PostCode")} {addressRow("State")}".Trim
        }

        Dim childRow As DataRow = children.Rows(0)
        proof.Child = New ChildDetails With {
            .Id = Guid.Parse($"{childRow("ChildrenGuid")}"),
            .CRN = $"{childRow("CRN")}",
            .EnrolmentId = $"{childRow("EnrolmentId")}",
            .Name = $"{childRow("ChildName")}"
        }

        proof.CentreDetails = New CentreDetails With {
            .Name = clsCentreDetails.CentreName,
            .ContactNumber = clsCentreDetails.Phone,
            .LogoFullPath = clsCentreDetails.StatementLogoPath,
            .ProviderId = clsCentreDetails.CCSProviderId,
            .ServiceId = clsCentreDetails.CCSServiceID,
            .ServiceABN = clsCentreDetails.CentreABN,
            .AddressLine1 = clsCentreDetails.Street,
            .AddressLine2 = $"{clsCentreDetails.Suburb} {clsCentreDetails.PostCode} {clsCentreDetails.State}".Trim
        }

        proof.SessionReport = New EntitlementSessionReport
        proof.SessionReport.StartDate = SelectedReport.SessionReportStartDate
        ' The week is taken as seven days: a start on day 1 gives an end on day 7.
        proof.SessionReport.EndDate = proof.SessionReport.StartDate.AddDays(6)
        proof.SessionReport.EntitlementAmount = SelectedReport.WeeklyEntitlementAmount
        proof.SessionReport.FeeCharged = SelectedReport.WeeklyFeeChargedByService
        proof.SessionReport.HoursInCare = SelectedReport.WeeklyHoursInCare
        proof.SessionReport.InitialSubmittedTime = SelectedReport.InitialSubmittedDateTime
        proof.SessionReport.PreSchoolSubsidisedHours = SelectedReport.WeeklyPreschoolSubsidisedHours
        proof.SessionReport.ProcessingStatus = CCSConstants.SessionReport.Statuses.All.GetOrDefault(SelectedReport.SessionReportProcessingStatus, SelectedReport.SessionReportProcessingStatus)
        proof.SessionReport.SubsidisedHours = SelectedReport.WeeklySubsidisedHours
        proof.SessionReport.TotalAbsenceDays = SelectedReport.TotalAbsenceDays

        ' These are the same totals as CalculateRecipientEntitlements, but passed on as raw
        ' decimals: not truncated, and zero is not replaced by a dash.
        Dim careDateEntitlements As List(Of VALLANOR.CCS.Client.Entities.SessionSubsidies.SubsidyEntitlement) = SelectedReport.SessionOfCares.Where(Function(s) s.Entitlements IsNot Nothing).SelectMany(Function(s) s.Entitlements).ToList()
        Dim serviceAmount As Decimal = careDateEntitlements.Where(Function(e) e.Recipient = "SERVIC").Sum(Function(e) e.Amount)
        Dim individualAmount As Decimal = careDateEntitlements.Where(Function(e) e.Recipient = "INDIVI").Sum(Function(e) e.Amount)
        proof.SessionReport.ServiceAmountPaid = serviceAmount
        proof.SessionReport.IndividualAmountPaid = individualAmount


        For Each scd In SelectedReport.SessionOfCares
            Dim pscd As New DordaNia.Reports.Entities.ProofOfEntitlements.SessionCareDate
            pscd.AmountCharged = scd.SessionAmountCharged
            pscd.Date = scd.Date
            pscd.EndTime = scd.EndTime
            pscd.StartTime = scd.StartTime
            pscd.IsAbsent = scd.AbsenceIndicator
            pscd.HourlyAmountCharged = scd.HourlyAmountCharged
            pscd.HoursInSession = scd.TotalHoursInSession
            ' Sessions with no entitlements still appear as care dates, with an empty entitlement
            ' list.
            For Each e In If(scd.Entitlements, Enumerable.Empty(Of VALLANOR.CCS.Client.Entities.SessionSubsidies.SubsidyEntitlement)())
                Dim pe As New DordaNia.Reports.Entities.ProofOfEntitlements.SessionCareEntitlement
                pe.Amount = e.Amount
                pe.ProcessedOn = e.ProcessedDateTime
                pe.Reason = CCSConstants.SessionSubsidy.EntitlementReasons.All.GetOrDefault(e.Reason, e.Reason)
                pe.Recipient = CCSConstants.SessionSubsidy.RecipientIndicator.All.GetOrDefault(e.Recipient, e.Recipient)
                pe.SubsidisedHours = e.SubsidisedHours
                pe.Type = e.Type
                pscd.Entitlements.Add(pe)
            Next
            proof.SessionReport.CareDates.Add(pscd)
        Next

        Dim report As New DordaNia.Reports.SubsidyReport.ProofOfEntitlementReportGenerator(proof)
        ' WriteReport is called before GetDocument so the document is built before it is passed to
        ' the preview.
        report.WriteReport()
        frmPdfPreviewDialog.ShowDocumentDialog(report.GetDocument)
    End Sub

    ''' <summary>
    ''' Runs on a pool thread from Task.Run, so every control change goes through Invoke, and
    ''' errors are caught here because nothing awaits this Sub.
    ''' </summary>
    Private Async Sub StartLoadSubsidies()
        Try
            BeginLongTask()
            Dim subsidies As IEnumerable(Of SessionSubsidy) = Await _ccsClient.SessionSubsidy.GetSessionSubsidiesAsync(enrolmentId, reportStartDate)
            ' With no reports, the user is told and the form is closed on the UI thread. Return
            ' still passes through Finally, so FinishLongTask runs after the close.
            If Not subsidies.Any() Then
                Me.ShowErrorMessage("No session subsidy found. Please try again.", "Unsuccessful")
                Me.Invoke(New MethodInvoker(Sub() Close()))
                Return
            End If
            ' Newest submission first, so the first item is the latest submission and becomes the
            ' default selection.
            SessionReports = subsidies.OrderByDescending(Function(d) d.InitialSubmittedDateTime).ToList()
            SelectedReport = SessionReports.FirstOrDefault()
            ' The menu is filled before LoadUI so the highlight can be applied to existing items.
            LoadSubmissionDates()
            LoadUI()
        Catch ex As Exception
            ' On failure, the message is shown but the form stays open; Finally then re-enables
            ' the panel.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

End Class
