' Shows one session report in a modal dialog and offers the actions that are allowed on it.
' ShowDetailsDialog passes in a SessionDetails and a read-only flag. On load, the form takes an
' ICCSClient from the service provider and fetches the report by enrolment id and report start
' date when no report was supplied. LoadUI then fills the text boxes and both grids, and enables
' the action buttons from the report's statuses. Network calls disable the main panel and show the
' wait cursor until they end, whether they succeed or fail; the button handlers all read the
' report held in mSessionDetails.
Imports System.Threading
Imports VALLANOR.CCS.Client.Constants
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSSessionReportDetailsDialog


#Region "Nested types"

	''' <summary>
	''' Details of a session report
	''' </summary>
	Public Class SessionDetails
		''' <summary>
		''' Session report
		''' </summary>
		''' <value>The session report</value>
		Public Property SessionReport() As VALLANOR.CCS.Client.Entities.SessionReports.SessionReport

		''' <summary>
		''' Child name
		''' </summary>
		''' <value>The child name</value>
		Public Property ChildName() As String

		''' <summary>
		''' Guardian name
		''' </summary>
		''' <value>the Guardian name</value>
		Public Property GuardianName() As String


		''' <summary>
		''' The Enrolment ID
		''' </summary>
		''' <value>The enrolment id</value>
		Public Property EnrolmentId() As String

		''' <summary>
		''' Report start date
		''' </summary>
		''' <value>the report start date</value>
		''' <remarks>This is ONLY used to find the report and load the details. The report start date should NOT be changed</remarks>
		Public Property ReportStartDate() As DateTime
	End Class

#End Region ' Nested types

#Region "Fields"

	''' <summary>
	''' Navigation paths requested with the report, so that the care dates arrive with their
	''' attendances and other subsidies, and the statuses arrive too; LoadSessionsOfCare and the
	''' button rules read these.
	''' </summary>
	Private Shared DefaultExpandOptions As String() = {"SessionOfCares/Attendances", "SessionOfCares/OtherSubsidies", "SessionOfCares", "Statuses"}
	''' <summary>
	''' Session details to show
	''' </summary>
	Private mSessionDetails As SessionDetails


	Private _ccsClient As VALLANOR.CCS.Client.ICCSClient

	''' <summary>
	''' Set only through ShowDetailsDialog; together with the report's lock flag it decides whether
	''' the actions group box is enabled.
	''' </summary>
	Private isReadOnly As Boolean = False



#End Region ' Fields

#Region "Private Methods"

	''' <summary>
	''' Loads the UI
	''' </summary>
	Private Sub LoadUI()

		LoadDetails()

		' Actions stay enabled unless the dialog is read-only and the report's lock flag is
		' exactly "Y". For example, read-only with a lock of "N" still leaves them enabled.
		gboxActions.Enabled = Not isReadOnly OrElse mSessionDetails.SessionReport.IsSessionReportLocked <> "Y"

		' Resubmitting as no change is offered only while the statuses put the report in a dispute
		' state.
		btnResubmitAsNoChange.Enabled = CCSConstants.SessionReport.Rules.IsReportInDisputeState(mSessionDetails.SessionReport.Statuses)
		' Withdraw is offered only if the report is not already in a withdraw state and was never
		' withdrawn before.
		btnWithdraw.Enabled = Not CCSConstants.SessionReport.Rules.IsReportInWithdrawState(mSessionDetails.SessionReport.Statuses) AndAlso Not CCSConstants.SessionReport.Rules.WasSessionReportWithdrawn(mSessionDetails.SessionReport.Statuses)
	End Sub

	''' <summary>
	''' Shows the details dialog for the given details
	''' </summary>
	Public Overloads Shared Sub ShowDetailsDialog(details As SessionDetails, Optional isReadOnly As Boolean = False)
		' The fields are set before ShowDialog, so the Load handler sees them.
		Dim f As New frmCCSSessionReportDetailsDialog() With {
			.isReadOnly = isReadOnly,
			.mSessionDetails = details
		}
		f.ShowDialog()
	End Sub

	''' <summary>
	''' Loads the details
	''' </summary>
	Private Sub LoadDetails()

		' With no report there is nothing to show, so every box keeps its designer value.
		If mSessionDetails Is Nothing OrElse mSessionDetails.SessionReport Is Nothing Then Return

		txtEnrolment.Text = mSessionDetails.SessionReport.EnrolmentId
		txtChild.Text = mSessionDetails.ChildName
		txtGuardian.Text = mSessionDetails.GuardianName
		' Parsing falls back to the default given here when UpdatedDateTime cannot be read as a
		' date.
		txtLastUpdateTime.Text = $"{DateTimeUtils.ParseDateOrDefault(mSessionDetails.SessionReport.UpdatedDateTime, ""):dd/MM/yyyy HH:mm}"
		' Maps the reason code to its description, and shows the raw code when it is not in the
		' lookup.
		txtReasonForChange.Text = CCSConstants.SessionReport.ReasonsForChange.All.GetOrDefault(mSessionDetails.SessionReport.ReasonForChange, mSessionDetails.SessionReport.ReasonForChange)
		Dim sessionStart As String = $"{DateTimeUtils.ParseDateOrDefault(mSessionDetails.SessionReport.SessionReportStartDate, ""):dd/MM/yy}"
		Dim sessionEnd As String = $"{DateTimeUtils.ParseDateOrDefault(mSessionDetails.SessionReport.SessionReportEndDate, ""):dd/MM/yy}"
		txtSessionStartEnd.Text = $"{sessionStart} - {sessionEnd}"
		' The statuses are copied into a table so that codes can be swapped for descriptions
		' before binding, without touching the report itself.
		Dim statuses As DataTable = mSessionDetails.SessionReport.Statuses.ToDataTable()
		For Each row As DataRow In statuses.Rows
			row("status") = CCSConstants.SessionReport.Statuses.All.GetOrDefault($"{row("status")}", $"{row("status")}")
			row("reason") = CCSConstants.SessionReport.ReasonsForChange.All.GetOrDefault($"{row("reason")}", $"{row("reason")}")
			' Converts the timestamp to local time, and keeps the original cell value when it
			' cannot be parsed.
			row("timeStamp") = DateTimeUtils.ParseFormattedDateOrDefaultToLocal($"{row("timeStamp")}", row("timeStamp"))
		Next
		grdStatus.DataSource = statuses
		' Computed from the report's own statuses, not from the translated table.
		txtLatestStatus.Text = CCSConstants.SessionReport.Rules.GetLatestStatusDescription(mSessionDetails.SessionReport.Statuses)
		LoadSessionsOfCare()
	End Sub


	''' <summary>
	''' Loads the session of care info in the grid
	''' </summary>
	Private Sub LoadSessionsOfCare()
		' The startTime and endTime columns are declared but left unset; the grid shows
		' sessionTimes and attendanceTimes instead.
		Dim restable As New DataTable
		With restable.Columns
			.Add("date", GetType(DateTime))
			.Add("startTime", GetType(String))
			.Add("endTime", GetType(String))
			.Add("sessionFeeDescription", GetType(String))
			.Add("sessionUnitOfMeasure", GetType(String))
			.Add("amountCharged", GetType(Decimal))
			.Add("otherSubsidiesAmount", GetType(Decimal))
			.Add("isChildAbsent", GetType(Boolean))
			.Add("absenceDocumentHeld", GetType(Boolean))
			.Add("absenceReason")
			.Add("isPreSchoolProgram", GetType(Boolean))
			.Add("sessionTimes", GetType(String))
			.Add("attendanceTimes", GetType(String))


		End With

		For Each careDate As VALLANOR.CCS.Client.Entities.SessionReports.SessionReportCareDate In mSessionDetails.SessionReport.SessionOfCares
			Dim row As DataRow = restable.NewRow()
			' DBNull keeps the typed DateTime column empty when the date cannot be parsed.
			row("date") = DateTimeUtils.ParseDateOrDefault(careDate.Date, DBNull.Value)
			row("sessionTimes") = $"{careDate.StartTime:hh':'mm} - {careDate.EndTime:hh':'mm}"
			' Absent children get no attendance text, so the cell stays DBNull.
			If Not careDate.IsChildAbsent Then
				Dim attTime As VALLANOR.CCS.Client.Entities.SessionReports.AttendanceTime = careDate.Attendances?.FirstOrDefault()
				' Only the first attendance is shown; with no attendances the null-conditionals
				' leave just " - ".
				row("attendanceTimes") = $"{attTime?.TimeIn:hh':'mm} - {attTime?.TimeOut:hh':'mm}"
			End If
			' Keeps the text before the first "@", so "Long Day@8" shows as "Long Day". The
			' interpolation lets Contains run even when the description is Nothing.
			row("sessionFeeDescription") = If($"{careDate.SessionFeeDescription}".Contains("@"), careDate.SessionFeeDescription.Split("@"c)(0), careDate.SessionFeeDescription)
			row("sessionUnitOfMeasure") = CCSConstants.FeeUnitOfMeasures.All.GetOrDefault(careDate.SessionUnitOfMeasure, careDate.SessionUnitOfMeasure)
			row("amountCharged") = careDate.AmountCharged
			' Sums the charges of all other subsidies for the date; an empty list gives 0.
			row("otherSubsidiesAmount") = Aggregate o In careDate.OtherSubsidies Into Sum(o.AmountCharged)
			row("isChildAbsent") = careDate.IsChildAbsent
			row("absenceDocumentHeld") = careDate.AbsenceDocumentHeld
			row("absenceReason") = careDate.AbsenceReason
			' A missing pre-school value shows as False.
			row("isPreSchoolProgram") = careDate.IsPreSchoolProgram.GetValueOrDefault()
			restable.Rows.Add(row)
		Next

		grdSessionsOfCare.DataSource = restable

	End Sub

	''' <summary>
	''' Starts the withdraw process for the selected session report
	''' </summary>
	Private Sub btnWithdraw_Click(sender As Object, e As EventArgs) Handles btnWithdraw.Click
		' Hands the report's enrolment id and start date to the withdraw dialog.
		frmSessionReportWithdrawDialog.ShowWithdrawDialog(mSessionDetails.SessionReport.EnrolmentId, mSessionDetails.SessionReport.SessionReportStartDate)
	End Sub

	''' <summary>
	''' Paired with FinishLongTaskRequested in a Finally block, so the panel is re-enabled after a
	''' failure as well.
	''' </summary>
	Private Sub BeginLongTaskRequested()
		pnMain.Enabled = False
		Me.UseWaitCursor = True
	End Sub

	Private Sub FinishLongTaskRequested()
		pnMain.Enabled = True
		Me.UseWaitCursor = False
	End Sub


#End Region ' Private Methods

	Private Sub frmCCSSessionReportDetailsDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Resolved here, and used both for the fetch below and for the resubmit button.
		_ccsClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)()
		Me.RunOnLoaded(
			Async Function()

				Try

					BeginLongTaskRequested()
					' A report passed in by the caller is reused. Otherwise the first report
					' returned for the enrolment and start date is taken, and an empty result
					' throws, which ends in the error message below.
					If mSessionDetails.SessionReport Is Nothing Then
						mSessionDetails.SessionReport = (Await _ccsClient.SessionReport.GetSessionReportsAsync(mSessionDetails.EnrolmentId, mSessionDetails.ReportStartDate, False, DefaultExpandOptions, Nothing)).First()
					End If

					' Invoke runs LoadUI on the form's UI thread, since it sets control
					' properties.
					Me.Invoke(New MethodInvoker(Sub() LoadUI()))

				Catch ex As Exception
					Me.ShowErrorMessage(ex, "Unsuccessful")
				Finally

					FinishLongTaskRequested()
				End Try

			End Function
		)
	End Sub

	''' <summary>
	''' Re-submits the session report as is
	''' </summary>
	Private Async Sub btnResubmitAsNoChange_Click(sender As Object, e As EventArgs) Handles btnResubmitAsNoChange.Click
		Dim reason As String = InputBox("Type the reason for no change.", "Reason for no change.")
		' A blank reason, or a cancelled prompt, returns before any busy state or call is made.
		If String.IsNullOrWhiteSpace(reason) Then Return
		BeginLongTaskRequested()
		Try
			' Sends the currently loaded report; the dialog is not reloaded afterwards.
			Dim response = Await _ccsClient.SessionReport.ResubmitAsNoChangeAsync(mSessionDetails.SessionReport, reason)
			response.ShowMessage()
		Catch ex As Exception
			Me.ShowErrorMessage(ex, "Unsuccessful")
		Finally
			FinishLongTaskRequested()
		End Try
	End Sub

	Private Sub frmCheckEnrolmentEntitlements_Click(sender As Object, e As EventArgs) Handles frmCheckEnrolmentEntitlements.Click
		' Opens the entitlement dialog for this report's enrolment.
		frmCCSEnrolmentEntitlementDialog.ShowEntitlementDialog(mSessionDetails.SessionReport.EnrolmentId)
	End Sub

	Private Sub btnViewSubsidyEntitlement_Click(sender As Object, e As EventArgs) Handles btnViewSubsidyEntitlement.Click
		' Passes enrolment, report start date and child name, so the subsidy dialog shows the same
		' child and period.
		Dim f As New frmSessionSubsidyDetailsDialog() With {.enrolmentId = mSessionDetails.SessionReport.EnrolmentId, .reportStartDate = mSessionDetails.SessionReport.SessionReportStartDate, .childName = mSessionDetails.ChildName}
		f.ShowDialog()
	End Sub

End Class
