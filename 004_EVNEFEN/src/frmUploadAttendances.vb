' Loads one year-week of fee transactions into a grouped grid, compares them with the session
' reports CCS already holds for that week, and uploads the checked rows as session reports.
' GenerateSessionReport fills a DataTable that is both the grid's data source and the single
' "AccountTransactions" table in dsAttendances, and every later step reads and writes the status
' columns of that shared table. A check builds reports from all rows, downloads the week's
' reports, generates the delta and writes each row's status back. An upload builds reports from
' the checked rows only, asks for any missing change reasons, sends them through a progress dialog
' and records each response on its rows. Worker threads reach controls only through Invoke, and
' canCloseForm stops the form closing while a long task runs.
Option Explicit On
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Entities.SessionReports.Responses
Imports Microsoft.Extensions.DependencyInjection
Imports System.Threading.Tasks
Imports System.Windows.Threading

Public Class frmUploadAttendances

    ''' <summary>
    ''' Holds at most one table, named TRANSACTIONS_TABLE, which GenerateSessionReport replaces each
    ''' time a week is displayed; the check, upload and clearing methods all look the table up here
    ''' by that name.
    ''' </summary>
    Private dsAttendances As DataSet = New DataSet

    ''' <summary>
    ''' One instance serves the form's whole life and does the report building, delta generation and
    ''' transaction updates that this form only coordinates.
    ''' </summary>
    Private mSessionAttendances As clsSessionAttendances = New clsSessionAttendances()
    ''' <summary>
    ''' False only between BeginLongTaskRequested and FinishLongTaskRequested, and FormClosing
    ''' cancels any close while it is False. It is set on the calling thread, not through Invoke.
    ''' </summary>
    Private canCloseForm As Boolean = True

    ''' <summary>
    ''' Cache of downloaded CCS reports keyed by the year-week text as typed. Only non-empty results
    ''' are stored, and a successful upload removes the week's entry so the next check or upload
    ''' downloads it again.
    ''' </summary>
    Private dicSessionReportsByYearWeek As Dictionary(Of String, IList(Of SessionReport)) = New Dictionary(Of String, IList(Of SessionReport))
    ''' <summary>
    ''' Shared name used both for the query result table and for every lookup in dsAttendances.
    ''' </summary>
    Private Const TRANSACTIONS_TABLE As String = "AccountTransactions"

    ''' <summary>
    ''' Resolved once on Load; with Microsoft DI, GetService returns Nothing when no ICCSClient is
    ''' registered, and the first download then fails.
    ''' </summary>
    Private _ccsClient As VALLANOR.CCS.Client.ICCSClient

    Private Sub frmUploadAttendances_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Setting txtYearWeek.Text here raises TextChanged, which fills the week-ending date
        ' before the user does anything.
        LoadUIComponents()

        ' Runs after LoadUIComponents, so an expired registration hides the upload button before
        ' the form is shown.
        CheckExpiryDate()

        ' The client must be set before any check or upload, since
        ' DownloadCurrentSessionsReportForYearWeek uses it on a cache miss.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)()

        ' The PreSchoolHours column stays visible only for long day care centres.
        If clsCentreDetails.CentreType <> TypeOfCentre.LongDayCare Then
            grdTransactions.RootTable.Columns("PreSchoolHours").Visible = False
        End If

        'Step #1: Init warning colours
        If Not KMConstants.AllowUploadAttendancesWithoutSignedHours Then
            ' These colours are applied only when uploads without signed hours are not allowed;
            ' otherwise the style keeps the colours it already has.
            grdTransactions.FormatStyles("MissingAttendanceTimesStyle").ForeColor = Color.OldLace
            grdTransactions.FormatStyles("MissingAttendanceTimesStyle").BackColor = Color.IndianRed
        End If


        'IMPORTANT: code below needs to be delayed to avoid blocking the UI.
        Me.RunOnLoaded(Sub()
                                                  ' The address check runs once, after the form has
                                                  ' loaded.
                                                  If String.IsNullOrWhiteSpace(clsCentreDetails.PostCode) OrElse
                                                     String.IsNullOrWhiteSpace(clsCentreDetails.State) OrElse
                                                     String.IsNullOrWhiteSpace(clsCentreDetails.Street) OrElse
                                                     String.IsNullOrWhiteSpace(clsCentreDetails.Suburb) Then
                                                      Me.ShowErrorMessage(String.Format("Opps, before you submit your lovely attendances, you need to update your address details at Centre Details.{0}Go there quickly, I will be waiting for you here ;)", Environment.NewLine), "Unsuccessful")
                                                      ' canCloseForm is still True at this point, so
                                                      ' FormClosing lets this close go through.
                                                      Close()
                                                  End If
                                              End Sub)
    End Sub

    ''' <summary>
    ''' The two checks are independent and run in this order, so when the registration is expired
    ''' its message overwrites any reminder text set by the first block.
    ''' </summary>
    Private Sub CheckExpiryDate()
        If RegistrationValidations.ShouldShowReminder Then
            lblReminder.Visible = True
            lblReminder.Text = String.Format(
                "Just a reminder, the KM registration coming due on {0:dd/MM/yyyy}{1}but you will be able to upload until {2:dd/MM/yyyy}.",
                clsCentreDetails.SupportExpiryDate,
                Environment.NewLine,
                RegistrationValidations.GraceDate)
        End If

        ' Hiding the button, not just disabling it, matters because FinishLongTaskRequested
        ' re-enables the button after every long task but never makes it visible.
        If RegistrationValidations.IsExpired Then
            btnUploadAttendances.Visible = False
            lblReminder.Visible = True
            lblReminder.Text = String.Format(
                "The KM registration expired on {0:dd/MM/yyyy}. Call us to sort it out.",
                clsCentreDetails.SupportExpiryDate)
        End If
    End Sub

    Private Sub LoadUIComponents()

        ' The comparison is between strings, so it follows character order. A centre week above
        ' "1827", such as "1903", becomes AddToYW("1903", -1), the week before it; any value that
        ' sorts at or below "1827" is replaced by "1827" itself.
        txtYearWeek.Text = If(clsCentreDetails.CentreYearWeek > "1827", clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -1), "1827")

        'add blank selection
        Dim lstReasons = modCCSMetadata.GetAbsenceReasons
        ' A blank " " value is put first in each list, so a row can show no reason selected.
        lstReasons.Insert(0, New clsMetadataValue(" ", " "))
        grdTransactions.DropDowns("DropDownAbsenceReasons").DataSource = lstReasons

        'add blank selection
        lstReasons = modCCSMetadata.GetReasonsForChange
        lstReasons.Insert(0, New clsMetadataValue(" ", " "))
        grdTransactions.DropDowns("DropDownReasonsForChange").DataSource = lstReasons

    End Sub


    ''' <summary>
    ''' Displays the typed week: resets the filter checkbox, runs the query and reports progress or
    ''' the error in lblProcessing.
    ''' </summary>
    Private Sub cmdGetRecords_Click(sender As Object, e As EventArgs) Handles butDisplayAttendance.Click

        Dim startWeek As String = String.Format("{0}", txtYearWeek.Text)
        Dim endWeek As String = startWeek

        ' Unchecking raises CheckedChanged only if the box was checked, and that handler removes
        ' the grid filters before the new rows are bound.
        chkShowModifiedNotUploadedOnly.Checked = False

        Try

            lblProcessing.Visible = True
            lblProcessing.Text = "Gathering Data - Please Wait . . . "

            GenerateSessionReport(startWeek, endWeek)

            lblProcessing.Text = "Done, please check the attendance first before upload."

        Catch ex As Exception
            ' GenerateSessionReport disables the upload and toggle buttons before it queries, so
            ' after a failure they stay disabled until a check finishes.
            Me.ShowErrorMessage(ex, "Unsuccessful")
            lblProcessing.Text = String.Format("Error: {0}", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Disables upload and select-all, queries the week, recalculates signed hours and the
    ''' missing-times flag in each row, adds the five columns that check and upload fill, then binds
    ''' the table to the grid and stores it in dsAttendances. The onlyPending argument does not
    ''' change anything in this method.
    ''' </summary>
    Private Sub GenerateSessionReport(startWeek As String, endWeek As String, Optional onlyPending As Boolean = False)

        btnUploadAttendances.Enabled = False
        btnToggleSelection.Enabled = False
        ' Tag holds the state the next toggle click applies, so True makes the first click after a
        ' new display check every eligible row.
        btnToggleSelection.Tag = True

        ' DoEvents lets the disabled buttons and the "Gathering Data" label repaint before the
        ' query blocks the UI thread.
        Windows.Forms.Application.DoEvents()

        ' Errors from an earlier upload belong to the old table, so the column is hidden until a
        ' new upload reports failures.
        grdTransactions.RootTable.Columns("UploadError").Visible = False

        ' {0} is the value 2, matched against EntryType, and {1} is the week text with backslashes
        ' and single quotes doubled so it stays inside its literal. TotalAmount is Amount +
        ' excursion cost + additional fee - third-party amount, with nulls counted as 0: Amount
        ' 100, excursion 20, no fee, third party 30 gives 90. The surcharge subquery sums
        ' EntryType 6 and 7 rows eligible for fee relief per date and child, negating type 7: 10
        ' and 4 give 6. Absent rows get "Absent" as SignedTimes and no SignedHours.
        Dim SQLQuery = String.Format("
Select 
       CONCAT(c.Surname, ', ', c.Firstname) as ChildsFullName
      ,CONCAT(f.GuardiansSurname, ', ', f.GuardiansFirstname) as individualFullName
      ,t.TransDate
      ,t.ChildGuid
      ,t.FamilyGuid
      ,t.AccountTransactionsGuid
      ,t.LatestAttendanceUploadToGovDate
      ,t.Amount as SessionAmount
      ,t.EntryGuid
      ,(t.Absent = False And (t.SignedTimeIn Is Null Or t.SignedTimeOut Is Null)) as IsMissingAttendanceTimes
      ,If(t.PreSchoolHours = 0, null, t.PreSchoolHours) as PreSchoolHours
      ,If(t.Absent = True, 'Absent', CONCAT(DATE_FORMAT(t.SignedTimeIn, '%H:%i'), ' - ', DATE_FORMAT(t.SignedTimeOut, '%H:%i'))) as SignedTimes
      ,If(t.Absent = True, Null, If(t.SignedTimeIn is null Or t.SignedTimeOut is null, Null, Round(TIME_TO_SEC(TIMEDIFF(t.SignedTimeOut, t.SignedTimeIn)) / 3600, 2))) as SignedHours
      ,CONCAT_WS(' - ', DATE_FORMAT(t.SessionTimeIn, '%H:%i'), DATE_FORMAT(t.SessionTimeOut, '%H:%i')) as SessionTimes
      ,Round(TIME_TO_SEC(TIMEDIFF(t.SessionTimeOut, t.SessionTimeIn)) / 3600, 1) as SessionHours
      ,DATE_FORMAT(t.SessionTimeIn, '%H:%i:%s') as SessionTimeIn
      ,DATE_FORMAT(t.SessionTimeOut, '%H:%i:%s') as SessionTimeOut
      ,DATE_FORMAT(t.SignedTimeIn, '%H:%i:%s') as SignedTimeIn
      ,DATE_FORMAT(t.SignedTimeOut, '%H:%i:%s') as SignedTimeOut
      ,t.SessionName
      ,s.IsCostPerHour as IsSessionCostPerHour
      ,e.EnrolmentId
      ,e.LatestStatus as EnrolmentStatus
      ,t.Absent
      ,t.AbsenceDocumentHeld
      ,t.AbsenceReason
      ,t.ThirdPartyGuid
      ,If(t.ThirdPartyAmount = 0, null, t.ThirdPartyAmount) as ThirdPartyAmount
      ,t.YearWeek
      ,tp.Organisation as ThirdPartyName
      ,exc.ExcursionCost
      ,If(t.AdditionalFeeAmount = 0, null, t.AdditionalFeeAmount) as AdditionalFeeAmount
      ,tSurcharges.SurchargeAmount as SurchargeAmount
      ,t.Amount + IFNULL(exc.ExcursionCost, 0) + IFNULL(t.AdditionalFeeAmount, 0) - IFNULL(t.ThirdPartyAmount, 0) as TotalAmount
From AccountTransactions as t 
        Inner Join Children as c On t.ChildGuid = c.ChildrenGuid
        Inner Join CCSEnrolments as e On t.EnrolmentGuid = e.CCSEnrolmentsGuid
        Inner Join Families as f On t.FamilyGuid = f.FamilyGuid
        Inner Join Sessions as s On t.EntryGuid = s.SessionsGuid
        Left Join ThirdParties as tp On t.ThirdPartyGuid = tp.ThirdPartiesGuid
        Left Join (Select t.TransDate, t.YearWeek, t.ChildGuid, Sum(If(t.EntryType = 7, t.Amount * -1, t.Amount)) as SurchargeAmount
            From AccountTransactions as t
            Where t.EntryType In (6, 7)
              And t.EligibleForFeeRelief = True
            Group By t.TransDate, t.YearWeek, t.ChildGuid) as tSurcharges On tSurcharges.TransDate = t.TransDate And tSurcharges.ChildGuid = t.ChildGuid
        Left Join (Select t.AccountTransactionsGuid, t.ExcursionCost
            From Classifications as c
            	Inner Join AccountTransactions as t On c.ClassificationsGuid = t.ExcursionGuid
            Where c.CCSEligible = True) as exc On exc.AccountTransactionsGuid = t.AccountTransactionsGuid
Where c.Visible = True
  And t.FeeGenerated = True
  And t.EntryType = {0}
  And t.YearWeek = '{1}'
Order by c.Surname, c.FirstName, t.TransDate", 2, startWeek.Replace("\", "\\").Replace("'", "''"))

        ' The query text is sent to the shared connector, and the result keeps the query's column
        ' aliases as column names.
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(SQLQuery)

        ' Step #3.1: Recalculates signed hours from the sign-in and sign-out times.
        Dim blnBlockUpload As Boolean = KMConstants.ShouldBlockUploadWithoutSignedHours(txtYearWeek.Text)
        For Each dr As DataRow In dt.Rows
            ' Step #3.2: Calculates SignedHours for records that are not absent.
            If Not BoolCheck(dr("Absent")) Then
                Dim dtSignedTimeIn As TimeSpan = TimeSpan.Zero, dtSignedTimeOut As TimeSpan = TimeSpan.Zero
                ' The format reads the "HH:mm:ss" text built by DATE_FORMAT in the query. A DBNull
                ' time becomes "" and fails to parse, leaving TimeSpan.Zero, so a sign-in at
                ' exactly midnight is also treated as missing. For example, "08:30:00" to
                ' "17:15:00" gives 8.75 hours, stored as "8.75".
                TimeSpan.TryParseExact($"{dr("SignedTimeIn")}", "%h':'%m':'%s", Nothing, dtSignedTimeIn)
                TimeSpan.TryParseExact($"{dr("SignedTimeOut")}", "%h':'%m':'%s", Nothing, dtSignedTimeOut)
                ' Step #3.3: Handles partially formed SignedTimes strings.
                If dtSignedTimeIn <> TimeSpan.Zero AndAlso dtSignedTimeOut <> TimeSpan.Zero Then
                    ' Step #3.4: Forces SignedHours recalculation.
                    dr("SignedHours") = (dtSignedTimeOut - dtSignedTimeIn).TotalHours.ToString("n2")
                End If
            End If

            ' Step #3.5: Forces IsMissingAttendanceTimes to be false, if warning not required.
            If Not blnBlockUpload Then
                ' When blocking does not apply to this week, the flag is cleared in every row, so
                ' neither the red row styling nor CanGridRowBeChecked sees missing times.
                dr("IsMissingAttendanceTimes") = False
            End If
        Next

        dt.TableName = TRANSACTIONS_TABLE
        ' These five columns start as DBNull in every row; CheckAttendances and
        ' ProcessReportSubmissionResponse fill them, and the Clear methods reset them.
        dt.Columns.Add("NoChangesFlag", GetType(Boolean))
        dt.Columns.Add("UploadError", GetType(String))

        dt.Columns.Add("SessionReportLatestStatus", GetType(String))
        dt.Columns.Add("SessionReportLatestStatusCode", GetType(String))
        dt.Columns.Add("SessionReportLatestChangeReason", GetType(String))

        ' A DataTable can belong to only one DataSet, and adding a second table with the same name
        ' throws, so the previous week's table is removed before the new one is added.
        grdTransactions.DataSource = dt

        If dsAttendances.Tables.Contains(TRANSACTIONS_TABLE) Then
            dsAttendances.Tables.Remove(TRANSACTIONS_TABLE)
        End If

        dsAttendances.Tables.Add(dt)

    End Sub

    ''' <summary>
    ''' Lists each report with its child name, week and charged total in the late-change selector.
    ''' Only when the dialog returns OK are the chosen reasons copied back onto the report objects,
    ''' read from the same item objects passed to SetDataSource and matched by enrolment id and
    ''' start date. Cancel returns False and leaves every report's reason unchanged.
    ''' </summary>
    Private Function RequestReasonForLateChange(sessionReports As IList(Of SessionReport)) As Boolean

        Dim dataTable As DataTable = dsAttendances.Tables(TRANSACTIONS_TABLE)

        Dim reasonForLateChangeItems As List(Of frmCCSAttendancesReasonForLateChangeSelector.ReasonForLateChangeItem) = New List(Of frmCCSAttendancesReasonForLateChangeSelector.ReasonForLateChangeItem)

        For Each sessionReport In sessionReports
            Dim reasonForLateChangeItem As frmCCSAttendancesReasonForLateChangeSelector.ReasonForLateChangeItem = New frmCCSAttendancesReasonForLateChangeSelector.ReasonForLateChangeItem()

            reasonForLateChangeItem.SessionStartDate = sessionReport.SessionReportStartDate
            reasonForLateChangeItem.YearWeek = clsYearWeekDates.GetYWFromDate(sessionReport.SessionReportStartDate)
            reasonForLateChangeItem.EnrolmentId = sessionReport.EnrolmentId

            ' The child's name comes from the first table row with the same week and enrolment id;
            ' when no row matches, FirstOrDefault gives Nothing and the name stays empty.
            reasonForLateChangeItem.ChildName = dataTable.Select($"YearWeek = '{reasonForLateChangeItem.YearWeek}' And EnrolmentId = '{reasonForLateChangeItem.EnrolmentId}'").Select(Function(row) $"{row("ChildsFullName")}").FirstOrDefault()
            ' Total shown for the report is the sum of AmountCharged over its sessions of care, so
            ' a report with no sessions shows 0.
            reasonForLateChangeItem.TotalAmount = sessionReport.SessionOfCares.Sum(Function(s) s.AmountCharged)

            reasonForLateChangeItem.SelectedReason = sessionReport.ReasonForLateChange

            reasonForLateChangeItems.Add(reasonForLateChangeItem)
        Next

        Dim frm As frmCCSAttendancesReasonForLateChangeSelector = New frmCCSAttendancesReasonForLateChangeSelector()
        frm.SetDataSource(reasonForLateChangeItems)

        If frm.ShowDialog() = DialogResult.OK Then

            For Each reasonForLateChangeItem In reasonForLateChangeItems
                ' The items were built from these same reports, so each item finds its report here
                ' by enrolment id and start date.
                sessionReports.FirstOrDefault(Function(s) s.EnrolmentId = reasonForLateChangeItem.EnrolmentId And s.SessionReportStartDate = reasonForLateChangeItem.SessionStartDate).ReasonForLateChange = reasonForLateChangeItem.SelectedReason
            Next

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Same flow as RequestReasonForLateChange, but uses the change-reason selector and reads and
    ''' writes ReasonForChange.
    ''' </summary>
    Private Function RequestReasonForChange(sessionReports As IList(Of SessionReport)) As Boolean

        Dim dataTable As DataTable = dsAttendances.Tables(TRANSACTIONS_TABLE)

        Dim reasonForChangeItems As List(Of frmCCSAttendancesReasonForChangeSelector.ReasonForChangeItem) = New List(Of frmCCSAttendancesReasonForChangeSelector.ReasonForChangeItem)

        For Each sessionReport In sessionReports
            Dim reasonForChangeItem As frmCCSAttendancesReasonForChangeSelector.ReasonForChangeItem = New frmCCSAttendancesReasonForChangeSelector.ReasonForChangeItem()

            reasonForChangeItem.SessionStartDate = sessionReport.SessionReportStartDate
            reasonForChangeItem.YearWeek = clsYearWeekDates.GetYWFromDate(sessionReport.SessionReportStartDate)
            reasonForChangeItem.EnrolmentId = sessionReport.EnrolmentId

            reasonForChangeItem.ChildName = dataTable.Select($"YearWeek = '{reasonForChangeItem.YearWeek}' And EnrolmentId = '{reasonForChangeItem.EnrolmentId}'").Select(Function(row) $"{row("ChildsFullName")}").FirstOrDefault()
            reasonForChangeItem.TotalAmount = sessionReport.SessionOfCares.Sum(Function(s) s.AmountCharged)

            reasonForChangeItem.SelectedReason = sessionReport.ReasonForChange

            reasonForChangeItems.Add(reasonForChangeItem)
        Next

        Dim frm As frmCCSAttendancesReasonForChangeSelector = New frmCCSAttendancesReasonForChangeSelector()
        frm.SetDataSource(reasonForChangeItems)

        If frm.ShowDialog() = DialogResult.OK Then

            For Each reasonForChangeItem In reasonForChangeItems
                sessionReports.FirstOrDefault(Function(s) s.EnrolmentId = reasonForChangeItem.EnrolmentId And s.SessionReportStartDate = reasonForChangeItem.SessionStartDate).ReasonForChange = reasonForChangeItem.SelectedReason
            Next

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Called on the worker thread that SubmitSessionReport starts. Each response updates every
    ''' table row with the same week and enrolment id: on success the transactions are updated, the
    ''' upload date is stamped and NoChangesFlag is set; on failure the joined errors go into
    ''' UploadError. Progress is reported once per response, then the error column and a grid
    ''' refresh are applied.
    ''' </summary>
    Public Sub ProcessReportSubmissionResponse(submissionResponses As IList(Of SessionReportSubmissionResponse))

        ' With no responses, the UploadError column stays hidden and the label keeps its earlier
        ' "Updating records" text.
        If submissionResponses.Count = 0 Then
            Return
        End If

        Dim dataTable As EnumerableRowCollection(Of DataRow) = dsAttendances.Tables(TRANSACTIONS_TABLE).AsEnumerable()
        Dim blnHasSubmissionFailures As Boolean = False

        Dim updatedRecordControl As Integer = 0

        For Each submissionResponse In submissionResponses

            Dim result As SubmitSessionReportResult = submissionResponse.Result
            Dim enrolmentId As String = result.EnrolmentId
            Dim yearWeek As String = clsYearWeekDates.GetYWFromDate(result.ReportStartDate)
            ' ToList fixes the matching rows before they are captured by the closures passed to
            ' Invoke below.
            Dim rows = dataTable.Where(
                Function(row)
                    Return $"{row("YearWeek")}" = yearWeek AndAlso $"{row("EnrolmentId")}" = enrolmentId
                End Function).ToList()

            If submissionResponse.Success Then

                ' This runs on the worker thread started in SubmitSessionReport. Only the edits to
                ' grid-bound rows are marshalled through the form's Invoke.
                mSessionAttendances.UpdateTransactionsRecords(result, rows)
                Me.Invoke(New MethodInvoker(Sub()

                                        For Each row In rows

                                            ' ToLocalTime().DateTime gives the submitted time as a
                                            ' local clock time with no offset, which is what the
                                            ' DataTable column stores.
                                            row("LatestAttendanceUploadToGovDate") = result.InitialSubmittedDate.ToLocalTime().DateTime
                                            row("NoChangesFlag") = True

                                            ' Rows that already carry a status from an earlier
                                            ' check keep it; only rows with no status code get
                                            ' "RECEIV", with its description from Statuses.All or
                                            ' "" when that code has none.
                                            If String.IsNullOrEmpty($"{row("SessionReportLatestStatusCode")}") Then
                                                row("SessionReportLatestStatus") = VALLANOR.CCS.Client.Constants.CCSConstants.SessionReport.Statuses.All.GetOrDefault("RECEIV", "")
                                                row("SessionReportLatestStatusCode") = "RECEIV"
                                                row("SessionReportLatestChangeReason") = ""
                                            End If

                                        Next

                                    End Sub))

            Else

                ' Each error becomes one line, such as "[A] first" and "[B] second" on separate
                ' lines, and every matched row gets the same text.
                Dim errors As String = String.Join(Environment.NewLine, submissionResponse.Errors.Select(Function(m) $"[{m.Code}] {m.Message}"))
                Me.Invoke(New MethodInvoker(Sub()

                                        For Each row In rows
                                            row("UploadError") = errors
                                        Next

                                    End Sub))

                blnHasSubmissionFailures = True

            End If

            ' Counts responses, not rows: three responses report "1 of 3", "2 of 3" and "3 of 3".
            updatedRecordControl += 1
            UpdateProcessingStatus($"{updatedRecordControl} of {submissionResponses.Count} record(s) updated...")

        Next

        ' A single failed response is enough for the final label to show the error colour.
        If blnHasSubmissionFailures Then
            UpdateProcessingStatus("There are errors in some records, please check the grid for red lines.", True)
        Else
            UpdateProcessingStatus("Attendances submitted and local bookings updated.")
        End If

        ' The column is shown only when some response failed, and the refresh makes the grid pick
        ' up the row changes made above.
        Me.Invoke(New MethodInvoker(Sub()
                                grdTransactions.RootTable.Columns("UploadError").Visible = blnHasSubmissionFailures
                                ' Step #4: Forces grid refresh, to trigger cell value change and apply new warning colours after upload or checking attendances.
                                grdTransactions.Refresh()
                            End Sub))

    End Sub

    Private Sub chkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged
        ExpandChecked()
    End Sub

    ''' <summary>
    ''' With no rows in the grid nothing happens, so the checkbox can change while its text stays as
    ''' it was.
    ''' </summary>
    Private Sub ExpandChecked()

        If grdTransactions.RowCount > 0 Then

            If chkExpand.Checked Then
                chkExpand.Text = "Collapse"
                grdTransactions.ExpandGroups()
            Else
                chkExpand.Text = "Expand"
                grdTransactions.CollapseGroups()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the state held in Tag to every row CanGridRowBeChecked allows, then flips Tag. For
    ''' example, Tag True checks the eligible rows and leaves False, so the next click unchecks
    ''' them.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles btnToggleSelection.Click

        Dim blnMarkAllAsChecked As Boolean = BoolCheck(btnToggleSelection.Tag)
        ' CanGridRowBeChecked judges each row through its child rows, so a grouped row is allowed
        ' only when all its children are.
        Dim gridRows As GridEXRow() = grdTransactions.GetRows()

        For Each gridRow As GridEXRow In gridRows
            If CanGridRowBeChecked(gridRow) Then
                gridRow.IsChecked = blnMarkAllAsChecked
            End If
        Next

        btnToggleSelection.Tag = Not blnMarkAllAsChecked

    End Sub

    ''' <summary>
    ''' Keeps the week-ending date in step with the typed week.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged

        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            ' The message appears only from the fourth character on, so typing the first few
            ' digits does not raise it; the date is cleared either way.
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            txtWeekEndingDate.Text = ""
            Return
        End If

        ' The week-ending date is the week's Monday plus six days, in dd/MM/yyyy form.
        txtWeekEndingDate.Text = DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)).AddDays(6).ToString("dd/MM/yyyy")

    End Sub

    ''' <summary>
    ''' Builds reports from every row of the table, not only the checked ones, so a check compares
    ''' the whole week with CCS.
    ''' </summary>
    Public Function BuildSessionReportListFromTransactions() As IList(Of SessionReport)

        ' CheckAttendances calls this on a worker, so the grid is reached through the form's Invoke.
        Me.Invoke(New MethodInvoker(Sub() grdTransactions.UpdateData()))
        Dim dataTable As DataTable = dsAttendances.Tables(TRANSACTIONS_TABLE)

        Return mSessionAttendances.BuildSessionReportListFromTransactions(dataTable.AsEnumerable())
    End Function

    ''' <summary>
    ''' Called from SubmitSessionReport on the UI thread, so the grid is used directly. UpdateData
    ''' commits pending cell edits to the table before the checked rows are read.
    ''' </summary>
    Public Function BuildSessionReportListFromSelectedTransactions() As IList(Of SessionReport)
        grdTransactions.UpdateData()

        ' Step #1: Gets the list of manually checked attendance records to submit to CCS.
        Dim selectedTransactions As List(Of DataRow) = GetCheckedRows()

        ' Step #2: Gets the list of session reports ready for CCS submission.
        Return mSessionAttendances.BuildSessionReportListFromTransactions(selectedTransactions)
    End Function

    ''' <summary>
    ''' Disables the panel, upload, close and grid and shows the wait cursor. Invoke lets it be
    ''' called from any thread; on the UI thread Invoke runs the delegate straight away.
    ''' </summary>
    Private Sub BeginLongTaskRequested()
        Me.Invoke(New MethodInvoker(Sub()

                                pnTop.Enabled = False
                                btnUploadAttendances.Enabled = False
                                btnClose.Enabled = False
                                grdTransactions.Enabled = False

                                UseWaitCursor = True
                            End Sub))
        ' Set after the controls are disabled, and FormClosing refuses to close until
        ' FinishLongTaskRequested sets it back.
        canCloseForm = False
    End Sub

    ''' <summary>
    ''' Undoes BeginLongTaskRequested. The callers run it in a Finally block, so the controls return
    ''' even after a failure.
    ''' </summary>
    Private Sub FinishLongTaskRequested()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = True
                                btnUploadAttendances.Enabled = True
                                btnClose.Enabled = True
                                grdTransactions.Enabled = True

                                UseWaitCursor = False
                            End Sub))
        canCloseForm = True
    End Sub

    Private Sub UpdateProcessingStatus(message As String, Optional isError As Boolean = False)
        'All UI elements should always be accessed from the UI thread
        Me.Invoke(New MethodInvoker(Sub()

                                lblProcessing.Text = message
                                ' Every normal message resets the background to Transparent, so an
                                ' error colour lasts only until the next status update.
                                lblProcessing.BackColor = If(isError, Color.LightCoral, Color.Transparent)

                            End Sub))
    End Sub

    ''' <summary>
    ''' Sets UploadError to DBNull in every row, so errors from an earlier upload do not remain in
    ''' the rows of a new one.
    ''' </summary>
    Private Sub ClearAttendanceUploadErrors()

        For Each row As DataRow In dsAttendances.Tables(TRANSACTIONS_TABLE).Rows
            row("UploadError") = DBNull.Value
        Next

    End Sub

    ''' <summary>
    ''' Returns every row to the state of a never-checked row, so only rows that a later check
    ''' matches get a status and a NoChangesFlag again.
    ''' </summary>
    Private Sub ClearAttendanceReportStatus()

        For Each row As DataRow In dsAttendances.Tables(TRANSACTIONS_TABLE).Rows
            row("NoChangesFlag") = False
            row("SessionReportLatestStatus") = DBNull.Value
            row("SessionReportLatestStatusCode") = DBNull.Value
            row("SessionReportLatestChangeReason") = DBNull.Value
        Next

    End Sub

    ''' <summary>
    ''' Only a single row being checked is vetted; unchecking, and changes of any other type, pass
    ''' without a test.
    ''' </summary>
    Private Sub grdTransactions_RowCheckStateChanging(sender As Object, e As RowCheckStateChangingEventArgs) Handles grdTransactions.RowCheckStateChanging
        If e.ChangeType = CheckStateChangeType.Row AndAlso e.CheckState = RowCheckState.Checked AndAlso Not CanGridRowBeChecked(e.Row) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' True only when every child row passes; All over an empty set gives True, so a row with no
    ''' children can always be checked.
    ''' </summary>
    Private Function CanGridRowBeChecked(gridRowHeader As GridEXRow) As Boolean
        Return gridRowHeader.GetChildRows().All(
            Function(gridRow As GridEXRow)

                ' Despite its name, this variable holds the row's latest CCS status code, and
                ' sessionModified holds NoChangesFlag, where True means CCS already matches the
                ' row.
                Dim lastYearWeekProcessed As String = $"{gridRow.DataRow("SessionReportLatestStatusCode")}"
                Dim sessionModified As Boolean = BoolCheck(gridRow.DataRow("NoChangesFlag"))
                Dim forbiddenUploadStatuses As String() = {"WITHDR", "MANUAL"}

                ' A row is blocked when its status is WITHDR or MANUAL, or when it has any status
                ' and NoChangesFlag is True. "RECEIV" with NoChangesFlag True is blocked; "RECEIV"
                ' with False, or no status at all, passes on to the signed-times test.
                If lastYearWeekProcessed.StringIn(forbiddenUploadStatuses) OrElse
                   Not String.IsNullOrEmpty(lastYearWeekProcessed) AndAlso sessionModified Then
                    Return False
                End If

                If Not KMConstants.AllowUploadAttendancesWithoutSignedHours Then

                    ' Missing signed times block the row only when uploads without signed hours
                    ' are not allowed.
                    If BoolCheck(gridRow.Cells("IsMissingAttendanceTimes").Value) Then
                        Return False
                    End If

                End If

                Return True
            End Function)
    End Function

    ''' <summary>
    ''' Each checked grid row is bound to a DataRowView, and its Row gives the DataRow in the shared
    ''' table; with nothing checked the list is empty.
    ''' </summary>
    Private Function GetCheckedRows() As List(Of DataRow)
        Return grdTransactions.GetCheckedRows.Select(Function(row) (CType(row.DataRow, DataRowView)).Row).ToList()
    End Function

    ''' <summary>
    ''' Any new filter could hide rows that are still checked, so all checks are cleared and Tag is
    ''' reset so the next toggle click checks.
    ''' </summary>
    Private Sub grdTransactions_FilterApplied(sender As Object, e As EventArgs) Handles grdTransactions.FilterApplied
        grdTransactions.UnCheckAllRecords()
        btnToggleSelection.Tag = True
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub frmUploadAttendances_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Close requests during a long task, including the Close button, are refused with a
        ' message instead.
        If Not canCloseForm Then
            e.Cancel = True
            Me.ShowErrorMessage($"Hey, I am doing some work still.{Environment.NewLine}Go grab a coffee [ for your and for me, two sugar and a little bit of milk please ;) ] and come back soon.", "Coffee Time ^-^")
        End If
    End Sub

    ''' <summary>
    ''' Filters are removed first, so unchecking the box shows every row again.
    ''' </summary>
    Private Sub chkShowModifiedNotUploadedOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowModifiedNotUploadedOnly.CheckedChanged

        grdTransactions.RemoveFilters()

        If chkShowModifiedNotUploadedOnly.Checked Then

            With grdTransactions.RootTable
                ' The filter keeps rows whose NoChangesFlag is False and whose status code is
                ' neither WITHDR nor MANUAL, the same test CheckAttendances uses to decide if more
                ' is left to upload.
                Dim fcOnlyNotUploaded = New GridEXFilterCondition(.Columns("NoChangesFlag"), ConditionOperator.Equal, False)
                Dim fcNotWithdrawn = New GridEXFilterCondition(.Columns("SessionReportLatestStatusCode"), ConditionOperator.NotIn, New String() {"WITHDR", "MANUAL"})
                fcOnlyNotUploaded.AddCondition(LogicalOperator.And, fcNotWithdrawn)
                .ApplyFilter(fcOnlyNotUploaded)
            End With

        End If

    End Sub

    ''' <summary>
    ''' Colours a record red when any of its child records is missing attendance times, and puts a
    ''' tooltip on that child's SignedTimes cell.
    ''' </summary>
    Private Sub grdTransactions_LoadingRow(sender As Object, e As RowLoadEventArgs) Handles grdTransactions.LoadingRow

        If e.Row.RowType = RowType.Record Then

            ' Step #1: Looks for any problem on each child session.
            For Each childRow As GridEXRow In e.Row.GetChildRecords()
                ' Compares against -1, the numeric value Visual Basic gives True.
                If NumCheck(CType(childRow.DataRow, DataRowView)("IsMissingAttendanceTimes")) = -1 Then

                    ' The style is created only once per row, so several children with missing
                    ' times share the same red style.
                    If e.Row.RowStyle Is Nothing Then
                        e.Row.RowStyle = New GridEXFormatStyle() With {
                            .ForeColor = Color.IndianRed
                        }
                    End If
                    childRow.Cells("SignedTimes").ToolTipText = $"Missing attendance times. Mandatory starting Jan/2019. "
                End If
            Next

        End If

    End Sub

    Private Sub grdTransactions_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles grdTransactions.FormattingRow

    End Sub

    ''' <summary>
    ''' Runs on the UI thread from the upload button, except for response processing. It builds
    ''' reports from the checked rows, gets the week's CCS reports (cached when possible), keeps
    ''' only the delta, prompts for change and late-change reasons, sends the reports through the
    ''' progress dialog, and then records the responses on a worker. Cancelling either prompt stops
    ''' the upload before anything is sent.
    ''' </summary>
    Private Async Function SubmitSessionReport() As Task

        ClearAttendanceUploadErrors()

        grdTransactions.UpdateData()

        UpdateProcessingStatus("Fetching attendances to submit.")
        ' Step #2.2: Gets acceptable transactions for CCS submission.
        Dim dataTable As DataTable = dsAttendances.Tables(TRANSACTIONS_TABLE)
        Dim transactions As EnumerableRowCollection(Of DataRow) = dataTable.AsEnumerable()
        ' Step #2.3: From the checked transactions -> build the session reports DTO structures.
        Dim sessionReports As IList(Of SessionReport) = BuildSessionReportListFromSelectedTransactions()

        ' Step #3: Gets session reports already informed to CCS for the selected yearWeek.
        UpdateProcessingStatus("Loading session reports from CCS.")

        ' When a check already downloaded this week, the cached list is reused and no request is
        ' made.
        Dim currentCheckpointSessionReports As IList(Of SessionReport) = Await DownloadCurrentSessionsReportForYearWeek(txtYearWeek.Text)

        ' Step #4: Generates the delta between local saved sessions and the informed sessions, and returns a list of sessions ready to be sent to CCS.
        UpdateProcessingStatus("Generating session report delta.")
        ' The third argument is False here and True in CheckAttendances.
        Dim sessionReportsToBeSubmitted As List(Of SessionReport) = mSessionAttendances.GenerateDeltaBetweenSessionsList(sessionReports, currentCheckpointSessionReports, False).ToList()

        ' An empty delta means CCS already holds every checked report as it is locally, so nothing
        ' is sent and the checks are kept.
        If sessionReportsToBeSubmitted.Count > 0 Then

            ' The prompts edit the same report objects held in sessionReportsToBeSubmitted, so the
            ' reasons chosen here are the ones sent. The change-reason prompt comes first, then
            ' the late-change prompt.
            Dim sessionReportsWhichRequireVariationReason = sessionReportsToBeSubmitted.Where(Function(s) s.Action = "VARY" AndAlso String.IsNullOrWhiteSpace(s.ReasonForChange)).ToList()
            If sessionReportsWhichRequireVariationReason.Count > 0 Then
                If Not Me.RequestReasonForChange(sessionReportsWhichRequireVariationReason) Then
                    UpdateProcessingStatus("Upload cancelled...")
                    Return
                End If
            End If

            ' Only VARY reports can need a late-change reason, and only when the client's rule
            ' says so for the report's start date.
            Dim sessionReportsWhichRequireReasonForLateChange = sessionReportsToBeSubmitted.Where(Function(s) s.Action = "VARY" AndAlso VALLANOR.CCS.Client.Constants.CCSConstants.SessionReport.Rules.ShouldRequestReasonForLateChange(s.SessionReportStartDate) AndAlso String.IsNullOrWhiteSpace(s.ReasonForLateChange)).ToList()
            If sessionReportsWhichRequireReasonForLateChange.Count > 0 Then
                If Not Me.RequestReasonForLateChange(sessionReportsWhichRequireReasonForLateChange) Then
                    UpdateProcessingStatus("Upload cancelled...")
                    Return
                End If
            End If

            UpdateProcessingStatus($"Uploading {sessionReportsToBeSubmitted.Count} session reports")

            ' The dialog gets the reports to send together with the checked rows, and what it
            ' returns is processed below.
            Dim submissionResponses As IList(Of SessionReportSubmissionResponse) =
                frmUploadAttendancesProgressDialog.ShowUploadAttendancesDialog(sessionReportsToBeSubmitted, GetCheckedRows())

            ' The controls are locked only after the dialog returns, for the part that runs on the
            ' worker thread.
            BeginLongTaskRequested()
            UpdateProcessingStatus("Session report(s) uploaded. Updating records.")
            Try

                Await Task.Run(Sub()
                                   Me.ProcessReportSubmissionResponse(submissionResponses)
                               End Sub)

            Finally
                FinishLongTaskRequested()
            End Try

            ' Remove cached checkpoint session lists.
            dicSessionReportsByYearWeek.Remove(txtYearWeek.Text)
            ' The cache entry for this week was removed on the line above, so the next check or
            ' upload downloads fresh reports; clearing the checks means the next upload starts
            ' with no rows selected.
            grdTransactions.UnCheckAllRecords()

        Else

            UpdateProcessingStatus("Nothing to send...")
            ' The message is shown in both the label and a message box.
            MessageBox.Show("nothing to send...")

        End If
    End Function

    ''' <summary>
    ''' Any exception from the awaited upload lands here and is shown, instead of leaving the Async
    ''' Sub handler.
    ''' </summary>
    Private Async Sub butSendRecords_Click(sender As Object, e As EventArgs) Handles btnUploadAttendances.Click

        Try
            Await SubmitSessionReport()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try

    End Sub

    ''' <summary>
    ''' In kiosk training mode a check only shows a message, and nothing is reset or downloaded.
    ''' </summary>
    Private Async Sub btnCheckAttendances_Click(sender As Object, e As EventArgs) Handles btnCheckAttendances.Click

        If My.Settings.KM_KioskTrainingModeActivated Then

            MessageBox.Show("This Option uploads all Attendances to the CCS System.")

        Else

            Try

                ' Selection, errors and statuses are reset, so rows CCS does not report for this
                ' week end up with NoChangesFlag False and no status. Before a week is displayed
                ' there is no table, and the error is shown as an upload's is.
                grdTransactions.UnCheckAllRecords()
                ClearAttendanceUploadErrors()
                ClearAttendanceReportStatus()

                grdTransactions.UpdateData()
                Application.DoEvents()

                ' Begin runs before the worker starts, and the Finally block unlocks the form even
                ' if the check fails.
                BeginLongTaskRequested()
                ' CheckAttendances runs on a worker thread and reaches the grid table only through
                ' the form's Invoke. That needs the UI thread to be free, as it is while this
                ' Await is pending.
                Await Task.Run(AddressOf CheckAttendances)

            Catch ex As Exception

                Me.ShowErrorMessage(ex, "Unsuccessful")

            Finally
                FinishLongTaskRequested()
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Runs on a worker thread. It builds reports from every row, downloads the week's reports,
    ''' generates the delta, then for each downloaded report not withdrawn writes the status, change
    ''' reason and NoChangesFlag to its rows. Finally it counts what is left to upload and, through
    ''' Invoke, sets the filter, expands the groups and enables upload and select-all.
    ''' </summary>
    Private Async Function CheckAttendances() As Task

        ' Step #1: Gets the list of attendance records to check against CCS.
        UpdateProcessingStatus("Fetching attendances to submit.")

        Dim dataTable As DataTable = dsAttendances.Tables(TRANSACTIONS_TABLE)

        ' Step #2: Prepare CCS session report structures for saving in local DB.
        Dim currentStateSessionReports As IList(Of SessionReport) = BuildSessionReportListFromTransactions()

        ' Step #3: Gets session reports already informed to CCS for the selected yearWeek.
        UpdateProcessingStatus("Loading session reports from CCS.")

        ' The week text is read through Invoke, since this code runs on a worker thread.
        Dim weekText As String = Nothing
        Me.Invoke(New MethodInvoker(Sub() weekText = txtYearWeek.Text))
        Dim previousCheckpointSessionReports As IList(Of SessionReport) = Await DownloadCurrentSessionsReportForYearWeek(weekText)

        ' Step #4: Generates the delta between local saved sessions and the informed sessions, and returns a list of sessions ready to be sent to CCS.
        UpdateProcessingStatus("Generating session report delta.")

        ' Reports in this delta are those whose local state differs from CCS, so they are the ones
        ' that still need an upload.
        Dim updatedSessions As List(Of SessionReport) = mSessionAttendances.GenerateDeltaBetweenSessionsList(currentStateSessionReports, previousCheckpointSessionReports, True).ToList()

        ' There is one task per downloaded report. Each blocks in the form's Invoke until the UI
        ' thread applies its row changes, and all must finish before the upload summary below is
        ' computed.
        Await Task.WhenAll(previousCheckpointSessionReports.Select(
            Function(sessionReport)
                Return Task.Run(
                    Sub()
                        Dim yearWeek As String = clsYearWeekDates.GetYWFromDate(sessionReport.SessionReportStartDate)
                        Dim enrolmentId As String = sessionReport.EnrolmentId

                        ' Rows of a withdrawn report are left as ClearAttendanceReportStatus set
                        ' them, with no status and NoChangesFlag False.
                        If Not VALLANOR.CCS.Client.Constants.CCSConstants.SessionReport.Rules.WasSessionReportWithdrawn(sessionReport.Statuses) Then

                            ' The latest status and change reason are the entries with the newest
                            ' TimeStamp; with no change reasons, the ?. gives Nothing and the
                            ' reason becomes "".
                            Dim latestSessionReportStatus As SessionReportStatus = sessionReport.Statuses.OrderByDescending(Function(s) s.TimeStamp).FirstOrDefault()
                            Dim latestChangeReason As String = $"{sessionReport.ChangeReasons.OrderByDescending(Function(s) s.TimeStamp).FirstOrDefault()?.ReasonText}"
                            ' True when the delta holds no report for this enrolment and start
                            ' date, that is, when CCS already matches the local rows.
                            Dim noChangesFlag As Boolean = Not updatedSessions.Any(Function(s) s.EnrolmentId = enrolmentId AndAlso s.SessionReportStartDate = sessionReport.SessionReportStartDate)

                            Me.Invoke(New MethodInvoker(Sub()
                                                    ' All rows of the same week and enrolment id take
                                                    ' the same values, since one report covers them
                                                    ' together.
                                                    Dim rows As DataRow() = dataTable.Select($"YearWeek = '{yearWeek}' And EnrolmentId = '{enrolmentId}'")
                                                    For Each row As DataRow In rows
                                                        row("NoChangesFlag") = noChangesFlag
                                                        row("SessionReportLatestStatus") = VALLANOR.CCS.Client.Constants.CCSConstants.SessionReport.Rules.GetLatestStatusDescription(sessionReport.Statuses)
                                                        row("SessionReportLatestStatusCode") = latestSessionReportStatus.Status
                                                        row("SessionReportLatestChangeReason") = latestChangeReason
                                                    Next
                                                End Sub))

                        End If
                    End Sub)
            End Function))

        'update the grid so the client can see the data has been updated
        Dim anyMoreToUpload As Boolean = dataTable.Select("NoChangesFlag = False And SessionReportLatestStatusCode Not In ('WITHDR', 'MANUAL')").Count > 0

        UpdateProcessingStatus("Attendances checked, you can upload the attendances now, thanks ;)")
        ' Checking the filter box when rows are left applies the not-uploaded filter; expanding
        ' the groups and enabling upload and select-all then follow.
        Me.Invoke(New MethodInvoker(Sub()
                                chkShowModifiedNotUploadedOnly.Checked = anyMoreToUpload
                                chkExpand.Checked = True
                                btnUploadAttendances.Enabled = True
                                btnToggleSelection.Enabled = True
                            End Sub))
    End Function

    ''' <summary>
    ''' Returns the week's reports from the cache when present; otherwise downloads them for the
    ''' week's Monday.
    ''' </summary>
    Private Async Function DownloadCurrentSessionsReportForYearWeek(yearweek As String) As Task(Of IList(Of SessionReport))

        Dim mondayDate As DateTime
        ' The cache key is the year-week text exactly as passed, so the same week written in
        ' another form is a miss.
        If dicSessionReportsByYearWeek.ContainsKey(yearweek) Then
            Return dicSessionReportsByYearWeek.Item(yearweek)
        Else
            mondayDate = clsYearWeekDates.GetMondayDateFromYW(yearweek)
        End If

        Try

            ' The path list asks for each report's sessions of care with their attendances and
            ' other subsidies, plus its change reasons and statuses, which the check and the
            ' reason prompts read.
            Dim response = Await _ccsClient.SessionReport.GetSessionReportsAsync(
                Nothing,
                mondayDate,
                False,
                New String() {
                    $"{NameOf(SessionReport.SessionOfCares)}/{NameOf(SessionReportCareDate.Attendances)}",
                    NameOf(SessionReport.ChangeReasons),
                    $"{NameOf(SessionReport.SessionOfCares)}/{NameOf(SessionReportCareDate.OtherSubsidies)}",
                    NameOf(SessionReport.SessionOfCares),
                    NameOf(SessionReport.Statuses)})

            Dim sessionReports As List(Of SessionReport) = response.ToList()
            ' An empty result is not cached, so a week with no lodged reports is downloaded again
            ' on the next check or upload.
            If sessionReports.Any() Then dicSessionReportsByYearWeek.Add(yearweek, sessionReports)

            Return sessionReports

        Catch ex As Exception
            ' On failure the error goes to the caller, which shows it and stops the check or
            ' upload, so a failed download is never taken for a week with no reports lodged.
            Throw
        End Try

    End Function

End Class
