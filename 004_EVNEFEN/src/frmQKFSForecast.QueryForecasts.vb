' Event handlers on the forecast form that fetch forecasts from the web API through ApiClient and
' show them. Each handler awaits a Get, writes the raw JSON to txtJson, and then uses Json.NET to
' turn it into typed objects. The query button adds forecasts not yet listed to DataGridView3 and
' marks the matching local QKFSForecasts rows as submitted, and double-clicking a row there
' fetches that forecast in detail. The two results buttons build a DataTable of forecasts for
' their grids and keep the parsed result in the form's forecast or forecast2 field.
Imports System
Imports System.Linq
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data
Imports EVNEFEN.ChildDetailsFields

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    Private Async Sub butQueryForecasts_Click(sender As Object, e As EventArgs) Handles butQueryForecasts.Click

        Dim api As ApiClient
        ' Either test box being checked passes True and neither passes False, so the client
        ' depends on whether any test box is ticked.
        If chkUseTestLink1.Checked Then
            api = New ApiClient(chkUseTestLink1.Checked)
        ElseIf chkUseTestLink2.Checked Then
            api = New ApiClient(chkUseTestLink2.Checked)
        Else
            api = New ApiClient(False)
        End If

        ' The request is awaited before the Try, so only parsing and grid errors reach the message
        ' box below.
        Dim json = Await api.Get("Forecast", "2024")

        Try
            txtJson.Text = json.ToString()

            ' ToObject maps the JSON onto ForecastResponse, whose value list holds one entry per
            ' forecast returned.
            Dim PrimaryInfo As ForecastResponse = json.ToObject(Of ForecastResponse)
            For Each item In PrimaryInfo.value
                Dim strStatus = ""
                Dim intYear As String = item.year
                Dim intPeriod As String = item.period
                Dim strDescription As String = item.yourDescription
                ' Status 0 shows as Submitted, and any other status value shows as Processed.
                If item.status = 0 Then
                    strStatus = "Submitted"
                Else

                    strStatus = "Processed"
                End If

                ' An empty grid cannot hold a duplicate, so the scan is skipped and the row is
                ' added straight away.
                If DataGridView3.Rows.Count > 0 Then

                    Dim blnExists As Boolean = False
                    ' The scan stops at the first row whose ForecastID equals the item's ID, so a
                    ' second click lists each forecast once and does not repeat its database
                    ' update.
                    For Each gv1 In DataGridView3.Rows
                        If item.ID = gv1.Cells("ForecastID").Value Then
                            blnExists = True
                            Exit For
                        End If
                    Next

                    If Not blnExists Then

                        ' The date shows as day, short month name and year, e.g. 05-Mar-2024, and
                        ' the update marks every local forecast row with the same period and year.
                        DataGridView3.Rows.Add(item.ID, item.year, item.period, item.createdAt.ToString("dd-MMM-yyyy"), strStatus, strDescription)
                        gblDBConnector.ExecuteNonQuery(String.Format("Update QKFSForecasts Set Status =  'Forecast Submitted' Where Period = '{0}'  and Year = '{1}'  ", SqlText(item.period), SqlText(item.year)))

                    End If

                Else

                    DataGridView3.Rows.Add(item.ID, item.year, item.period, item.createdAt.ToString("dd-MMM-yyyy"), strStatus, strDescription)
                    gblDBConnector.ExecuteNonQuery(String.Format("Update QKFSForecasts Set Status =  'Forecast Submitted' Where Period = '{0}'  and Year = '{1}'", SqlText(item.period), SqlText(item.year)))

                End If

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so values stay inside the quoted SQL literals, e.g.
    ''' O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Async Sub DataGridView3_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick

        ' Header clicks give a negative row or column index and are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then

            Dim selectedRow As DataGridViewRow
            selectedRow = DataGridView3.Rows(e.RowIndex)

            ' The first cell holds the forecast ID that DataGridView3 rows receive when they are
            ' added.
            Dim cellValue1 As Object = selectedRow.Cells(0).Value
            ' Here only the first test box chooses the client.
            Dim api = New ApiClient(chkUseTestLink1.Checked)

            ' The ID goes between parentheses to address that single forecast by key.
            Dim results As Object = Await api.Get("Forecast(" + cellValue1 + ")", "2024")
            txtForecastDetail.Text = results.ToString()

            ' This second request expands programs with their teachers and children, and its JSON
            ' replaces the earlier text in txtJson.
            Dim json As Object = Await api.Get("Forecast(" + cellValue1 + ")?$expand=programs($expand=teachers,children($expand=childAddresses,enrolment))", "2024")
            txtJson.Text = json.ToString()

        End If

    End Sub

    Private Async Sub btnQueryForecastResult_Click(sender As Object, e As EventArgs) Handles btnQueryForecast.Click
        ' The three grids are cleared before the request, so a failed query leaves them empty
        ' instead of showing older results.
        DgvForecastResult.DataSource = Nothing
        DgvChildSummaries.DataSource = Nothing
        DgvPrograms.DataSource = Nothing

        Dim api As ApiClient
        If chkUseTestLink1.Checked Then
            api = New ApiClient(chkUseTestLink1.Checked)
        ElseIf chkUseTestLink2.Checked Then
            api = New ApiClient(chkUseTestLink2.Checked)
        Else
            api = New ApiClient(False)
        End If

        ' Nested $expand asks for programs, their teachers and children, and each child's
        ' addresses, enrolment and cgsd in one response.
        Dim json = Await api.Get("Forecast?$expand=programs($expand=teachers,children($expand=childAddresses,enrolment,cgsd))", "2024")

        Try
            txtJson.Text = json.ToString()

            forecast = json.ToObject(Of ForecastResultJson)

            Dim table = New DataTable()
            table.Columns.Add("Year", GetType(String))
            table.Columns.Add("Period", GetType(String))
            table.Columns.Add("Programs", GetType(String))
            table.Columns.Add("ForecastGuid", GetType(String))
            table.Columns.Add("Agreement", GetType(String))
            table.Columns.Add("Description", GetType(String))
            table.Columns.Add("Beneficiary", GetType(String))
            table.Columns.Add("Type", GetType(String))

            table.Columns.Add("createdAt", GetType(DateTime))
            table.Columns.Add("createdBy", GetType(String))
            table.Columns.Add("modifiedAt", GetType(DateTime))
            table.Columns.Add("modifiedBy", GetType(String))

            For Each item In forecast.value
                ' Programs gets fixed text for display, and formatting createdAt and modifiedAt as
                ' day-month-year before storing them in DateTime columns keeps only the date part.
                table.Rows.Add(item.year, item.period, "Display Programs", item.ID, item.agreementNumber, item.yourDescription, item.beneficiaryAccountNumber, item.type, item.createdAt.ToString("dd-MMM-yyyy"), item.createdBy, item.modifiedAt.ToString("dd-MMM-yyyy"), item.modifiedBy)
            Next


            Dim view As DataView
            view = New DataView(table)

            Dim dv As DataView = table.DefaultView

            ' A DataTable bound as a DataSource is shown through its DefaultView, so this sort
            ' also orders the grid by Year and then Period, e.g. 2023 rows come before 2024 rows.
            dv.Sort = "Year, Period ASC"

            Dim sortedDT As DataTable = dv.ToTable()

            ' Binding creates grid columns named after the table columns, which the width and
            ' visibility settings below look up by name.
            DgvForecastResult.DataSource = table

            DgvForecastResult.Columns("Year").Width = 60
            DgvForecastResult.Columns("Period").Width = 50
            DgvForecastResult.Columns("Programs").Width = 170
            ' GUID, agreement, beneficiary, type and audit columns are shown only when the user is
            ' a super user.
            DgvForecastResult.Columns("ForecastGuid").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("Agreement").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("Description").Width = 170
            DgvForecastResult.Columns("Beneficiary").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("Type").Width = 50
            DgvForecastResult.Columns("Type").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("createdAt").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("createdBy").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("modifiedAt").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Columns("modifiedBy").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult.Visible = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works like the first results button, but requests child summaries with weekly details and
    ''' fills the second set of grids.
    ''' </summary>
    Private Async Sub btnQueryForecastResult2_Click(sender As Object, e As EventArgs) Handles btnQueryForecastResult2.Click
        DgvForecastResult2.DataSource = Nothing
        DgvChildSummaries2.DataSource = Nothing
        DgvPrograms2.DataSource = Nothing

        Dim api As ApiClient
        If chkUseTestLink1.Checked Then
            api = New ApiClient(chkUseTestLink1.Checked)
        ElseIf chkUseTestLink2.Checked Then
            api = New ApiClient(chkUseTestLink2.Checked)
        Else
            api = New ApiClient(False)
        End If

        ' The expansion here asks for programs with their child summaries and each summary's
        ' weekly records.
        Dim json = Await api.Get("Forecast?$expand=programs($expand=childSummaries($expand=childWeekly))", "2024 Results")

        Try
            txtJson.Text = json.ToString()

            ' The parsed result goes into forecast2, leaving forecast from the other results
            ' button untouched.
            forecast2 = json.ToObject(Of ForecastResultJsonFields)

            Dim table = New DataTable()
            table.Columns.Add("Year", GetType(String))
            table.Columns.Add("Period", GetType(String))
            table.Columns.Add("Programs", GetType(String))
            table.Columns.Add("ForecastGuid", GetType(String))
            table.Columns.Add("Agreement", GetType(String))
            table.Columns.Add("Description", GetType(String))
            table.Columns.Add("Beneficiary", GetType(String))
            table.Columns.Add("Type", GetType(String))

            table.Columns.Add("createdAt", GetType(DateTime))
            table.Columns.Add("createdBy", GetType(String))
            table.Columns.Add("modifiedAt", GetType(DateTime))
            table.Columns.Add("modifiedBy", GetType(String))

            For Each item In forecast2.value
                table.Rows.Add(item.year, item.period, "Display Programs", item.ID, item.agreementNumber, item.yourDescription, item.beneficiaryAccountNumber, item.type, item.createdAt.ToString("dd-MMM-yyyy"), item.createdBy, item.modifiedAt.ToString("dd-MMM-yyyy"), item.modifiedBy)
            Next

            ' No sort is set on this table, so rows keep the order the API returned.
            DgvForecastResult2.DataSource = table

            DgvForecastResult2.Columns("Year").Width = 60
            DgvForecastResult2.Columns("Period").Width = 50
            DgvForecastResult2.Columns("Programs").Width = 170
            DgvForecastResult2.Columns("ForecastGuid").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("Agreement").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("Description").Width = 170
            DgvForecastResult2.Columns("Beneficiary").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("Type").Width = 50
            DgvForecastResult2.Columns("Type").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("createdAt").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("createdBy").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("modifiedAt").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Columns("modifiedBy").Visible = clsCentreDetails.IsSuperUser
            DgvForecastResult2.Visible = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
