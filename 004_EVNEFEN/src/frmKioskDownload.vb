' Downloads one year-week of bookings from the kiosk admin service and reconciles them into the
' local AccountTransactions rows, optionally saving the signature images too. After the form
' loads, Init checks the digital key, authenticates, stores the token, records the centre's web
' login id and loads the session and child lookup tables. btnStart_Click runs StartDownloadAsync
' on a pool thread. That method fetches the week, lets the user assign sessions to bookings that
' lack one, merges those choices, runs UpdateTransactions, resummarises the accounts of created
' transactions and then downloads signatures. Worker code reaches the controls only through the
' Invoke-based helpers UpdateStatus, IncrementProgress and PrintErrorMessage. A
' CancellationTokenSource created for each run is polled between bookings and signatures, and
' SelectedWeek and authToken must be set before Start is pressed.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Threading
Imports Newtonsoft.Json.Linq

Public Class frmKioskDownload

    ''' <summary>
    ''' Holds the year-week text with spaces and mask prompt characters removed. It is set only
    ''' while the text box holds a valid week and is reset to empty otherwise. The booking SQL
    ''' filter and every API call use it.
    ''' </summary>
    Private SelectedWeek As String

    ' Used to cancel the request
    ' since we can cancel the request with the HTTP client.
    Private tokenSource As CancellationTokenSource


    ''' <summary>
    ''' This default instance is replaced in Load by one built for either the testing or the live
    ''' base address.
    ''' </summary>
    Private kioskApiClient As AdminApiClient = New AdminApiClient
    Private autoSyncDispatcher As DispatcherTimer = Nothing

    ''' <summary>
    ''' Set by Init from KioskAuthenticate. StartDownloadAsync fetches nothing while it is empty,
    ''' and every signature request passes it on.
    ''' </summary>
    Private authToken As String = Nothing


    '#################################################################################################################
    ' Class properties
    '#################################################################################################################

    Private dtSessions As DataTable
    ''' <summary>
    ''' Holds only visible children. It is used, together with dtSessions, to find the family and
    ''' session data when a kiosk-created booking has no local transaction.
    ''' </summary>
    Private dtChildren As DataTable

    ''' <summary>
    ''' autoSync and autoSyncYearWeek are set by ShowAndStartDownload's object initializer before
    ''' Show, so Load and Init already see them.
    ''' </summary>
    Private autoSync As Boolean = False
    Private autoSyncYearWeek As String = ""

    ''' <summary>
    ''' Read once in Load. It picks the API base address and turns the form background orange-red as
    ''' a visual cue.
    ''' </summary>
    Private trainingModeActivated As Boolean

    ''' <summary>
    ''' Cleared at the start of each UpdateTransactions. It collects per-booking anomalies and
    ''' successes, and the report shows them after the run only when it has items.
    ''' </summary>
    Private downloadReportManager As KioskDownloadReportManager = New KioskDownloadReportManager

    ''' <summary>
    ''' The key has the form ChildGuid@FamilyGuid@YearWeek and the value is the child's display
    ''' name. The dictionary keeps one entry per child and week, so each is resummarised once. It is
    ''' cleared at every Start.
    ''' </summary>
    Private lstChildrenToBeSummarised As Dictionary(Of String, String) = New Dictionary(Of String, String)

    '#################################################################################################################
    ' Class events
    '#################################################################################################################
    Private Sub frmKioskDownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The workers reach the controls through the form's Invoke (Mono's WPF Dispatcher does not
        ' run with the WinForms message loop).
        trainingModeActivated = My.Settings.KM_KioskTrainingModeActivated

        ' The training flag selects the testing or the live server; all later calls use this
        ' client.
        kioskApiClient = New AdminApiClient(If(trainingModeActivated, "https://admin-testing.kiosk-service.example", "https://admin.kiosk-service.example"))

        If trainingModeActivated Then
            Me.BackColor = Color.OrangeRed
        End If

        ' Assigning the text fires txtYearWeek_TextChanged, which validates it and fills
        ' SelectedWeek and the date label.
        txtYearWeek.Text = If(autoSync, autoSyncYearWeek, clsCentreDetails.CentreYearWeek)
        ' Init is handed to RunOnLoaded rather than awaited here, so Load returns before
        ' authentication starts.
        Me.RunOnLoaded(AddressOf Init)
    End Sub

    Private Sub LoadDataTables()

        ' One row per session joined to its classification. It supplies the amount, hours, times,
        ' type of care and session name that are copied into newly created transactions.
        dtSessions = gblDBConnector.GetDataTable("Select s.SessionsGuid, concat(c.Code,' - ',c.Name) as SessionDescription, s.Name as SessionName
		                                                    ,s.Hours as SessionHours, s.Cost as SessionAmount
		                                                    ,s.Start as SessionTimeIn, s.Finish as SessionTimeOut
		                                                    ,s.ClassGuid, c.TypeOfCare, c.Id as ClassId
                                                    From Sessions as s
                                                    Inner Join Classifications as c on c.ClassificationsGuid = s.ClassGuid")

        dtChildren = gblDBConnector.GetDataTable("Select c.ChildrenGuid as ChildGuid, f.FamilyGuid
                                                    From Children as c
                                                    Inner Join Families as f On c.FamilyGuid = f.FamilyGuid
                                                    Where c.Visible = true")

    End Sub

    ''' <summary>
    ''' Throws rather than returning a flag, so Init's catch shows the message and closes the form
    ''' before any network call.
    ''' </summary>
    Private Sub CheckKmDigitalKey()
        If String.IsNullOrEmpty(clsCentreDetails.KmKioskDigitalKey) Then
            Throw New InvalidOperationException($"The digital key to connect with KM Kiosk Server is missing.{Environment.NewLine}{Environment.NewLine}Please go to Settings > Centre Details > Integration and fill up the field KM Kiosk Digital Key with your key.")
        End If
    End Sub

    ''' <summary>
    ''' Writes the message and then one red bold line per exception in the InnerException chain.
    ''' Each level adds a dash: an outer exception with one inner one gives "- outer" and then "--
    ''' inner".
    ''' </summary>
    Public Sub PrintErrorMessage(message As String, ex As Exception)

        Me.Invoke(New MethodInvoker(Sub()
                                lstLog.Items.Add(New ListBoxStyledItem() With {
                                        .Text = message,
                                        .ForeColor = Color.Red,
                                        .IsFontBold = True
                                    })

                                Dim index As String = "-"
                                Dim tempEx As Exception = ex

                                Do
                                    lstLog.Items.Add(New ListBoxStyledItem() With {
                                        .Text = $"{index} {tempEx.Message}",
                                        .ForeColor = Color.Red,
                                        .IsFontBold = True
                                    })
                                    ' index is a String, so += appends another dash instead of
                                    ' doing arithmetic.
                                    index += "-"
                                    tempEx = tempEx.InnerException
                                Loop While (tempEx IsNot Nothing)
                            End Sub))

    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so a worker thread calling this waits until the line is in the list.
    ''' With autoSelectLine the list scrolls to the new line.
    ''' </summary>
    Public Sub UpdateStatus(statusText As String, Optional autoSelectLine As Boolean = False)
        Me.Invoke(New MethodInvoker(Sub()
                                lstLog.Items.Add(statusText)
                                If autoSelectLine Then
                                    lstLog.SelectedIndex = lstLog.Items.Count - 1
                                End If
                            End Sub))
    End Sub

    ''' <summary>
    ''' The stats label shows value / maximum, for example "12 / 40" after twelve increments of a
    ''' forty-booking run.
    ''' </summary>
    Public Sub IncrementProgress(Optional value As Integer = 1)
        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgress.Increment(value)
                                lblProgressStats.Text = $"{pgbProgress.Value} / {pgbProgress.Maximum}"
                            End Sub))
    End Sub

    ''' <summary>
    ''' Matches each downloaded booking to one of the week's booking transactions. For kiosk-origin
    ''' bookings with no match it creates a new row. It then copies the statuses and, unless the row
    ''' is locked, the attendance fields. After the loop it writes the whole table back in one call.
    ''' Cancelling exits the loop and skips the save.
    ''' </summary>
    Public Sub UpdateTransactions(bookings As JArray)
        downloadReportManager.Clear()

        Me.UpdateStatus($"- Start update of the bookings.")

        ' UniqueId is built as ChildGuid@EntryGuid@yyyy-MM-dd, the same shape as bookingUniqueId
        ' below, so a booking whose id differs can still be matched by child, session and date.
        ' ChildName is for display only. Both are computed aliases and are dropped before saving.
        Dim transSql As String = $"Select t.Id, t.AccountTransactionsGuid, t.KioskAttendanceStatus, t.KioskBookingStatus
	                                  ,t.SignedTimeIn, t.SignedTimeOut, t.SessionType
	                                  ,t.SignInIdentifyName, t.SignInIdentifyPhone
	                                  ,t.SignOutIdentifyName, t.SignOutIdentifyPhone
	                                  ,t.SignAbsentIdentifyName, t.SignAbsentIdentifyPhone, t.KioskLock, t.Absent
                                      ,t.TransDate, t.YearWeek, t.LatestAttendanceUploadToGovDate
                                      ,t.EntryGuid, t.FamilyGuid, t.EntryType, t.ChildGuid
                                      ,t.Amount, t.SessionHours, t.SessionTimeIn, t.SessionTimeOut
                                      ,t.Comments, t.FeeGenerated, t.TypeOfCare, t.SessionName
                                      ,concat_ws('@', t.ChildGuid, t.EntryGuid, DATE_FORMAT(t.TransDate, '%Y-%m-%d')) as UniqueId
                                      ,t.AdditionalFeeGuid, t.AdditionalFeeAmount
                                      ,(Select concat_ws(', ', Surname, Firstname) From Children Where ChildrenGuid = t.ChildGuid) as ChildName
                                From AccountTransactions as t
                                Where t.YearWeek = '{SelectedWeek}' And t.EntryType = 2
                                 And IF(t.AccountTransactionsGuid is null, 0, length(t.AccountTransactionsGuid)) > 0"
        ' Only EntryType 2 rows of SelectedWeek with a non-empty AccountTransactionsGuid are
        ' loaded, so rows outside this set are neither matched nor touched.
        Dim dtTrans = gblDBConnector.GetDataTable(transSql)

        ' The bar switches from marquee to one step per booking. Bookings skipped before the Try
        ' block, those without an id or session, do not advance it, so it may stop short of its
        ' maximum.
        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgress.Style = ProgressBarStyle.Continuous
                                pgbProgress.Maximum = bookings.Count
                            End Sub))

        ' 1. Update the transaction with the data
        '    downloaded from the server
        For Each bookingJToken As JObject In bookings
            ' Leaves the loop between bookings. The check after the loop then returns without
            ' saving any of the changes made so far.
            If tokenSource.IsCancellationRequested Then
                Exit For
            End If

            Dim bookingId As String = bookingJToken("id").ToObject(Of String)

            If String.IsNullOrEmpty(bookingId) Then
                Continue For
            End If

            ' Interpolation turns a missing or null token into an empty string, so the emptiness
            ' test covers both cases.
            Dim sessionId As String = $"{bookingJToken("sessionId")}"

            If String.IsNullOrEmpty(sessionId) Then
                UpdateStatus("Booking does not have session set.")
                Continue For
            End If

            ' Uses the same layout as the SQL UniqueId: studentId "A", sessionId "S" and the
            ' booking date give "A@S@" followed by the date as yyyy-MM-dd.
            Dim bookingUniqueId As String = $"{bookingJToken("studentId")}@{sessionId}@{bookingJToken("date").ToObject(Of Date):yyyy-MM-dd}"

            ' Set whenever an anomaly is reported for this booking. It keeps the booking out of
            ' the successfully-updated list.
            Dim dbBookingRecordChanged As Boolean = False
            Dim bookingOrigin As String = $"{bookingJToken("origin")}"
            Dim childName = $"{bookingJToken("studentFirstname")} {bookingJToken("studentSurname")}"

            Try
                ' The id match is tried first. The child/session/date fallback is used only for
                ' bookings not created by the kiosk itself, and a kiosk-origin booking without an
                ' id match falls through to creation.
                Dim transRow As DataRow = dtTrans.Select($"AccountTransactionsGuid = '{bookingId}'").FirstOrDefault

                If transRow Is Nothing AndAlso bookingOrigin <> "km-kiosk" Then
                    transRow = dtTrans.Select($"UniqueId = '{bookingUniqueId}'").FirstOrDefault
                End If

                ' Kiosk-origin bookings are the only ones created locally; any other unmatched
                ' booking is reported as not found further down.
                If transRow Is Nothing AndAlso bookingOrigin = "km-kiosk" Then
                    UpdateStatus("") ' Just to get an extra line separation in the log.
                    UpdateStatus(" ## Transaction does not exist, it might be created")

                    Dim bookingSessionId As String = $"{bookingJToken("sessionId")}"
                    Dim bookingChildId As String = $"{bookingJToken("studentId")}"

                    ' Both lookups must succeed. The Continue For statements below are inside Try,
                    ' so Finally still advances the progress bar.
                    Dim sessionRow As DataRow = dtSessions.Select($"SessionsGuid = '{bookingSessionId}'").FirstOrDefault
                    Dim childrenRow As DataRow = dtChildren.Select($"ChildGuid = '{bookingChildId}'").FirstOrDefault

                    If sessionRow Is Nothing Then
                        UpdateStatus("  Could NOT create transaction, session not found.")
                        Continue For
                    End If

                    If childrenRow Is Nothing Then
                        UpdateStatus("  Could NOT create transaction, child not found.")
                        Continue For
                    End If

                    UpdateStatus("  Generating transaction record.")

                    ' The new row stays detached until Rows.Add below, after
                    ' ProcessTransactionCreated has filled its fee columns.
                    transRow = dtTrans.NewRow

                    transRow("AccountTransactionsGuid") = bookingId
                    transRow("ChildGuid") = bookingChildId
                    transRow("FamilyGuid") = childrenRow.Item("FamilyGuid")
                    transRow("YearWeek") = $"{bookingJToken("yearWeek")}"
                    transRow("TransDate") = DateTimeUtils.ParseDateOrDefault($"{bookingJToken("date")}", Date.Today)
                    transRow("EntryGuid") = sessionRow("SessionsGuid")
                    ' EntryType 2 matches the SQL filter above, so the created row is found by id
                    ' on later runs.
                    transRow("EntryType") = Convert.ToInt32(2)
                    transRow("Amount") = sessionRow("SessionAmount")
                    transRow("SessionHours") = sessionRow("SessionHours")
                    transRow("SessionTimeIn") = sessionRow("SessionTimeIn")
                    transRow("SessionTimeOut") = sessionRow("SessionTimeOut")
                    transRow("Comments") = $"Created by {bookingOrigin}"
                    transRow("FeeGenerated") = True
                    transRow("TypeOfCare") = sessionRow("TypeOfCare")
                    transRow("SessionName") = sessionRow("SessionName")

                    ' Applied only to created rows, never to rows that already existed.
                    ProcessTransactionCreated(transRow)

                    ' Remembers the child, family and week for ResummariseAccounts. A duplicate
                    ' key from another booking of the same child and week is ignored.
                    Dim resummariseKey As String = $"{childrenRow.Item("ChildGuid")}@{childrenRow.Item("FamilyGuid")}@{bookingJToken("yearWeek")}"
                    If Not lstChildrenToBeSummarised.ContainsKey(resummariseKey) Then
                        lstChildrenToBeSummarised.Add(resummariseKey, childName)
                    End If

                    dtTrans.Rows.Add(transRow)
                End If

                ' Reached only by a non-kiosk booking that matched neither by id nor by UniqueId.
                If transRow Is Nothing Then
                    downloadReportManager.BookingNotFound(bookingJToken)
                    UpdateStatus($"Booking not found in the local database - {bookingId}.")
                    ' Nothing else to do here.
                    Continue For
                End If

                UpdateStatus($"Updating the booking id: {bookingId}")

                ' ----------------------------------------------------------------------- ' 
                '     Update the values in the row based on the JSON object.              '
                ' ----------------------------------------------------------------------- ' 
                transRow("KioskAttendanceStatus") = bookingJToken("attendanceStatus")
                ' The two kiosk statuses are written even on locked rows; the lock only protects
                ' the attendance fields below.
                transRow("KioskBookingStatus") = bookingJToken("bookingStatus")

                ' Compares the text form, so DBNull, False or an empty value all count as
                ' unlocked.
                Dim lockIsEnabled As Boolean = $"{transRow("KioskLock")}".Equals("True")

                ' ----------------------------------------------------------------------- ' 
                '  Check if this transaction has been submitted to the gov               '
                '     and is possible we have a problem with this transaction            '
                '     as we are trying to edit a record we should not.                   '
                ' ----------------------------------------------------------------------- ' 
                If Not String.IsNullOrEmpty($"{transRow("LatestAttendanceUploadToGovDate")}") Then
                    ' This only reports the row. The update below still goes ahead, and the
                    ' booking is excluded from the success list.
                    UpdateStatus(" ===> Attendance has been submitted to the Government.")
                    downloadReportManager.AttendanceSubmittedGovernment(bookingJToken)
                    dbBookingRecordChanged = True
                End If

                ' ----------------------------------------------------------------------- ' 
                '   Check if we have an issue with the lock status                        '
                '   If we have an issue with this we should report on this.              '
                ' ----------------------------------------------------------------------- ' 
                If lockIsEnabled Then
                    ' A locked row keeps its local attendance data. It is reported here and skips
                    ' the whole block below.
                    downloadReportManager.KioskLockEnabled(bookingJToken, transRow)
                    dbBookingRecordChanged = True
                End If

                If Not lockIsEnabled Then
                    ' Only the exact text "absent" marks the booking absent; any other status
                    ' clears Absent.
                    Dim toBeAbsent As Boolean = ($"{bookingJToken("attendanceStatus")}" = "absent")
                    ' A time is taken only when the JSON token is of type Date. Newtonsoft's
                    ' default parsing turns ISO date strings into such tokens. A missing, null or
                    ' non-date value becomes Nothing and then DBNull.
                    Dim newSignedInTime As Object = DbNullIfNullOrEmpty(If(bookingJToken("signInDateTime") IsNot Nothing AndAlso bookingJToken("signInDateTime").Type = JTokenType.Date, bookingJToken("signInDateTime").Value(Of Date), CType(Nothing, Date?)))
                    Dim newSignedOutTime As Object = DbNullIfNullOrEmpty(If(bookingJToken("signOutDateTime") IsNot Nothing AndAlso bookingJToken("signOutDateTime").Type = JTokenType.Date, bookingJToken("signOutDateTime").Value(Of Date), CType(Nothing, Date?)))

                    ' ----------------------------------------------------------------------- ' 
                    '   Check if have a change of the session between 
                    '   the booking we have locally vs the one we are trying to sync.
                    ' ----------------------------------------------------------------------- ' 
                    If Not toBeAbsent And BoolCheck(transRow("Absent")) Then
                        ' Raised when the local row is absent but the kiosk now says the child is
                        ' not absent.
                        downloadReportManager.SessionDifferent(bookingJToken, transRow)
                        dbBookingRecordChanged = True
                    End If

                    ' ----------------------------------------------------------------------- ' 
                    '     Update the values to be sync from the kiosk                          '
                    '         -- if the lock is not active on the record --                    '
                    ' ----------------------------------------------------------------------- ' 
                    transRow("Absent") = toBeAbsent

                    ' Assigned even when DBNull, so a booking without times on the kiosk clears
                    ' the local sign-in and sign-out times.
                    transRow("SignedTimeIn") = newSignedInTime
                    transRow("SignedTimeOut") = newSignedOutTime

                    ' DbNullIfNullOrEmpty turns a missing property or empty string into DBNull, so
                    ' these columns are cleared rather than set to empty text.
                    transRow("SignInIdentifyName") = DbNullIfNullOrEmpty(bookingJToken("signInIdentifyName"))
                    transRow("SignInIdentifyPhone") = DbNullIfNullOrEmpty(bookingJToken("signInIdentifyPhone"))

                    transRow("SignOutIdentifyName") = DbNullIfNullOrEmpty(bookingJToken("signOutIdentifyName"))
                    transRow("SignOutIdentifyPhone") = DbNullIfNullOrEmpty(bookingJToken("signOutIdentifyPhone"))

                    transRow("SignAbsentIdentifyName") = DbNullIfNullOrEmpty(bookingJToken("signAbsentIdentifyName"))
                    transRow("SignAbsentIdentifyPhone") = DbNullIfNullOrEmpty(bookingJToken("signAbsentIdentifyPhone"))


                    ' ----------------------------------------------------------------------- ' 
                    '      Check if we have a different booking Id on kiosk and KMDB 
                    '      update the record and flag it to be reported on.
                    ' ----------------------------------------------------------------------- ' 
                    If Not $"{transRow("AccountTransactionsGuid")}".Equals(bookingId) Then
                        ' Happens when the row was found through the UniqueId fallback. The row
                        ' adopts the kiosk id so later runs match it directly by id.
                        downloadReportManager.BookingIdChanged(bookingJToken, transRow)
                        transRow("AccountTransactionsGuid") = bookingId
                    End If

                End If

                UpdateStatus("Booking updated...")

                ' A booking counts as a success only when nothing was flagged for it.
                If Not dbBookingRecordChanged Then
                    downloadReportManager.BookingUpdatedSuccessfully(bookingJToken)
                End If

            Catch ex As Exception
                ' A failure affects only this booking and the loop continues. Changes already made
                ' to the row before the exception stay and are saved with the rest.
                UpdateStatus($"Fail to update the booking {bookingId}: {ex.Message}")
            Finally
                Me.IncrementProgress()
            End Try

        Next

        ' A cancelled run leaves the report items in place and writes nothing to the database.
        If tokenSource.IsCancellationRequested Then
            ' If the update was cancelled, no need of saving
            ' we should not clean the report items.
            Return
        End If

        ' These two columns come from SQL expressions, not from AccountTransactions, so they are
        ' removed before the table is written back.
        dtTrans.Columns.Remove("UniqueId")
        dtTrans.Columns.Remove("ChildName")

        ' 2. Save the changes in the database
        Me.UpdateStatus("Saving the changes in the database.")
        ' One call writes every modified row and every row added during the loop.
        DatabaseUtils.UpdateTableData(dtTrans, "AccountTransactions", Nothing)

        Me.UpdateStatus("Changes save in the database successfully.")

    End Sub


    ''' <summary>
    ''' When BCP support is enabled and the new row has no additional fee yet, the row gets the BCP
    ''' payment support type and the negative of its amount. For example, Amount 80 gives
    ''' AdditionalFeeAmount -80. A row that already has a fee is left as it is.
    ''' </summary>
    Private Sub ProcessTransactionCreated(bookingRow As DataRow)
        ' Note: Only if the centre is using Kiosk App, the centre will use by default the
        '       BCP payment support type when a transaction is created by the Kiosk APP.
        If CentreSettingsHelper.IsBCPSupportEnabled() AndAlso String.IsNullOrEmpty($"{bookingRow.Item("AdditionalFeeGuid")}") Then
            bookingRow.Item("AdditionalFeeGuid") = ClassificationsManager.GetBcpPaymentSupportTypeId()
            bookingRow.Item("AdditionalFeeAmount") = -1 * DecCheck(bookingRow.Item("Amount"))
        End If
    End Sub

    ''' <summary>
    ''' When every booking has a sessionId, no dialog is shown and an empty sequence is returned.
    ''' Otherwise only the bookings without a session are passed to frmKioskBookingSessionsUpdate
    ''' and its result is returned.
    ''' </summary>
    Public Function CheckForBookingsWithoutSession(bookings As JArray) As IEnumerable(Of KioskBooking)

        Dim bookingsWithoutSessions As IEnumerable(Of JToken) = bookings.Where(Function(token)
                                                                                   Return String.IsNullOrEmpty($"{token("sessionId")}")
                                                                               End Function)

        Dim kioskBookings As IEnumerable(Of KioskBooking)

        If Not bookingsWithoutSessions.Any Then
            kioskBookings = Enumerable.Empty(Of KioskBooking)
        Else
            kioskBookings = frmKioskBookingSessionsUpdate.OpenDialog(New JArray(bookingsWithoutSessions))
        End If

        Return kioskBookings

    End Function


    ''' <summary>
    ''' Writes the dialog's choices back into the downloaded JSON, matching on the id text.
    ''' sessionId is set only when one was chosen, and classId is always overwritten. Bookings still
    ''' without a sessionId are skipped later by UpdateTransactions.
    ''' </summary>
    Public Sub MergeBookings(kioskBookings As IEnumerable(Of KioskBooking), jsonArray As JArray)

        For Each kioskBooking As KioskBooking In kioskBookings
            Dim jToken As JToken = jsonArray.FirstOrDefault(Function(jt) $"{jt("id")}".Equals(kioskBooking.Id.ToString))

            If jToken Is Nothing Then
                Continue For
            End If

            If kioskBooking.SessionId IsNot Nothing Then
                jToken("sessionId") = kioskBooking.SessionId?.ToString
            End If

            jToken("classId") = kioskBooking.ClassId.ToString
        Next

    End Sub


    ''' <summary>
    ''' Calls SummariseAccount once for each child-week key collected while transactions were
    ''' created.
    ''' </summary>
    Public Sub ResummariseAccounts()
        Dim accFeeGen As New AccountFeeGenerator

        For Each childToSummarise As KeyValuePair(Of String, String) In lstChildrenToBeSummarised
            ' Splits back the ChildGuid@FamilyGuid@YearWeek key. This relies on none of the three
            ' parts containing '@'.
            Dim splitKey() As String = childToSummarise.Key.Split("@"c)
            Dim childGuid = splitKey(0)
            Dim familyGuid As String = splitKey(1)
            Dim yearWeek As String = splitKey(2)

            UpdateStatus($"Summarising account for {childToSummarise.Value}", True)

            accFeeGen.SummariseAccount(childGuid, familyGuid, yearWeek)
        Next

    End Sub

    ''' <summary>
    ''' The relative path has the form week/bookingId/file name, built in DownloadSignatures.
    ''' </summary>
    Public Sub SaveToFile(fileContent As Byte(), relativePath As String)
        KioskSignatureManagement.Instance.SaveSignature(fileContent, relativePath)
    End Sub


    ''' <summary>
    ''' Clears SelectedWeek first, so incomplete or invalid input leaves no week selected.
    ''' Validation starts only when more than three characters remain after spaces and prompt
    ''' characters are removed.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        Dim dateFrom As Date
        Dim dateTo As Date

        'Initialise variable
        SelectedWeek = ""
        ' The prompt characters are dropped as well: Mono's Text shows them while the mask updates.

        If txtYearWeek.Text.Replace(" ", "").Replace(txtYearWeek.PromptChar, "").Length > 3 Then
            'Validate year and week number
            If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text.Replace(" ", "").Replace(txtYearWeek.PromptChar, "")) = False Then
                ' An invalid week also clears the date label, so no stale range is shown.
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            'Convert week number to dates
            dateFrom = DateCheck(GetMondayDateFromYW(txtYearWeek.Text.Replace(" ", "").Replace(txtYearWeek.PromptChar, "")))
            ' The range is the Monday of the week plus six days, which gives the Sunday.
            dateTo = DateAdd(DateInterval.Day, 6, dateFrom)

            'Populate date labels
            lblWeekEndingDate.Text = dateFrom & " - " & dateTo
            SelectedWeek = txtYearWeek.Text.Replace(" ", "").Replace(txtYearWeek.PromptChar, "")
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled so the token is cancelled once. Cancel(True) stops at the first
    ''' callback exception.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If tokenSource IsNot Nothing And Not tokenSource.IsCancellationRequested Then
            btnCancel.Enabled = False
            tokenSource.Cancel(True)
        End If
    End Sub

    ''' <summary>
    ''' The initializer sets the private fields before Show, so Load uses the given week and Init
    ''' clicks Start once authentication succeeds.
    ''' </summary>
    Public Shared Sub ShowAndStartDownload(yearWeek As String)
        Dim frm As New frmKioskDownload With {
            .autoSync = True,
            .autoSyncYearWeek = yearWeek
        }
        frm.Show()
        frm.BringToFront()
    End Sub


    ''' <summary>
    ''' Tests the string form of the value. Nothing, an empty Date?, a null JToken and "" all become
    ''' DBNull, and anything else is returned unchanged.
    ''' </summary>
    Private Function DbNullIfNullOrEmpty(obj As Object) As Object
        If Not String.IsNullOrEmpty($"{obj}") Then
            Return obj
        End If
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' The list is owner-drawn. ListBoxStyledItem entries use their own colours and optional bold
    ''' font, while plain strings from UpdateStatus use the list's default colours.
    ''' </summary>
    Private Sub lstLog_DrawItem(sender As Object, e As DrawItemEventArgs) Handles lstLog.DrawItem

        ' Index is -1 when the list is empty, and there is nothing to draw.
        If e.Index < 0 Then Return

        Dim customItem As ListBoxStyledItem = TryCast(lstLog.Items(e.Index), ListBoxStyledItem)

        If customItem IsNot Nothing Then
            ' Draw background color of custom item.
            e.DrawBackground()

            ' Create new font according to IsFontBold propert of custom item.
            Dim fontToDraw As Font = e.Font

            If customItem.IsFontBold Then
                fontToDraw = New Font(e.Font, FontStyle.Bold)
            End If

            ' Draw text of custom item.
            TextRenderer.DrawText(e.Graphics, customItem.Text, fontToDraw, e.Bounds, customItem.ForeColor, customItem.BackColor, TextFormatFlags.WordBreak Or
                                      TextFormatFlags.TextBoxControl Or
                                      TextFormatFlags.SingleLine)

            e.DrawFocusRectangle()

        Else

            e.DrawBackground()

            e.DrawFocusRectangle()

            TextRenderer.DrawText(e.Graphics, lstLog.Items(e.Index).ToString, e.Font, e.Bounds, e.ForeColor, e.BackColor, TextFormatFlags.WordBreak Or
                                      TextFormatFlags.TextBoxControl Or
                                      TextFormatFlags.SingleLine)

        End If

    End Sub

    ''' <summary>
    ''' btnCancel is visible only while a run is active, so closing is refused until the run has
    ''' finished or been cancelled.
    ''' </summary>
    Private Sub frmKioskDownload_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If btnCancel.Visible Then
            e.Cancel = True

            MessageBox.Show("I am doing some work still, you can go grab a coffee while I am finishing up here ;)", "Working in Progress", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Every failure before LoadDataTables shows an error and closes the form, so Start cannot run
    ''' without a token and lookup tables.
    ''' </summary>
    Private Async Function Init() As Task
        Try
            ' 0. Check the KM Digital key
            Me.CheckKmDigitalKey()

            ' 1. Authenticate the kiosk
            authToken = Await kioskApiClient.KioskAuthenticate()

            Dim kioskSettingResponse As JObject = Await Me.kioskApiClient.FetchKioskSettingsAsync(authToken, clsCentreDetails.CentreGUID)

            Dim centreWebUsername As String = $"{kioskSettingResponse("userName")}"
            Dim centreWebPassword As String = $"{kioskSettingResponse("password")}"

            ' Single quotes in the username are doubled so it can sit inside the SQL string
            ' literal.
            clsAdminManager.ExecuteNonQuery_Admin($" Update  CentreDetails Set CentreWebLoginID = '{centreWebUsername.Replace("'", "''")}' Where CentreGuid = '{clsCentreDetails.CentreGUID}' ")

        Catch ex As Exception
            ' Fail to authenticate the kiosk.
            Me.ShowErrorMessage(ex, "Unsuccessful")
            ' The close is marshalled through Invoke so it runs on the UI thread.
            Me.Invoke(New MethodInvoker(Sub() Me.Close()))
            Return
        End Try

        '
        ' Here we know is able to communicate with the server
        '
        Me.LoadDataTables()

        ' Opened by ShowAndStartDownload, the download of the given week starts at once.
        If autoSync Then Me.Invoke(New MethodInvoker(AddressOf btnStart.PerformClick))
    End Function

    ''' <summary>
    ''' Resets the log, the progress bar and the summarise list, then runs the download on a pool
    ''' thread. Buttons and progress are restored in Finally whatever the outcome.
    ''' </summary>
    Private Async Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Me.lstLog.Items.Clear()

        Me.btnStart.Visible = False
        Me.btnCancel.Visible = True
        Me.btnCancel.Enabled = True

        ' Lets the button swap paint before the work starts.
        Application.DoEvents()

        pgbProgress.Value = 0
        pgbProgress.Style = ProgressBarStyle.Marquee
        pgbProgress.MarqueeAnimationSpeed = 10
        lblProgressStats.Text = ""

        lstChildrenToBeSummarised.Clear()

        ' A new source is created for each run, so a cancelled run does not affect the next one.
        tokenSource = New CancellationTokenSource

        Try
            ' If the token is already cancelled, Task.Run does not start the delegate at all.
            Await Task.Run(AddressOf StartDownloadAsync, tokenSource.Token)

            ' Save the Last Download Time for prevent errors when the Kiosk try to download a week without a previews download
            clsCentreDetails.KioskLastDownLoaded = DateTime.Now
            ' Reached only when the run did not throw, including runs that were cancelled part way
            ' or had no data.
            gblDBConnector.ExecuteNonQuery("Update CentreDetails Set KioskLastDownLoaded = " & SqlDateTime(DateTime.Now))

            If autoSync Then
                ' The download is over, so closing is not refused as work still running.
                Me.btnCancel.Visible = False
                ' btnCancel is hidden first because FormClosing refuses to close while it is
                ' visible.
                Me.Close()
            End If
        Catch ex As AggregateException

        Catch ex As Exception
            ' After a cancel, errors from the aborted requests are not printed; "Download
            ' cancelled..." is logged instead.
            If Not tokenSource.IsCancellationRequested Then
                Me.PrintErrorMessage("Occurred an error to download the data, check the log.", ex)
            End If
        Finally
            Me.btnCancel.Visible = False
            Me.btnStart.Visible = True
            pgbProgress.Style = ProgressBarStyle.Continuous
            pgbProgress.MarqueeAnimationSpeed = 0

            ' A cancelled run leaves the bar in marquee style as a visual cue.
            If tokenSource.IsCancellationRequested Then
                Me.UpdateStatus("Download cancelled...", True)
                Me.pgbProgress.Style = ProgressBarStyle.Marquee
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a pool thread. Fetch errors are wrapped as "Error to get the data of the week." and
    ''' update errors as "Error to update the transactions.", and both reach btnStart_Click.
    ''' </summary>
    Public Async Function StartDownloadAsync() As Task(Of Boolean)

        Dim bookings As JArray = Nothing

        Try
            ' Only when the user has not pressed cancel and the authentication succeeded.
            If Not tokenSource.IsCancellationRequested AndAlso Not String.IsNullOrEmpty(authToken) Then
                Me.UpdateStatus("Start getting the data for the week.")

                ' 1. Requested the download of the week.
                Dim weekPayload As JObject = Await kioskApiClient.GetWeekWithoutSignatureData(authToken, SelectedWeek)

                ' The value is converted to JArray; a missing property gives Nothing, which the
                ' check below treats as no data.
                bookings = weekPayload("bookings")

                Me.UpdateStatus("Data retrieved successfully.")
                Me.UpdateStatus($"Found {bookings.Count} booking(s).")
            End If
        Catch ex As Exception
            Throw New Exception("Error to get the data of the week.", ex)
        End Try

        Try
            ' No bookings, a skipped fetch or a cancel all end here, with only a log line and a
            ' stopped marquee.
            If bookings Is Nothing OrElse bookings.Count <= 0 OrElse tokenSource.IsCancellationRequested Then
                Me.UpdateStatus("No data to be updated.")
                Me.Invoke(New MethodInvoker(Sub()
                                        pgbProgress.MarqueeAnimationSpeed = 0
                                    End Sub))
            Else
                Dim bookingsWithoutSession As IEnumerable(Of KioskBooking) = Me.CheckForBookingsWithoutSession(bookings)

                Me.MergeBookings(bookingsWithoutSession, bookings)

                ' Runs UpdateTransactions with bookings as its state argument. Awaiting the task
                ' waits until that method returns.
                Await Task.Factory.StartNew(AddressOf Me.UpdateTransactions, bookings)

                ' Runs after UpdateTransactions on every path past this point.
                Me.ResummariseAccounts()

                If chkSaveSignatures.Checked Then
                    Me.UpdateStatus("Download signatures....", True)
                    Application.DoEvents()

                    Await Task.Run(AddressOf Me.DownloadSignatures)
                End If

                ' Runs on the UI thread, so the message box and the report dialog are owned by it.
                Me.Invoke(New MethodInvoker(Sub()
                                        lstLog.SelectedIndex = lstLog.Items.Count - 1

                                        If tokenSource.IsCancellationRequested Then
                                            MessageBox.Show("Download cancelled...")
                                        Else
                                            MessageBox.Show("Booking downloaded successfully.")
                                        End If

                                        If downloadReportManager.HasItems Then
                                            frmKioskDownloadReport.ShowReport(downloadReportManager.GetItems)
                                        End If
                                    End Sub))
            End If

        Catch ex As Exception
            Throw New Exception("Error to update the transactions.", ex)
        End Try

        Return (True)
    End Function

    ''' <summary>
    ''' Deletes old signature folders, fetches the week's signature metadata and then queues one
    ''' unstarted download per signIn, signOut or absent entry. The queue is run with at most 100
    ''' downloads at a time under the run's token.
    ''' </summary>
    Public Async Function DownloadSignatures() As Task

        ' 1. Delete the files older than
        KioskSignatureManagement.Instance.DeleteOldFoldersForCentre()

        ' 2. Get the bookings
        Dim jArr As JArray = Await kioskApiClient.FetchBookingSignaturesMetadata(authToken, SelectedWeek)

        ' 3. If we have no bookings, no need to update the signatures.
        If jArr.Count = 0 Then
            Me.UpdateStatus("There are no signatures to be downloaded...", True)
            Return
        End If

        ' Recursive JSONPath counts every signature of each kind over all bookings. For example,
        ' one booking with signIn and signOut plus one with absent gives a maximum of 3.
        Dim absentCount As Integer = jArr.SelectTokens("$..signatures.absent").Count
        Dim signInCount As Integer = jArr.SelectTokens("$..signatures.signIn").Count
        Dim signOutCount As Integer = jArr.SelectTokens("$..signatures.signOut").Count

        Dim totalSignaturesToBeDownloaded As Integer = absentCount + signInCount + signOutCount

        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgress.Style = ProgressBarStyle.Continuous
                                pgbProgress.Maximum = totalSignaturesToBeDownloaded
                                pgbProgress.Value = 0
                                lblProgressStats.Text = $"0 / {totalSignaturesToBeDownloaded}"
                            End Sub))

        Dim taskList As List(Of Task) = New List(Of Task)

        For Each jToken As JObject In jArr
            If tokenSource.IsCancellationRequested Then
                Exit For
            End If

            ' Copied into a local so each queued lambda keeps the week in use when it was created.
            Dim currentYearWeek As String = SelectedWeek
            Dim bookingId As String = $"{jToken("bookingId")}"

            ' bookingId becomes a folder name. "." and ".." and any character invalid in a file
            ' name are rejected, so the file stays one level under the week folder. An empty id
            ' passes this check.
            If Not IsSinglePathSegment(bookingId) Then
                Me.UpdateStatus($" == Invalid booking id for the signatures {bookingId}, skipping...")
                Continue For
            End If

            If jToken.ContainsKey("signatures") Then
                For Each sigProperty As JProperty In jToken("signatures")

                    Dim signatureName As String = ""
                    Dim sigPath As String = sigProperty.Value.ToString()
                    Dim sigFileName As String

                    ' Any other property name leaves signatureName empty, and that signature is
                    ' skipped.
                    Select Case sigProperty.Name
                        Case "signIn"
                            signatureName = "signin.png"

                        Case "signOut"
                            signatureName = "signout.png"

                        Case "absent"
                            signatureName = "absent.png"
                    End Select

                    If Not String.IsNullOrEmpty(signatureName) Then

                        ' For example, a signIn signature is saved as week/bookingId/signin.png.
                        sigFileName = Path.Combine(currentYearWeek, bookingId, signatureName)

                        ' The lambda captures this iteration's path and names, so each queued
                        ' download writes to its own file.
                        Dim dlSigTask As Func(Of Task) =
                            Async Function() As Task
                                Me.UpdateStatus($" == Downloading the {signatureName} signature for {bookingId}")

                                Try
                                    Dim file As Byte() =
                                        Await Task.Run(Function() kioskApiClient.DownloadSignature(authToken, sigPath), tokenSource.Token)

                                    ' A download that finishes after cancel is discarded and not
                                    ' saved.
                                    If Not tokenSource.IsCancellationRequested Then
                                        Me.SaveToFile(file, sigFileName)

                                        Me.UpdateStatus($" == Downloaded the {signatureName} signature for {bookingId}")
                                    End If

                                Catch ex As Exception
                                    Me.PrintErrorMessage($" == Fail to update the signatures for {bookingId}, skipping...", ex)
                                Finally
                                    ' Progress is not counted after cancel, so the bar stops where
                                    ' the cancel happened.
                                    If Not tokenSource.IsCancellationRequested Then
                                        Me.IncrementProgress()
                                    End If
                                End Try
                            End Function

                        ' The Task(Of Task) is created cold. Nothing runs until RunInConcurrence
                        ' starts the queued tasks below.
                        taskList.Add(New Task(Of Task)(dlSigTask, tokenSource.Token))
                    End If
                Next
            End If

        Next

        ' Download the signatures in batches of 100
        Await TaskUtils.RunInConcurrence(taskList, 100, tokenSource.Token)

        Me.UpdateStatus($"Download of signatures finish...", True)

    End Function

    ''' <summary>
    ''' Returns False for "." and "..", and for any name containing a character from
    ''' Path.GetInvalidFileNameChars. A null or empty name returns True.
    ''' </summary>
    Private Shared Function IsSinglePathSegment(name As String) As Boolean
        If String.IsNullOrEmpty(name) Then
            Return True
        End If
        If name = "." OrElse name = ".." Then
            Return False
        End If
        Return name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function


End Class
