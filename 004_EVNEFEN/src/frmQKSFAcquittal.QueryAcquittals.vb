' Fetches forecast and acquittal data from a web service and shows it on this form, keeping the
' raw JSON in text boxes alongside the parsed grids. Querying forecasts fills DataGridView3 with
' one row per forecast. Double-clicking one of those rows uses the ID in its first cell to fetch
' that forecast twice: once plain and once with its programs, teachers, children, addresses and
' enrolment expanded. Querying acquittal results stores the parsed response in the form's
' acquittal field and binds it to DgvAcquittalResult through a DataTable. Every request passes
' "2023" and the test-links checkbox state to ApiClient.
Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form


    Private Async Sub butQueryForecasts_Click(sender As Object, e As EventArgs) Handles butQueryForecasts.Click

        Dim json = Await New ApiClient(chkUseTestLinks.Checked).Get("Acquittal", "2023")

        Try
            ' The raw JSON is shown before deserializing, so it stays visible even when ToObject
            ' throws and the message box appears.
            txtJson.Text = json.ToString

            Dim forecastResponse As QKFSChildDetailsFields_Acquittal.ForecastResponse_Acquittal = json.ToObject(Of QKFSChildDetailsFields_Acquittal.ForecastResponse_Acquittal)()

            ' Clearing first means each query replaces the grid contents instead of appending to
            ' them.
            DataGridView3.Rows.Clear()
            For Each forecast As QKFSChildDetailsFields_Acquittal.Value In forecastResponse.value
                ' The cell order puts the ID in column 0, which the double-click handler reads
                ' back; the last two cells are filled with 0.
                DataGridView3.Rows.Add(
                forecast.ID,
                forecast.year,
                forecast.period,
                forecast.createdAt.ToString("dd-MMM-yyyy"),
                0,
                0
            )
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Query Forecasts", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Async Sub DataGridView3_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick

        ' Header clicks give an index of -1, so only double-clicks on data cells trigger the
        ' fetches.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then

            Dim row As DataGridViewRow = DataGridView3.Rows(e.RowIndex)
            Dim forecastID = row.Cells(0).Value

            ' One client is reused for both requests, so both follow the same test-links setting.
            Dim apiClient As New ApiClient(chkUseTestLinks.Checked)

            Dim json = Await apiClient.Get("Forecast(" + forecastID + ")", "2023")
            Dim jsonForecast = json.ToString
            txtForecastDetail.Text = jsonForecast

            ' This OData $expand nests children's addresses and enrolment inside each program. The
            ' result overwrites txtJson, while the plain forecast stays in txtForecastDetail.
            Dim forecastDetails = Await apiClient.Get("Forecast(" + forecastID + ")?$expand=programs($expand=teachers,children($expand=childAddresses,enrolment))", "2023")
            Dim jsonFilteredForecast = forecastDetails.ToString
            txtJson.Text = jsonFilteredForecast

        End If

    End Sub

    Private Async Sub butQueryAcquittalResults_Click(sender As Object, e As EventArgs) Handles butQueryAcquittalResults.Click

        Dim json = Await New ApiClient(chkUseTestLinks.Checked).NGet(
        "getresults/GET_Acquittal?$expand=programs($expand=childSummaries),serviceSummary",
        "2023")

        Try
            txtJson.Text = json.ToString

            ' Keeping the deserialized response in the form-level acquittal field makes it
            ' available beyond this handler.
            acquittal = json.ToObject(Of AcquittalResultJson)()

            Dim dt As New DataTable
            dt.Columns.Add("Year", GetType(String))
            dt.Columns.Add("Period", GetType(String))
            dt.Columns.Add("yourDescription", GetType(String))
            dt.Columns.Add("serviceSummary", GetType(String))
            dt.Columns.Add("Programs", GetType(String))
            dt.Columns.Add("ID", GetType(String))
            dt.Columns.Add("createdAt", GetType(DateTime))
            dt.Columns.Add("createdBy", GetType(String))
            dt.Columns.Add("modifiedAt", GetType(DateTime))
            dt.Columns.Add("modifiedBy", GetType(String))
            dt.Columns.Add("type", GetType(String))
            dt.Columns.Add("beneficiaryAccountNumber", GetType(String))
            dt.Columns.Add("agreementNumber", GetType(String))

            For Each sRow As Value In acquittal.value
                ' The serviceSummary and Programs cells get fixed prompt text rather than the
                ' expanded data.
                dt.Rows.Add(
                    sRow.year,
                    sRow.period,
                    sRow.yourDescription,
                    "Check Service Summary",
                    "Check Programs",
                    sRow.ID,
                    sRow.createdAt.ToString("dd-MMM-yyyy"),
                    sRow.createdBy,
                    sRow.modifiedAt.ToString("dd-MMM-yyyy"),
                    sRow.modifiedBy,
                    sRow.type,
                    sRow.beneficiaryAccountNumber,
                    sRow.agreementNumber
                    )
            Next
            ' Binding auto-generates the grid columns from dt, so the width and visibility
            ' settings below only work after this assignment.
            DgvAcquittalResult.DataSource = dt

            DgvAcquittalResult.Columns("Year").Width = 60
            DgvAcquittalResult.Columns("Period").Width = 50
            DgvAcquittalResult.Columns("yourDescription").Width = 170
            DgvAcquittalResult.Columns("serviceSummary").Width = 170
            DgvAcquittalResult.Columns("Programs").Width = 170


            ' The Year, Period, description, summary and program columns are always shown; these
            ' eight depend on clsCentreDetails.IsSuperUser.
            DgvAcquittalResult.Columns("ID").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("beneficiaryAccountNumber").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("Type").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("createdAt").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("createdBy").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("modifiedAt").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("modifiedBy").Visible = clsCentreDetails.IsSuperUser
            DgvAcquittalResult.Columns("agreementNumber").Visible = clsCentreDetails.IsSuperUser

            DgvAcquittalResult.Visible = True
        Catch ex As Exception
            ' The full exception, including its stack trace, goes to the console, while the user
            ' sees only the message.
            Console.WriteLine("Exception: {0}", ex)
            MessageBox.Show(ex.Message, "Query Acquittal Results", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class

''' <summary>
''' Groups a forecast's header fields and a simulate flag with its list of programs; the lower-case
''' property names match field names such as year and period used elsewhere in this form.
''' </summary>
Public Class QKFSForecastFields_Acquittal

    Public Property softwareType() As String
    Public Property type() As String
    Public Property period() As String
    Public Property year() As String
    Public Property agreementNumber() As String
    Public Property yourDescription() As String
    Public Property beneficiaryAccountNumber() As String
    Public Property simulate() As Boolean
    Public Property programs() As List(Of QKFSProgramsFields_Acquittal)

End Class
