' Lets the user pick a child, a year and a week range, then asks the admin API to build that
' child's attendance report and email it. Load creates the API client and runs LoadUi on the UI
' thread once the form is shown. LoadUi fills the year list and the centre email, and loads the
' children table. The lookup dialog then sets the selected child fields, which ValidateForms
' checks. Picking a year pre-fills the week boxes. The request button validates first, then locks
' the panel while the API call runs.
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Dto.CCS
Imports EVNEFEN.HTTPApi
Imports EVNEFEN.ClientApi
Imports System.Windows.Threading
Imports EVNEFEN.FormExtensions
Imports EVNEFEN.ChildWellbeingFormHelpers

Public Class frmKioskSingleChildAttendancesReport

#Region "PRIVATE VARIABLES"

    ''' <summary>
    ''' Filled by LoadUi and passed to the lookup dialog, so it stays Nothing until the form has
    ''' loaded.
    ''' </summary>
    Dim dtChildren As DataTable
    ' Child data
    Private selectedChildRow As DataRow
    ''' <summary>
    ''' Text of the chosen row's ChildrenGuid column. ValidateForms treats blank as "no child
    ''' picked".
    ''' </summary>
    Private selectedChildId As String

    Private apiClient As AdminApiClient

#End Region

#Region "FORM EVENTS"

    ''' <summary>
    ''' BeginLongTask and FinishLongTask marshal through the form's Invoke (Mono's WPF Dispatcher
    ''' does not run with the WinForms message loop).
    ''' </summary>
    Private Sub frmKioskSingleChildAttendancesReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        apiClient = New AdminApiClient()
        ' Defers LoadUi until the form is loaded, and runs it through Invoke so control updates
        ' happen on the UI thread.
        Me.RunOnLoaded(Sub() Me.Invoke(New MethodInvoker(AddressOf LoadUi)))
    End Sub

    Private Sub LoadUi()
        Dim yearList As IList(Of Integer) = GetYearRange()
        cboxYear.DataSource = yearList
        txtSendToEmailCentre.Text = clsCentreDetails.EmailAddress
        ' Only visible children are listed, sorted by surname then first name. ChildName is the
        ' surname and first name joined by a space, and is shown in the name box after lookup.
        dtChildren = gblDBConnector.GetDataTable(
            "Select concat_ws(' ', c.Surname, c.FirstName) as ChildName, c.Surname, c.Firstname, c.ChildrenGuid
                        From Children as c 
                        Where c.Visible = True 
                        Order by c.Surname, c.FirstName")
    End Sub

    ''' <summary>
    ''' The range is inclusive at both ends. For example, a start year three years before now gives
    ''' four entries.
    ''' </summary>
    Private Function GetYearRange() As IList(Of Integer)
        Dim fromYear As Integer = CCSConstants.CCSStartDate.Year
        Dim toYear As Integer = DateTime.Now.Year
        Dim yearList As New List(Of Integer)
        For year As Integer = fromYear To toYear
            yearList.Add(year)
        Next
        Return yearList
    End Function

    Private Sub btnLocateChild_Click(sender As Object, e As EventArgs) Handles btnLocateChild.Click
        ShowChildrenLookupDialog(dtChildren,
                                 Sub(selectedRow As DataRow)
                                     ' Clear current data
                                     selectedChildRow = Nothing
                                     selectedChildId = Nothing
                                     If selectedRow Is Nothing Then
                                         Exit Sub
                                     End If

                                     Dim childName As String = $"{selectedRow("ChildName")}"
                                     Dim childId As String = $"{selectedRow("ChildrenGuid")}"

                                     txtChildName.Text = childName
                                     selectedChildRow = selectedRow
                                     selectedChildId = childId
                                 End Sub)
    End Sub

    Private Function ValidateForms() As Boolean

        Dim errors As New List(Of String)
        If String.IsNullOrWhiteSpace(selectedChildId) Then
            errors.Add(" - Child is required")
        End If

        Dim weekFrom As String = txtWeekFrom.Text
        Dim weekTo As String = txtWeekTo.Text
        Dim year As Integer = 0
        ' TryParse leaves year at 0 when nothing is selected or the text is not a number, and 0 is
        ' treated as missing.
        Integer.TryParse(cboxYear.SelectedValue?.ToString(), year)
        If year = 0 Then
            errors.Add(" - Please select the year.")
        End If

        Dim validationResult As Boolean = clsYearWeekDates.ValidateYearWeek(weekFrom, weekTo)
        If Not validationResult Then
            errors.Add(" - Invalid Week Range (From-To)")
        Else
            ' Only reached when ValidateYearWeek accepts both values, so the Monday conversions
            ' get valid year-week text.
            Dim weekFromDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(weekFrom)
            Dim weekToDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(weekTo)
            ' Both Mondays must fall in one calendar year, and that year must match the selected
            ' year. Both failures use the same message.
            If weekFromDate.Year <> weekToDate.Year Then
                errors.Add(" - The year week range must be at the same year.")
            ElseIf year > 0 AndAlso year <> weekFromDate.Year Then
                errors.Add(" - The year week range must be at the same year.")
            End If

        End If

        If errors.Count = 0 Then
            Return True
        End If
        ' All collected errors are shown together, one per line, in a single dialog.
        Me.ShowErrorMessage(String.Join(Environment.NewLine, errors), "Unsuccessful")
        Return False
    End Function


    Private Sub cboxYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxYear.SelectedIndexChanged
        Dim year As Integer
        If Not Integer.TryParse(cboxYear.SelectedValue?.ToString(), year) Then
            Exit Sub
        End If
        ' The start week is the last two digits of the year followed by 01. For example, a year
        ' ending in 25 gives "2501".
        Dim weekFrom As String = $"{year.ToString().Substring(2)}01"
        ' The end week is whichever year-week contains 31 December of the chosen year.
        Dim weekTo As String = clsYearWeekDates.GetYWFromDate(New DateTime(year, 12, 31))

        txtWeekFrom.Text = weekFrom
        txtWeekTo.Text = weekTo

    End Sub

    ''' <summary>
    ''' Uses Invoke so it works from any thread. Disabling pnMain stops a second request while one
    ''' is running.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
                Sub()
                    pnMain.Enabled = False
                    UseWaitCursor = True
                End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
                Sub()
                    pnMain.Enabled = True
                    UseWaitCursor = False
                End Sub))
    End Sub

    Private Async Sub btnRequest_Click(sender As Object, e As EventArgs) Handles btnRequest.Click
        ' Validation runs before BeginLongTask, so a failed check never locks the form.
        If Not ValidateForms() Then
            Exit Sub
        End If
        Try
            BeginLongTask()
            Dim request As New StudentAttendancesReportRequest()
            request.FromYearWeek = txtWeekFrom.Text
            request.ToYearWeek = txtWeekTo.Text
            ' Addresses are split on semicolons without trimming or dropping empty entries.
            request.SendToEmails = txtSendToEmails.Text.Split(";"c)
            ' Guid.Parse throws on text that is not a GUID, and that exception is caught below and
            ' shown as an error.
            request.StudentId = Guid.Parse(selectedChildId)
            Await apiClient.RequestStudentAttendancesReport(request)
            ' Shown only when the API call finishes without throwing.
            MessageBox.Show("Report will be generated and send by email. It might take up to 5 min.", "Report Requested", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Unlocks the panel whether the request succeeded or failed.
            FinishLongTask()
        End Try


    End Sub

#End Region

End Class
