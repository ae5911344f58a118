' Fetches forecasts and forecast results from a web service and shows them on the setup form. The
' query button reads the forecast list, adds rows to DataGridView3 only for IDs not already there,
' and marks the matching period and year as submitted in the QKFSForecasts table. Double-clicking
' a row fetches that forecast plain and then expanded with programs, teachers and children. The
' result button loads forecast results into a DataTable bound to DgvForecastResult, with audit
' columns shown only to super users.
Imports Newtonsoft.Json


Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form


    Private Async Sub butQueryForecasts_Click(sender As Object, e As EventArgs) Handles butQueryForecasts.Click
        ' A new client is built on each click, so the test-links checkbox takes effect without
        ' restarting the form.
        Dim apiClient = New ApiClient(chkUseTestLinks.Checked)
        Dim json = Await apiClient.Get("Forecast", "2023")
        Dim forecastStatus As String = ""

        Try
            Me.txtJson.Text = json.ToString
            Dim potentialSubmission As QKFSChildDetailsFields.ForecastResponse = json.ToObject(Of QKFSChildDetailsFields.ForecastResponse)()
            For Each o In potentialSubmission.value
                forecastStatus = ""
                Dim status = o.status
                ' Status 0 maps to Submitted and any other number to Processed. A non-numeric
                ' status makes CDbl throw, so the Catch reports it and the remaining forecasts are
                ' skipped.
                If CDbl(status) = 0 Then
                    forecastStatus = "Submitted"
                Else
                    forecastStatus = "Processed"
                End If
                Dim row As Object

                ' An empty grid skips the duplicate scan. Otherwise the ForecastID column is
                ' searched so repeated queries do not add the same forecast twice.
                If DataGridView3.Rows.Count > 0 Then
                    Dim found As Boolean = False
                    For Each row In DataGridView3.Rows

                        If o.ID = row.Cells("ForecastID").Value Then
                            found = True
                            Exit For
                        End If

                    Next
                    If Not found Then
                        ' write to database
                        Me.DataGridView3.Rows.Add({o.ID, o.year, o.period, o.createdAt.ToString("dd-MMM-yyyy"), forecastStatus, 0})
                        ' Single quotes are doubled so a period or year containing an apostrophe
                        ' stays inside the SQL literal. Every QKFSForecasts row with that period
                        ' and year is updated, not just one.
                        Dim rs = Vars.gblDBConnector.ExecuteNonQuery(String.Format("Update QKFSForecasts Set Status =  'Forecast Submitted' Where Period = '{0}'  and Year = '{1}'  ", Replace(CStr(o.period), "'", "''"), Replace(CStr(o.year), "'", "''")))
                    End If
                Else
                    ' write to database
                    Me.DataGridView3.Rows.Add({o.ID, o.year, o.period, o.createdAt.ToString("dd-MMM-yyyy"), forecastStatus, 0})
                    ' This is the same update as in the not-found branch above, taken when the
                    ' grid starts empty.
                    Dim rs = Vars.gblDBConnector.ExecuteNonQuery(String.Format("Update QKFSForecasts Set Status =  'Forecast Submitted' Where Period = '{0}'  and Year = '{1}'", Replace(CStr(o.period), "'", "''"), Replace(CStr(o.year), "'", "''")))
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Query Forecasts", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Async Sub DataGridView3_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick

        ' Double-clicking a header gives an index of -1, so those clicks are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = DataGridView3.Rows(e.RowIndex)
            ' Column 0 holds the forecast ID added by the query handler. It is joined into the
            ' resource path, for example ID 12 gives "Forecast(12)".
            Dim forecastID = selectedRow.Cells(0).Value
            Dim apiClient = New ApiClient(chkUseTestLinks.Checked)
            Dim json = Await apiClient.Get("Forecast(" + forecastID + ")", "2023")
            Me.txtForecastDetail.Text = json.ToString
            ' The second request nests programs, their teachers and children, and each child's
            ' addresses and enrolment. Its output replaces whatever the query button left in
            ' txtJson.
            Dim json2 = Await apiClient.Get("Forecast(" + forecastID + ")?$expand=programs($expand=teachers,children($expand=childAddresses,enrolment))", "2023")
            Me.txtJson.Text = json2.ToString


        End If


    End Sub

    Private Async Sub btnQueryForecastResult_Click(sender As Object, e As EventArgs) Handles btnQueryForecastResult.Click
        Dim apiClient = New ApiClient(chkUseTestLinks.Checked)
        ' Fetch data 
        Dim json = Await apiClient.NGet("getresults/GET_Forecast?$expand=programs($expand=childSummaries),serviceSummary", "2023")

        Try
            Me.txtJson.Text = json.ToString
            ' The parsed result is kept in the form-level forecast field, not a local.
            forecast = json.ToObject(Of QKFSChildDetailsFields.ForecastResultJson)()

            ' The column order here must match the thirteen-value array added for each result at
            ' the loop below.
            Dim dataTable As New DataTable
            dataTable.Columns.Add("Year", GetType(String))
            dataTable.Columns.Add("Period", GetType(String))
            dataTable.Columns.Add("Summary", GetType(String))
            dataTable.Columns.Add("Programs", GetType(String))


            dataTable.Columns.Add("ID", GetType(String))
            dataTable.Columns.Add("Agreement", GetType(String))
            dataTable.Columns.Add("Description", GetType(String))
            dataTable.Columns.Add("Beneficiary", GetType(String))

            dataTable.Columns.Add("Type", GetType(String))

            dataTable.Columns.Add("createdAt", GetType(DateTime))
            dataTable.Columns.Add("createdBy", GetType(String))
            dataTable.Columns.Add("modifiedAt", GetType(DateTime))
            dataTable.Columns.Add("modifiedBy", GetType(String))

            For Each ai In forecast.value
                ' Summary and Programs get fixed prompt text rather than data from the result.
                dataTable.Rows.Add({ai.year, ai.period, "Check Service Summary", "Check Programs", ai.ID, ai.agreementNumber, ai.yourDescription, ai.beneficiaryAccountNumber, ai.type, ai.createdAt.ToString("dd-MMM-yyyy"), ai.createdBy, ai.modifiedAt.ToString("dd-MMM-yyyy"), ai.modifiedBy})
            Next
            ' Binding creates grid columns named after the DataTable columns, so the lookups by
            ' name below depend on those names.
            Me.DgvForecastResult.DataSource = dataTable
            Me.DgvForecastResult.Columns("Year").Width = 60
            Me.DgvForecastResult.Columns("Period").Width = 50
            Me.DgvForecastResult.Columns("Summary").Width = 170
            Me.DgvForecastResult.Columns("Programs").Width = 170
            'ID, Agreement, Description, Beneficiary, Type, createdAt, createdBy, modifiedAt, modifiedBy 
            Me.DgvForecastResult.Columns("ID").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Columns("Agreement").Visible = clsCentreDetails.IsSuperUser
            ' Description stays hidden even for super users.
            Me.DgvForecastResult.Columns("Description").Visible = False
            Me.DgvForecastResult.Columns("Beneficiary").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Columns("Type").Width = 50


            Me.DgvForecastResult.Columns("createdAt").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Columns("createdBy").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Columns("modifiedAt").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Columns("modifiedBy").Visible = clsCentreDetails.IsSuperUser
            Me.DgvForecastResult.Visible = True
        Catch ex As Exception
            ' The console gets the full exception text, while the user sees only the message.
            Console.WriteLine("Exception: {0}", ex)
            MessageBox.Show(ex.Message, "Query Forecast Result", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Class

''' <summary>
''' Holds the fields of one forecast, including a simulate flag and a nested list of program
''' entries.
''' </summary>
Public Class QKFSForecastFields


    Public Property softwareType As String
    Public Property type As String
    Public Property period As String
    Public Property year As String
    Public Property agreementNumber As String
    Public Property yourDescription As String
    Public Property beneficiaryAccountNumber As String
    Public Property simulate As Boolean
    Public Property programs As List(Of QKFSProgramsFields)

End Class
