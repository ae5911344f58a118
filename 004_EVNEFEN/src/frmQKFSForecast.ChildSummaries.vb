' Builds the child funding list for one forecast program, prints it while flagging enrolments as
' lodged, copies enrolments forward from the preceding forecast, and maps lodgement error codes to
' messages. PopulateChildsDetails2 walks the deserialized forecast2 result (forecasts, then
' programs, then child summaries) and joins each child identifier to a name from the Children
' table. It returns a name-sorted, renumbered table and keeps lblTotalQFunding2 as a running
' total. butPrint_Click reads grid columns that share the names of that table's columns
' (ChildGuid, YearWeek, Term) and writes lodgement flags through ExecuteEnrolmentsUpdate.
' butAutoFillChildren_Click treats the combo item just above the selected forecast as the source,
' and it works on the shared ds_ProgramGroup tables.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Formatting
Imports Newtonsoft.Json
Imports System.Globalization
Imports PdfSharp

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one row per child summary of the program whose ID equals SelectedProgramGuid inside
    ''' the forecast whose ID equals SelectedForecastGuid. If either ID matches nothing, the result
    ''' is an empty table with the columns below.
    ''' </summary>
    Private Function PopulateChildsDetails2(YearWeek As String, Term As String, SelectedForecastGuid As String,
                                            SelectedProgramGuid As String) As DataTable

        ' Every column is text. YearWeek, Term, ForecastGuid and ProgramGuid repeat the arguments
        ' on each row, so a grid built from this table carries enough per row for butPrint_Click
        ' to update that child's enrolment.
        Dim dt_ChildDetails = New DataTable
        dt_ChildDetails.Columns.Add("No", GetType(String))
        dt_ChildDetails.Columns.Add("Child", GetType(String))
        dt_ChildDetails.Columns.Add("QFunding", GetType(String))
        dt_ChildDetails.Columns.Add("ChildGuid", GetType(String))
        dt_ChildDetails.Columns.Add("YearWeek", GetType(String))
        dt_ChildDetails.Columns.Add("Term", GetType(String))
        dt_ChildDetails.Columns.Add("ForecastGuid", GetType(String))
        dt_ChildDetails.Columns.Add("ProgramGuid", GetType(String))

        Dim dt_ChildName As DataTable
        ' Names are loaded once and searched in memory for each child. MySQL's concat_ws skips
        ' NULL parts, so a missing first name yields just the surname.
        dt_ChildName =
        gblDBConnector.GetDataTable(
            "Select ChildrenGuid, concat_ws(' ',Surname,FirstName) AS Childsname From Children Order by Surname, FirstName")

        Dim cs_ChildName As String = ""
        Dim cs_ChildGuid As String = ""
        Dim childCounter As Integer = 0
        Dim ds_TotalQFunding2 As Decimal = 0.00
        ' Resets the label to zero before any child is summed, so a program with no children shows
        ' a zero total rather than the previous program's figure. A Nothing or empty guid compares
        ' as not greater than "" in VB string comparison, so the label is left alone in that case.
        If SelectedProgramGuid > "" Then lblTotalQFunding2.Text = "QFunding for Select Program     " & Format(ds_TotalQFunding2, "C2")

        For I As Integer = 0 To forecast2.value.Count - 1
            If forecast2.value(I).ID = SelectedForecastGuid Then
                For J As Integer = 0 To forecast2.value(I).programs.Count - 1
                    If forecast2.value(I).programs(J).ID = SelectedProgramGuid Then
                        For K As Integer = 0 To forecast2.value(I).programs(J).childSummaries.Count - 1
                            Dim ds_ChildGuid As String = forecast2.value(I).programs(J).childSummaries(K) _
                                .childIdentifier
                        Next

                    End If
                Next
            End If
        Next

        ' Any forecast and program whose IDs match contribute rows. If the IDs repeat, their
        ' children are all appended and summed together.
        For Each PeriodForecast As ChildDetailsFields.ResultListFields In forecast2.value
            If PeriodForecast.ID = SelectedForecastGuid Then

                For Each Program As ChildDetailsFields.ProgramResultFields In PeriodForecast.programs
                    If Program.ID = SelectedProgramGuid Then

                        For Each child As ChildDetailsFields.childSummariesFields In Program.childSummaries
                            ' The guid is placed between quotes in a DataTable filter expression,
                            ' and the first matching row supplies the name and guid.
                            Dim ResultSet As DataRow() =
                                    dt_ChildName.Select(String.Format("ChildrenGuid = '{0}'", child.childIdentifier))

                            ' A child with no matching Children row still gets a row and still
                            ' counts toward the total, but with empty name and guid. Those rows
                            ' sort to the top.
                            If ResultSet.Length > 0 Then
                                cs_ChildName = ResultSet.FirstOrDefault()("Childsname")
                                cs_ChildGuid = ResultSet.FirstOrDefault()("ChildrenGuid")
                            Else
                                cs_ChildName = ""
                                cs_ChildGuid = ""
                            End If

                            Dim ds_QFunding As Decimal = child.childEstimatedFreeKindyForecast
                            childCounter += 1
                            ' QFunding is stored already formatted as currency for the current
                            ' culture. For example, 1234.5 becomes "$1,234.50" under an English
                            ' culture that uses the dollar sign, so the column cannot be summed as
                            ' a number later.
                            dt_ChildDetails.Rows.Add(childCounter, cs_ChildName,
                                                     Format(ds_QFunding, "C2"), cs_ChildGuid, YearWeek, Term,
                                                     SelectedForecastGuid, SelectedProgramGuid)
                            ' The total adds the unformatted decimal, so it is not affected by
                            ' rounding in the display strings.
                            ds_TotalQFunding2 += ds_QFunding

                            ' The label is rewritten for every child, so once the loop ends it
                            ' shows the full sum for the program.
                            If SelectedProgramGuid > "" Then
                                lblTotalQFunding2.Text = "QFunding for Select Program     " _
                                    & Format(ds_TotalQFunding2, "C2")
                                lblTotalQFunding2.Visible = True
                            End If
                        Next
                    End If
                Next

            End If
        Next

        dt_ChildDetails.DefaultView.Sort = "Child"

        Dim dv_ChildDetails As New DataView(dt_ChildDetails)
        Dim dvChildDetails As DataView = dt_ChildDetails.DefaultView
        ' Sorts by name as text. ToTable then copies the rows in view order into a new table,
        ' which is the one returned.
        dvChildDetails.Sort = "Child ASC"

        Dim dtChildDetails As DataTable = dvChildDetails.ToTable
        Dim number As Integer = 1

        ' Renumbering comes after sorting because childCounter follows the forecast's order.
        ' Children read as B then A are first numbered 1 and 2, and after the sort A is 1 and B is
        ' 2.
        For Each row In dtChildDetails.Rows
            row("No") = number
            number = number + 1
        Next


        Return dtChildDetails
    End Function

    ''' <summary>
    ''' Identifies the program by its programId text rather than a guid, and always reads the first
    ''' forecast in forecast2. With no program name, children from every program are collected into
    ''' one table.
    ''' </summary>
    Private Function PopulateChildsDetails2_Old(YearWeek As String, Term As String,
                                                Optional SelectedProgramName As String = "") As DataTable
        Dim dt_ChildDetails = New DataTable
        dt_ChildDetails.Columns.Add("No", GetType(String))
        dt_ChildDetails.Columns.Add("Child", GetType(String))
        dt_ChildDetails.Columns.Add("QFunding", GetType(String))


        Dim Rows As DataRow() =
                ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and Period = '{1}'",
                                                                               YearWeek, Term))

        If Rows.Length > 0 Then
            Dim SelectedForecastGuid As String = Rows(0)("QKFSForecastsGuid")
        End If

        Dim ProgramGuidRows As DataRow() =
                ds_ProgramGroup.Tables("table_Programs").Select(String.Format(" ProgramID = '{0}'", SelectedProgramName))
        If ProgramGuidRows.Length > 0 Then
            Dim SelectedProgramGuid As String = ProgramGuidRows(0)("QKFSProgramsGuid")
        End If

        Dim dt_ChildName As DataTable =
                gblDBConnector.GetDataTable(
                    "Select ChildrenGuid, concat_ws(' ',Surname,FirstName) AS Childsname From Children Order by Surname, FirstName")

        ' Declared as Object, so the loop below binds late to the childSummaries collection and
        ' its members at run time.
        Dim dt_ChildSummaries As Object = Nothing

        ' Each pass resets the counter and the running total and clears the grid's columns.
        ' Numbering restarts per program until the final renumbering after the sort.
        For J As Integer = 0 To forecast2.value(0).programs.Count - 1
            If SelectedProgramName > "" Then
                If SelectedProgramName = forecast2.value(0).programs(J).programId Then
                    dt_ChildSummaries = forecast2.value(0).programs(J).childSummaries
                End If
            Else
                dt_ChildSummaries = forecast2.value(0).programs(J).childSummaries
            End If

            If Not IsNothing(dt_ChildSummaries) Then
                Dim childCounter As Integer = 0
                Dim cs_ChildName As String = ""
                DgvChildSummaries.Columns.Clear()
                Dim ds_TotalQFunding2 As Decimal = 0.00

                For Each child In dt_ChildSummaries
                    Dim ResultSet As DataRow() =
                            dt_ChildName.Select(String.Format("ChildrenGuid = '{0}'", child.childIdentifier))
                    Dim cs_ChildGuid As String = ""
                    If ResultSet.Length > 0 Then
                        cs_ChildName = ResultSet.FirstOrDefault()("Childsname")
                        cs_ChildGuid = ResultSet.FirstOrDefault()("ChildrenGuid")
                    End If
                    Dim ds_QFunding As Decimal = child.childEstimatedFreeKindyForecast
                    childCounter += 1
                    ' The decimal goes into a String column, so it is converted as plain digits
                    ' rather than formatted as currency, unlike PopulateChildsDetails2.
                    dt_ChildDetails.Rows.Add(childCounter, cs_ChildName, ds_QFunding)
                    ds_TotalQFunding2 += ds_QFunding

                    ' The label total is shown only when one program is chosen; with all programs
                    ' it is not updated.
                    If SelectedProgramName > "" Then
                        lblTotalQFunding2.Text = "QFunding for Select Program     " _
                            & Format(ds_TotalQFunding2, "C2")
                        lblTotalQFunding2.Visible = True
                    End If
                Next
            End If
        Next

        dt_ChildDetails.DefaultView.Sort = "Child"

        Dim dv_ChildDetails As New DataView(dt_ChildDetails)
        Dim dvChildDetails As DataView = dt_ChildDetails.DefaultView
        dvChildDetails.Sort = "Child ASC"


        Dim dtChildDetails As DataTable = dvChildDetails.ToTable
        Dim number As Integer = 1

        For Each row In dtChildDetails.Rows
            row("No") = number
            number = number + 1
        Next

        Return dtChildDetails
    End Function

    ''' <summary>
    ''' Adds to the selected forecast, for the selected program, every child enrolled in that
    ''' program in the forecast listed just above it in the combo. Children already enrolled in the
    ''' target are skipped.
    ''' </summary>
    Private Sub butAutoFillChildren_Click(sender As Object, e As EventArgs) Handles butAutoFillChildren.Click
        Dim cs_Year As String = ""
        Dim cs_Period As String = ""

        Dim SelectedForecastguid = cboForecastsEnrolments.SelectedValue.ToString
        Dim ChildEnrolmentsFilteredRows As DataRow() =
                ds_ProgramGroup.Tables("table_Forecasts").Select(
                    String.Format("QKFSForecastsGuid = '{0}'", SelectedForecastguid))
        ' The target forecast's Year and Period are captured here because the new enrolment rows
        ' take them, not the source's values.
        If ChildEnrolmentsFilteredRows.Length > 0 Then
            cs_Year = ChildEnrolmentsFilteredRows(0)("Year")
            cs_Period = ChildEnrolmentsFilteredRows(0)("Period")
        Else
            MsgBox("Forecast Not Selected", Title:="Forecast?")
            Exit Sub
        End If


        ' With no grid row selected, the program guid stays empty, and the source query then looks
        ' for enrolments with an empty program guid.
        Dim cs_SelectedProgram As String = ""
        'If row is selected then Populat required Fields
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            cs_SelectedProgram = dbNullCheck(dgvDisplayProgramsEnrolments.SelectedRows(0).DataBoundItem.Row().Item(
                "QKFSProgramGuid")).ToString
        End If

        ' Index 0 has no earlier item to copy from, so this also relies on the combo listing older
        ' forecasts above newer ones.
        If cboForecastsEnrolments.SelectedIndex < 1 Then
            MsgBox("No earlier forecast to copy from", Title:="Forecast?")
            Exit Sub
        End If
        Dim SelectedCBOItem As Integer = cboForecastsEnrolments.SelectedIndex - 1
        ' The combo is moved to the source item only to read its SelectedValue. The selection is
        ' moved back after the copy.
        cboForecastsEnrolments.SelectedIndex -= 1

        Dim SourceForecastGuid = cboForecastsEnrolments.SelectedValue.ToString
        Dim ChildEnrolmentsFilteredRowsSource As DataRow() =
                ds_ProgramGroup.Tables("table_Forecasts").Select(
                    String.Format("QKFSForecastsGuid = '{0}'", SourceForecastGuid))
        If ChildEnrolmentsFilteredRowsSource.Length > 0 Then
            Dim cs_SourceYear As String = ChildEnrolmentsFilteredRowsSource(0)("Year")
            Dim cs_SourcePeriod As String = ChildEnrolmentsFilteredRowsSource(0)("Period")
        End If

        Dim dtPopulatedCHilds As New DataTable
        ' Loads the source forecast's enrolments for the same program with parameters, so the
        ' guids are not spliced into the SQL.
        Using SourceConnection = New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using SourceCommand = New MySql.Data.MySqlClient.MySqlCommand(
                "Select * From QKFSProgramEnrolments Where QKFSForecastsGuid = @ForecastGuid " & " and QKFSProgramGuid = @ProgramGuid ",
                SourceConnection)
                SourceCommand.Parameters.AddWithValue("@ForecastGuid", SourceForecastGuid)
                SourceCommand.Parameters.AddWithValue("@ProgramGuid", cs_SelectedProgram)
                Using SourceAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(SourceCommand)
                    SourceAdapter.Fill(dtPopulatedCHilds)
                End Using
            End Using
        End Using

        ' The command builder derives the INSERT command from this SELECT, letting da.Update write
        ' the rows added to table_Enrolments below.
        Using SqlConnection = New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using da = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From QKFSProgramEnrolments  ",
                                                                   SqlConnection)
                Using MyCommandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(da)
                    For Each RowPopulatedChildEnrolCList In dtPopulatedCHilds.Rows

                        ' Checks the in-memory enrolments for this child in the target forecast
                        ' and program. Rows added earlier in this loop are included, so a child
                        ' listed twice in the source is still added only once, and running
                        ' autofill again adds nothing for children already present.
                        Dim ChildNotEnrolledFilteredRows As DataRow() =
                                ds_ProgramGroup.Tables("table_Enrolments").Select(
                                    String.Format(
                                        "ChildrenGuid = '{0}' " & " and QKFSForecastsGuid = '{1}' and QKFSProgramGuid = '{2}' ",
                                        RowPopulatedChildEnrolCList("ChildrenGuid"), SelectedForecastguid,
                                        cs_SelectedProgram))
                        If ChildNotEnrolledFilteredRows.Length = 0 Then
                            Dim DRChildEnrolmentsRow As DataRow
                            DRChildEnrolmentsRow =
                                ds_ProgramGroup.Tables("table_Enrolments").NewRow
                            ' New rows record the logged-in user as modifier and "Auto Fill" as
                            ' creator, which marks them as copied rather than entered by hand.
                            DRChildEnrolmentsRow("ModifiedOn") = Date.Now
                            DRChildEnrolmentsRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                            DRChildEnrolmentsRow("CreatedOn") = Date.Now
                            DRChildEnrolmentsRow("CreatedBy") = "Auto Fill"
                            DRChildEnrolmentsRow("CentreGuid") = RowPopulatedChildEnrolCList("CentreGuid")
                            DRChildEnrolmentsRow("ChildrenGuid") = RowPopulatedChildEnrolCList("ChildrenGuid")

                            DRChildEnrolmentsRow("QKFSProgramGuid") = RowPopulatedChildEnrolCList(
                                "QKFSProgramGuid")
                            DRChildEnrolmentsRow("ChildsFullName") = RowPopulatedChildEnrolCList(
                                "ChildsFullName")

                            DRChildEnrolmentsRow("ChildsDOB") = RowPopulatedChildEnrolCList("ChildsDOB")
                            ' Only the forecast link, year and period come from the target.
                            ' Centre, child, program, name and date of birth are copied from the
                            ' source row.
                            DRChildEnrolmentsRow("QKFSForecastsGuid") = SelectedForecastguid
                            DRChildEnrolmentsRow("Year") = cs_Year
                            DRChildEnrolmentsRow("Period") = cs_Period
                            ' Both lodgement flags start as False, so the copied children count as
                            ' not yet lodged for the new forecast.
                            DRChildEnrolmentsRow("ForecastLodged") = False
                            DRChildEnrolmentsRow("AcquittalLodged") = False
                            ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(
                                DRChildEnrolmentsRow)
                        End If
                    Next
                    ' Sends the added rows to the database. AcceptChanges then marks them
                    ' unchanged, so a later Update on this table does not send them again.
                    da.Update(ds_ProgramGroup, "table_Enrolments")
                    ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()
                End Using
            End Using
        End Using

        ' Restores the combo to the target forecast and reloads its enrolled children. Any
        ' exception from this step is swallowed.
        Try
            cboForecastsEnrolments.SelectedIndex += 1
            RefreshEnroledChildren()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours whole rows by Status each time a cell is formatted. Rows with any other status keep
    ''' their existing back colour.
    ''' </summary>
    Private Sub dgvForecasts_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) _
        Handles dgvForecasts.CellFormatting
        Dim rowView As DataRowView = dgvForecasts.Rows(e.RowIndex).DataBoundItem

        ' The match is exact and case-sensitive, so the status text must equal these strings.
        If rowView("Status").ToString = "Forecast Submitted" Then 'status check
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
        End If
        If rowView("Status").ToString = "Acquittal Submitted" Then 'status check
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.DarkGreen
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Clipboard.SetText(txtForecastGuid.Text)

    End Sub

    ''' <summary>
    ''' Both print buttons share this handler. butPrint prints DgvChildSummaries and records
    ''' lodgement, while butPrint2 prints DgvChildSummaries2 with no database change.
    ''' </summary>
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click, butPrint2.Click
        Dim dsPrintStateFunding As New DataSet
        Dim dtPrintStateFunding As New dsStateFunding.dtQFundingDataTable

        Dim StrHeading = "Records Sent "

        dtPrintStateFunding.TableName = "dtQFunding"


        If sender.name = "butPrint" Then
            ' When checked, every enrolment for the year and period in the first grid row is first
            ' cleared to not lodged. The loop below then flags only the printed children, so
            ' afterwards the flag reflects just this list.
            If chkCheckStatus.Checked Then
                If DgvChildSummaries.Rows.Count > 0 Then

                    Dim ForecastYear = DgvChildSummaries.Rows(0).Cells("YearWeek").Value
                    Dim ForecastTerm = DgvChildSummaries.Rows(0).Cells("Term").Value

                    ExecuteEnrolmentsUpdate(
                        "Update QKFSProgramEnrolments Set ForecastLodged = False Where Year = @p0 and Period = @p1  ", ForecastYear.ToString, ForecastTerm.ToString)


                End If
            End If

            For Each row In DgvChildSummaries.Rows
                Dim prow As DataRow
                prow = dtPrintStateFunding.NewRow
                prow("No") = row.cells("No").value
                prow("Child") = row.cells("Child").value
                prow("QFunding") = DecCheck(row.cells("QFunding").value)

                ' Every report row carries the same forecast heading and program name, taken from
                ' form fields rather than the grid.
                prow("Forecast") = PrintForecastHeading
                prow("Program") = PrintSelectedProgramName
                dtPrintStateFunding.Rows.Add(prow)


                ' Flags by child, year and period only, so the child's enrolments in other
                ' programs for that same period are flagged too. The column is read as "term",
                ' which works because DataGridView column lookup by name ignores case.
                ExecuteEnrolmentsUpdate(
                       "Update QKFSProgramEnrolments Set ForecastLodged = True Where ChildrenGuid = @p0 and Year = @p1 and Period = @p2  ", row.cells("ChildGuid").value.ToString, row.cells("YearWeek").value.ToString, row.cells("term").value.ToString)

            Next
        Else
            For Each row In DgvChildSummaries2.Rows
                Dim prow As DataRow
                prow = dtPrintStateFunding.NewRow
                prow("No") = row.cells("No").value
                prow("Child") = row.cells("Child").value
                prow("QFunding") = DecCheck(row.cells("QFunding").value)

                prow("Forecast") = PrintForecastHeading
                prow("Program") = PrintSelectedProgramName
                dtPrintStateFunding.Rows.Add(prow)

                ' Set inside the loop, so the heading changes only when DgvChildSummaries2 has at
                ' least one row.
                StrHeading = "Records Processed by QKSF "

            Next
        End If

        ' The table is named dtQFunding so the report can bind to it by that name inside the data
        ' set.
        dsPrintStateFunding.Tables.Add(dtPrintStateFunding)

        If Not dtPrintStateFunding Is Nothing Then
            If dtPrintStateFunding.Rows.Count > 0 Then
                Dim rptQFunding As New crtForecast2024

                ' Formula text must be a quoted string literal, so apostrophes are removed from
                ' the centre name to keep them from ending it early. For example, Kid's Place
                ' becomes Kids Place.
                rptQFunding.DataDefinition.FormulaFields("CentreName").Text =
                    "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"

                rptQFunding.DataDefinition.FormulaFields("txtReportHeading").Text = "'" & StrHeading & "'"


                rptQFunding.SetDataSource(dsPrintStateFunding)

                Dim frmReportsviewer As New frmReportsViewer(rptQFunding, "QFunding Report")
                ' Shown modally, and the viewer is disposed only after the user closes it.
                frmReportsviewer.ShowDialog()
                frmReportsviewer.Dispose()
            End If
        End If
    End Sub

    Private Sub ExecuteEnrolmentsUpdate(commandText As String, ParamArray parameterValues() As Object)
        Using cn = New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using cmd = New MySql.Data.MySqlClient.MySqlCommand(commandText, cn)
                For i As Integer = 0 To parameterValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, parameterValues(i))
                Next
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Rebuilds the lookup table on every call and returns the message for a known code, or an
    ''' empty string for any other input.
    ''' </summary>
    Private Function GetErrorDescription(tokenErrorMessage As String) As String
        Dim dtErrorDescription = New DataTable
        dtErrorDescription.Columns.Add("ErrorCode", GetType(String))
        dtErrorDescription.Columns.Add("ErrorMessage", GetType(String))


        dtErrorDescription.Rows.Add("QG-100",
                                    "QG-100 A lodgement already exists for this period.")
        dtErrorDescription.Rows.Add("QG-101",
                                    "QG-101 You are not permitted to lodge at this time.")
        dtErrorDescription.Rows.Add("QG-102",
                                    "QG-102 The period is not currently open for lodgement.")
        dtErrorDescription.Rows.Add("QG-103",
                                    "QG-103 The Agreement number is not recognised")

        dtErrorDescription.Rows.Add("QG-107",
                                    "QG-107 The Beneficiary Account number is not recognised")
        dtErrorDescription.Rows.Add("QG-109",
                                    "QG-109 A lodgement already exists for the Unique ID provided")
        dtErrorDescription.Rows.Add("QG-110",
                                    "QG-110 The number of children stated does not equal the number of child records attached to this forecast.")
        dtErrorDescription.Rows.Add("QG-111",
                                    "QG-111 Child is 10+ years old ")
        dtErrorDescription.Rows.Add("QG-113",
                                    "QG-113 Child has birthdate is in the future. Please investigate.")
        dtErrorDescription.Rows.Add("QG-116",
                                    "QG-116 You are not permitted to view for the type you have indicated")
        dtErrorDescription.Rows.Add("GC-150",
                                    "No child addresses were added to the payload. The payload will be rejected")

        dtErrorDescription.Rows.Add("GC-151",
                                    "No address was added for 1 of the children. The payload will be rejected")

        dtErrorDescription.Rows.Add("QG-115",
                                    "You are not permitted to lodge for the type you have indicate")


        dtErrorDescription.Rows.Add("QG-200",
                                    "QG-200 Child has less that two characters in their first name")


        dtErrorDescription.Rows.Add("QG-201",
                                    "QG-201 Child has less that two characters in their last name")
        dtErrorDescription.Rows.Add("QG-202",
                                    "QG-202 Child is too young to receive funding")
        dtErrorDescription.Rows.Add("QG-203",
                                    "QG-203 Child is older than 6 years, 6 months in the calendar year")
        dtErrorDescription.Rows.Add("QG-252",
                                    "QG-252 No Teachers were provided for the program &programId&. No funding will be provided")
        dtErrorDescription.Rows.Add("QG-254",
                                    "QG-254 All teachers provided for 1 or more programs were stated as Working Toward. No funding will be provided")

        Dim errormessage As String = ""

        ' The code is the first six characters. For example, "QG-110 something" gives "QG-110",
        ' which matches the row whose message mentions the child count. Input shorter than six
        ' characters is used whole, and a message with a leading space gives no match.
        Dim errorCOde As String = Mid(tokenErrorMessage, 1, 6)

        Dim Rows As DataRow() = dtErrorDescription.Select(
            String.Format("ErrorCode = '{0}'", errorCOde))

        If Rows.Length = 0 Then
            Return ""
        End If

        ' If a code appeared twice in the table, only its first message would be returned.
        Return dbNullCheck(
            Rows.FirstOrDefault()("ErrorMessage"))
    End Function

End Class
