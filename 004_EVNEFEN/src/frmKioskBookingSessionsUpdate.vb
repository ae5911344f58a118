' Lets the user pick a new session for each of a set of kiosk bookings and sends every change to
' the kiosk API. OpenDialog fills allBookings before showing the form. On load, Init
' authenticates, reads classes and sessions from the database, builds the lookups and fills the
' grid. Saving runs StartProcess off the UI thread: it walks the grid rows one by one, derives the
' class from the chosen session, calls UpdateBooking and writes a status into each row, reaching
' the controls only through Invoke. Bookings that saved are collected in bookingsUpdated, which
' OpenDialog returns after the dialog closes.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq



Public Class frmKioskBookingSessionsUpdate

    ''' <summary>
    ''' These codes are written into the updateStatusCode column, while the readable text goes into
    ''' updateStatus.
    ''' </summary>
    Private Const Status_Processing As String = "processing"
    Private Const Status_Success As String = "success"
    Private Const Status_Error As String = "error"
    ''' <summary>
    ''' The same client authenticates in Init and then sends every update in UpdateBooking.
    ''' </summary>
    Private kioskClient As AdminApiClient = New AdminApiClient()

    ' All bookings shown in the grid.
    Private allBookings As List(Of KioskBooking)

    ' Holds all classes and sessions read from database. SessionsGuid is unique, but not ClassGuid.
    Private dtClassAndSessions As DataTable

    ' <classGuid as string, Name of the class eg Playgroup> eg  ("e016244d-ccd4-4f67-9cd4-965891016992", "Playgroup")
    Private classesLookup As IDictionary(Of String, String)

    ' <sessionGuid as string, Name of the session from class eg Playgroup - 1 Full Day> 
    Private sessionsLookup As IDictionary(Of String, String)

    ' Holds the data in DataSource of grdBookings
    Private dtBookings As DataTable
    ''' <summary>
    ''' Set once by Init and passed on every UpdateBookingDetails call; nothing in this form renews
    ''' it while the dialog is open.
    ''' </summary>
    Private kioskToken As String

    ' Holds booking that has been updated
    Private bookingsUpdated As List(Of KioskBooking)

    ' Prevent user close the form when process is running.
    Private isProcessing As Boolean = False

    ''' <summary>
    ''' bookingsUpdated is created here, before Init runs, so OpenDialog can still return an empty
    ''' list when Init fails and closes the form.
    ''' </summary>
    Private Sub frmKioskBookingSessionsUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save task reaches the controls through the form's Invoke (Mono's WPF Dispatcher does
        ' not run with the WinForms message loop).
        bookingsUpdated = New List(Of KioskBooking)()

        RunOnLoaded(Me, AddressOf Init)
    End Sub

    Private Sub RefreshDataTable()
        ' The table is rebuilt from nothing on each call; the two status columns stay empty until
        ' ProcessRow fills them.
        dtBookings = New DataTable()
        dtBookings.Columns.Add("bookingId", GetType(String))
        dtBookings.Columns.Add("childName", GetType(String))
        dtBookings.Columns.Add("className", GetType(String))
        dtBookings.Columns.Add("date", GetType(Date))
        dtBookings.Columns.Add("sessionId", GetType(String))
        dtBookings.Columns.Add("updateStatus", GetType(String))
        dtBookings.Columns.Add("updateStatusCode", GetType(String))

        For Each booking In allBookings

            Dim row = dtBookings.NewRow()
            row("childName") = booking.StudentName
            ' The class name is blank when the booking's class has no session with
            ' ExcludeFromKiosk False, because classesLookup is built only from those sessions.
            row("className") = classesLookup.GetOrDefault(booking.ClassId.ToString(), "")
            row("date") = booking.Date
            ' Stored as a string so that it has the same form as the sessionsLookup keys that feed
            ' the ddSessions drop-down.
            row("sessionId") = booking.SessionId.ToString()
            row("bookingId") = booking.Id.ToString()

            dtBookings.Rows.Add(row)

        Next

        Me.Invoke(New MethodInvoker(Sub()
                                grdBookings.DataSource = dtBookings
                            End Sub))

    End Sub

    ' Get ClassGuid from sessionId. ClassGuid is needed to allow KIOSK user 
    ' (if this process is not executed by admin). This prevent KIOSK book for child in unrelated class.
    Private Function GetClassId(sessionId As String) As Guid
        ' sessionId comes straight from the grid cell. When no row matches, the exception below is
        ' caught in ProcessRow and shown as that row's error.
        Dim foundRows = dtClassAndSessions.Select(String.Format("SessionsGuid = '{0}'", sessionId))
        Dim row = foundRows.FirstOrDefault()

        If row Is Nothing Then
            Throw New InvalidOperationException($"Could not find class for session {sessionId}")
        End If

        ' The cell value is turned into text and parsed, so a value that is not a GUID throws
        ' here.
        Return Guid.Parse($"{row("ClassGuid")}")
    End Function

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                ' Disabling the panel and the button keeps the grid and the save
                                ' action out of reach while a task runs.
                                pnMain.Enabled = False
                                btnSaveChanges.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = True
                                btnSaveChanges.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))

    End Sub

    Private Sub UpdateRowStatus(row As Janus.Windows.GridEX.GridEXRow, statusCode As String, statusMessage As String)
        Me.Invoke(New MethodInvoker(Sub()
                                ' Writes to the underlying DataRow rather than to grid cells;
                                ' btnSaveChanges_Click refreshes the grid once all rows are done.
                                row.DataRow("updateStatus") = statusMessage
                                row.DataRow("updateStatusCode") = statusCode
                            End Sub))
    End Sub

    Private Sub frmKioskBookingSessionsUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Avoid user close the form when the proccess is running.
        If isProcessing Then
            ' Cancelling the close keeps the form and its controls alive for the Invoke calls the
            ' background save still makes.
            e.Cancel = True
            ShowErrorMessage(Me, "Wait until the process finishes.", "Unsuccessful")
        End If
    End Sub


    Private Sub UpdateProgress(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lblUpdateProgress.Text = message
                            End Sub))
    End Sub

    ''' <summary>
    ''' Open dialog with selected bookings.
    ''' </summary>
    Public Shared Function OpenDialog(bookings As JArray) As IEnumerable(Of KioskBooking)
        ' The Using block disposes the form only after bookingsUpdated has been read. The returned
        ' bookings are the objects built by ToObject, so the caller's JArray is not changed.
        Using dialog = New frmKioskBookingSessionsUpdate()

            dialog.allBookings = bookings.Select(Function(b) b.ToObject(Of KioskBooking)()).ToList()
            dialog.ShowDialog()

            Return dialog.bookingsUpdated.AsEnumerable()
        End Using
    End Function

    Private Async Function Init() As Task
        BeginLongTask()
        Try

            ' Authentication comes first; if it fails, the catch shows the error and closes the
            ' form before any grid data is loaded.
            kioskToken = Await kioskClient.KioskAuthenticate()

            ' Read all classes and sessions map
            ' Sort by class name then session name
            dtClassAndSessions = gblDBConnector.GetDataTable("Select c.Name as ClassName,
	                                                               s.ClassGuid,
	                                                               s.Name as SessionName,
	                                                               s.SessionsGuid,
	                                                               s.Hours,
	                                                               s.Cost,
	                                                               s.Start,
	                                                               s.Finish
                                                            From Classifications as c
                                                            Inner Join Sessions as s On s.ClassGuid = c.ClassificationsGuid
                                                            Where s.ExcludeFromKiosk = False
                                                            Order By c.Name, s.Name")

            ' Grouped by ClassGuid because many sessions share one class; the name is taken from
            ' the first row of each group.
            classesLookup = dtClassAndSessions.AsEnumerable().GroupBy(Function(row) $"{row("ClassGuid")}").ToDictionary(Function(groupRow) groupRow.Key,
                                                                                                                   Function(groupRow) $"{groupRow.First()("ClassName")}")


            ' SessionsGuid is unique, so each group has one row; the value joins the class name
            ' and session name with " - ".
            sessionsLookup = dtClassAndSessions.AsEnumerable().GroupBy(Function(row) $"{row("SessionsGuid")}").ToDictionary(Function(groupRow) groupRow.Key,
                                                                                                                       Function(groupRow)
                                                                                                                           Dim firstRow = groupRow.First()
                                                                                                                           Return $"{firstRow("ClassName")} - {firstRow("SessionName")}"
                                                                                                                       End Function)

            grdBookings.DropDowns("ddSessions").DataSource = sessionsLookup.ToDataTable()


            RefreshDataTable()

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
            ' The Finally block still runs FinishLongTask after Close is called.
            Me.Close()
        Finally
            FinishLongTask()
        End Try

    End Function

    ''' <summary>
    ''' UpdateData commits the cell being edited, so the session picked last is seen by GetRows in
    ''' StartProcess.
    ''' </summary>
    Private Async Sub btnSaveChanges_Click(sender As Object, e As EventArgs) Handles btnSaveChanges.Click
        ' Avoid user edit or delete rows when saving changes.
        grdBookings.UpdateData()
        ' Set before the work starts, so FormClosing blocks a close for the whole save.
        isProcessing = True

        Try

            BeginLongTask()
            ' Task.Run moves the save off the UI thread, which is why every control access in
            ' StartProcess and ProcessRow goes through Invoke.
            Await Task.Run(AddressOf StartProcess)

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            isProcessing = False
            FinishLongTask()
        End Try

        ' The refresh shows the status values written into the DataRows during the save.
        Me.Invoke(New MethodInvoker(Sub()
                                grdBookings.Refresh()
                            End Sub))
    End Sub

    Private Async Function StartProcess() As Task
        ' The rows are read on the UI thread and then handled one at a time, so only one API call
        ' is in flight. A failing row does not stop the rest, because ProcessRow catches its own
        ' errors.
        Dim rows As Janus.Windows.GridEX.GridEXRow() = Me.Invoke(New Func(Of Janus.Windows.GridEX.GridEXRow())(Function() grdBookings.GetRows()))
        For Each row As Janus.Windows.GridEX.GridEXRow In rows
            Await ProcessRow(row)
        Next

        UpdateProgress("Process finishes, close this dialog to continue.")
    End Function


    Private Async Function ProcessRow(row As Janus.Windows.GridEX.GridEXRow) As Task
        Dim booking As KioskBooking

        Try
            UpdateRowStatus(row, Status_Processing, "Processing...")

            Dim bookingId As Guid = Guid.Parse(Me.Invoke(New Func(Of String)(Function() $"{row.DataRow("bookingId")}")))
            ' If no booking has this Id, reading StudentName below throws, and the catch marks the
            ' row as an error.
            booking = allBookings.FirstOrDefault(Function(b) b.Id.Equals(bookingId))

            UpdateProgress($"Processing booking for {booking.StudentName}")

            Dim sessionId As String = Me.Invoke(New Func(Of String)(Function() $"{row.Cells("sessionId").Value}"))

            ' A row with no session chosen is reported as an error and is not sent.
            If String.IsNullOrEmpty(sessionId) Then
                UpdateRowStatus(row, Status_Error, "Session not selected.")
                Exit Function
            End If

            ' The booking is changed before the API call. If UpdateBooking then throws, the object
            ' keeps the new ids but is not added to bookingsUpdated.
            booking.SessionId = Guid.Parse(sessionId)
            booking.ClassId = GetClassId(sessionId)

            Await UpdateBooking(booking)
            UpdateRowStatus(row, Status_Success, "Booking updated.")
            UpdateProgress("Booking updated")
            ' Rows are processed in sequence, so adds to this list never overlap.
            bookingsUpdated.Add(booking)

        Catch ex As Exception
            UpdateRowStatus(row, Status_Error, ex.Message)
        End Try

    End Function

    Private Async Function UpdateBooking(booking As KioskBooking) As Task

        ' classId and sessionId are sent as strings, and the centre comes from
        ' clsCentreDetails.CentreGUID.
        Dim form As JObject = New JObject From {
                                {"centreId", clsCentreDetails.CentreGUID},
                                {"classId", booking.ClassId.ToString()},
                                {"sessionId", booking.SessionId.ToString()}
                            }

        Await kioskClient.UpdateBookingDetails(kioskToken, booking.Id.ToString(), form)

    End Function

End Class
