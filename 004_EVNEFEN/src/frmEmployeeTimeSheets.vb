' Lists employee timesheets for a chosen date range from the admin API, adds names and departments
' from the local database, shows them in a grid, prints them and writes grid edits back to a local
' SQL table. Load sets the start date and API client, then OnLoaded reads EmployeeNames and runs
' the first refresh. EmployeeNames must be filled before RefreshTimeSheet, which looks each row up
' in it. RefreshTimeSheet rebuilds TimeSheetDetails, the one table that both the grid and the
' printed report bind to, so printing shows the last refreshed data.
Imports System.Data.SqlClient
Imports System.Threading.Tasks
Imports System.Web.Services
Imports Janus.Windows.GridEX

Public Class frmEmployeeTimeSheets

    Private dsEmployeeTimesheets As New DataSet
    ''' <summary>
    ''' Replaced on each refresh and stays Nothing until the first refresh completes.
    ''' </summary>
    Private TimeSheetDetails As DataTable
    Private kioskClient As New AdminApiClient
    Private trainingModeActivated As Boolean
    ''' <summary>
    ''' One row per employee, holding the department name, filled once in OnLoaded.
    ''' </summary>
    Private EmployeeNames As DataTable

    Private Sub frmEmployeeSignInOut_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Gives the first day of the current month: on day 17, AddDays(-16) lands on day 1.
        Me.dtpFromDate.Value = Now.Date.AddDays(-Now.Day + 1)

        ' The long-task helpers reach the controls through the form's Invoke (Mono's WPF
        ' Dispatcher does not run with the WinForms message loop).
        trainingModeActivated = My.Settings.KM_KioskTrainingModeActivated
        ' The training-mode setting decides whether the client talks to the testing host or the
        ' live host.
        kioskClient = New AdminApiClient(If(trainingModeActivated, "https://admin-testing.example", "https://admin.example"))

        Me.RunOnLoaded(AddressOf OnLoaded)
    End Sub

    Public Sub OnLoaded()
        ' The INNER JOIN drops employees with no matching classification, so their timesheets
        ' later show as "(Deleted)".
        EmployeeNames = gblDBConnector.GetDataTable("Select 
                                                CentreEmployees.CentreEmployeesGuid, 
                                                CentreEmployees.FirstName,
                                                CentreEmployees.Surname,
                                                Classifications.Name as DepartmentName 
                                                from CentreEmployees 
                                                    INNER JOIN Classifications 
                                                        ON CentreEmployees.DepartmentGuid = Classifications.ClassificationsGuid ")
        EmployeeNames.TableName = "EmployeeNames"

        ' Calling the handler directly gives the first load the same busy state and error handling
        ' as a button click.
        butRefresh_Click(butRefresh, EventArgs.Empty)
    End Sub

    Public Sub BeginLongTask()
        ' Invoke runs the change on the UI thread and waits for it, so it works whichever thread
        ' calls it.
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.butRefresh.Enabled = False
                Me.Cursor = Cursors.WaitCursor
            End Sub))
    End Sub

    Public Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.butRefresh.Enabled = True
                Me.Cursor = Cursors.Default
            End Sub))
    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim SelectedDateRange As String = "From:  " & Me.dtpFromDate.Value.ToString("dd/MM/yyyy") & "    To: " & Me.dtpToDate.Value.ToString("dd/MM/yyyy")

        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtEmployeesTimesheet
        rpt.SetDataSource(TimeSheetDetails)
        ' Single quotes are doubled so the centre name stays a valid quoted formula string.
        rpt.DataDefinition.FormulaFields.Item("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        rpt.DataDefinition.FormulaFields.Item("ReportTitle").Text = "'Employees Timesheet'"
        rpt.DataDefinition.FormulaFields.Item("SelectedDateRange").Text = "'" + SelectedDateRange + "'"

        Dim NewReport As New frmReportsViewer(rpt, "Employees")
        NewReport.ShowDialog()
        NewReport.Dispose()
    End Sub

    Private Async Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        Try
            BeginLongTask()
            ' Errors from the awaited fetch land in Catch, and Finally re-enables the button even
            ' when the fetch fails.
            Await RefreshTimeSheet()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Public Async Function RefreshTimeSheet() As Task
        ' Dates go to the API as yyyy-MM-dd text.
        Dim fromDateInput As String = Me.dtpFromDate.Value.ToString("yyyy-MM-dd")
        Dim toDateInput As String = Me.dtpToDate.Value.ToString("yyyy-MM-dd")

        Dim returnedTimesheets As List(Of EmployeesTimesheetPayloadDownload) = Await kioskClient.FetchEmployeeTimesheets(fromDateInput, toDateInput)

        TimeSheetDetails = New DataTable
        TimeSheetDetails.Columns.Add("id")
        TimeSheetDetails.Columns.Add("DateWorked", GetType(Date))
        TimeSheetDetails.Columns.Add("FirstName")
        TimeSheetDetails.Columns.Add("Surname")
        TimeSheetDetails.Columns.Add("Department")
        TimeSheetDetails.Columns.Add("TimeIn", GetType(String))
        TimeSheetDetails.Columns.Add("TimeOut", GetType(String))
        TimeSheetDetails.Columns.Add("SignedHours", GetType(Decimal))

        For Each timesheet In returnedTimesheets
            ' FirstOrDefault yields Nothing when no employee matches, so employee?(...) returns
            ' Nothing and each If below falls back to its default.
            Dim employee As DataRow = EmployeeNames.Select(String.Format("CentreEmployeesGuid = '{0}'", timesheet.employeeId)).FirstOrDefault

            Dim row As DataRow = TimeSheetDetails.NewRow
            row("id") = timesheet.id
            row("DateWorked") = timesheet.date.Date
            row("FirstName") = If(employee?("FirstName"), "(Deleted)")
            row("Surname") = If(employee?("Surname"), "(Deleted)")
            row("Department") = If(employee?("DepartmentName"), DBNull.Value)
            ' The custom format writes hours and minutes with a literal colon, such as "09:05".
            row("TimeIn") = timesheet.timeIn?.ToString("hh':'mm")
            row("TimeOut") = timesheet.timeOut?.ToString("hh':'mm")
            ' Hours are rounded to one decimal, so 8h20m gives 8.333 and then "8.3", which the
            ' Decimal column converts back to a number.
            row("SignedHours") = timesheet.SignedHours.TotalHours.ToString("n1")
            TimeSheetDetails.Rows.Add(row)
        Next

        ' Sorting the DefaultView orders what the grid shows by surname, first name, then date,
        ' without reordering the table's rows.
        TimeSheetDetails.DefaultView.Sort = "Surname, Firstname, Dateworked asc"

        gridEmployeeTimeSheets.DataSource = TimeSheetDetails
    End Function

    Private Async Sub gridEmployeeTimeSheets_ColumnButtonClick(sender As Object, e As ColumnActionEventArgs) Handles gridEmployeeTimeSheets.ColumnButtonClick
        If gridEmployeeTimeSheets.GetRow IsNot Nothing Then
            If gridEmployeeTimeSheets.GetRow.RowType = RowType.Record Then
                ' Commits any pending cell edit to the bound row before its values are read.
                gridEmployeeTimeSheets.UpdateData()


                ' String.Format "{0}" turns DBNull into an empty string, not an error.
                Dim SelectedId As String = String.Format("{0}", gridEmployeeTimeSheets.GetRow.DataRow("id"))
                Dim TimeInStr As String = String.Format("{0}", gridEmployeeTimeSheets.GetRow.DataRow("TimeIn"))
                Dim TimeOutStr As String = String.Format("{0}", gridEmployeeTimeSheets.GetRow.DataRow("TimeOut"))
                Dim TimeSheetDateStr As String = String.Format("{0}", gridEmployeeTimeSheets.GetRow.DataRow("DateWorked"))


                Dim ChangeTimesheet As New TimesheetPayload

                ChangeTimesheet.timeIn = TimeInStr
                ChangeTimesheet.timeOut = TimeOutStr
                ChangeTimesheet.tsDate = CDate(TimeSheetDateStr)


                Try
                    Dim ds As New DataSet
                    Dim dtTimeSheet As DataTable = New DataTable
                    dtTimeSheet.TableName = "dt_TimeSheet"

                    ' The Using block disposes the connection, adapter and command builder even if
                    ' the update throws.
                    Using Conn As New SqlConnection(clsAdminManager.SQLConnectionString),
                        TimeSheetDA As New SqlDataAdapter("Select * From CentreEmployeeTimeSheet Where id = @id ", Conn),
                        CBuilder As New SqlCommandBuilder(TimeSheetDA)

                        TimeSheetDA.SelectCommand.Parameters.AddWithValue("@id", SelectedId)
                        TimeSheetDA.Fill(dtTimeSheet)
                        ds.Tables.Add(dtTimeSheet)


                        ' Values are copied only when exactly one row has this id. Otherwise
                        ' nothing is changed and Update writes nothing.
                        If dtTimeSheet.Rows.Count = 1 Then

                            dtTimeSheet.Rows(0)("TimeIn") = TimeInStr
                            dtTimeSheet.Rows(0)("TimeOut") = TimeOutStr
                            dtTimeSheet.Rows(0)("Date") = TimeSheetDateStr
                        End If

                        ' The command builder derives the UPDATE from the SELECT, which needs a
                        ' primary key or unique column on the table.
                        TimeSheetDA.Update(ds, dtTimeSheet.TableName)

                    End Using


                Catch ex As Exception
                    ' On failure the grid keeps the edited values, which then differ from what the
                    ' database holds.
                    MessageBox.Show(Me, ex.Message, "Failed to Upload Changes")
                End Try


            End If
        End If

    End Sub


End Class
