' Lets a user drill into QKFS forecast results and fill in QKFS enrolment rows. Double-clicking a
' forecast row shows either its service summary or its list of programs. Double-clicking a program
' lists its child summaries and inserts any missing enrolment rows into QKFSProgramEnrolments.
' programsForecastIndex links the two grid handlers: the programs grid sets it and the
' child-summary handler reads it, so the programs grid must be filled first. The auto-fill button
' copies a program's enrolments from the forecast one position above in the combobox into the
' selected forecast. Helper members colour forecast rows by status and turn lodgement error codes
' into readable messages.
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Imports System.Data
Imports VALLANOR.CCS.Client
Imports System.Xml.Serialization
Imports CCSServiceProxy
Imports System.Collections.Generic
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Windows.Forms
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json
Imports System.Runtime.CompilerServices
Imports System.IO.Compression
Imports System.Web.Services.Description
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form

#Region "Private Variables"
    ' Track the nested json from the QKFS results
    ' Index in forecast.value of the forecast whose programs are shown in DgvPrograms.
    Private programsForecastIndex As Integer = 0
#End Region

    ''' <summary>
    ''' The tooltip is assigned on every hover rather than once at load; calling SetToolTip again
    ''' for the same control replaces the earlier text.
    ''' </summary>
    Private Sub txtprogramOutOfPocketFee_MouseHover(sender As Object, e As System.EventArgs) Handles txtprogramOutOfPocketFee.MouseHover
        ToolTip1.SetToolTip(Me.txtprogramOutOfPocketFee, "This is the published daily out of pocket" & vbCrLf & "cost BEFORE Child Care Subsidy (CCS) or" & vbCrLf & "Additional Child Care Subsidy (ACCS) and" & vbCrLf & "Queensland Government subsidies.")
    End Sub
    Private Sub txtprogramUnknownEnrolments_MouseHover(sender As Object, e As EventArgs) Handles txtprogramUnknownEnrolments.MouseHover
        ToolTip1.SetToolTip(Me.txtprogramUnknownEnrolments, "How many additional" & vbCrLf & "eligible aged children do" & vbCrLf & "you expect to be enrolled? ")
    End Sub
    ''' <summary>
    ''' The clicked row index is used directly as a position in forecast.value, so the grid rows
    ''' must stay in the same order as that list. Column 2 opens the service summary and column 3
    ''' opens the programs; other columns only read Year and Period.
    ''' </summary>
    Private Sub DgvForecastResult_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvForecastResult.CellMouseDoubleClick
        ' Double-clicking a header gives RowIndex -1, and Rows(-1) would throw, so the handler
        ' leaves at once.
        If e.RowIndex < 0 Then Exit Sub
        ' Year and Period are copied into every program row below, so the programs grid handler
        ' can find the forecast without going back to this grid.
        Dim nowyear = DgvForecastResult.Rows(e.RowIndex).Cells("Year").Value
        Dim nowperiod = DgvForecastResult.Rows(e.RowIndex).Cells("Period").Value
        ' -----------------------------
        'Service Summary
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 2 Then
            ' For example, double-clicking row 2 reads forecast.value(2).serviceSummary.
            Dim sSummary As QKFSChildDetailsFields.ServiceSummary = Me.forecast.value.Item(e.RowIndex).serviceSummary
            ' Clearing the old columns before rebinding lets the new DataTable generate its own
            ' columns instead of mixing with those from an earlier binding.
            DgvServiceSummary.Columns.Clear()

            ' The table holds one row, and every column is typed String, so numeric values are
            ' shown as text.
            Dim dtSummary As New DataTable

            dtSummary.Columns.Add("KnownEnrolments", GetType(String))
            dtSummary.Columns.Add("FullTime", GetType(String))
            dtSummary.Columns.Add("TotalPayment", GetType(String))
            dtSummary.Columns.Add("UnknownEnrolments", GetType(String))
            dtSummary.Columns.Add("Affordability", GetType(String))
            dtSummary.Columns.Add("UnknownKindyPlus", GetType(String))
            dtSummary.Columns.Add("UnknownFtb", GetType(String))
            dtSummary.Columns.Add("StandardSubsidy", GetType(String))
            dtSummary.Columns.Add("UniversalInclusion", GetType(String))
            dtSummary.Columns.Add("AriaTeacher", GetType(String))
            dtSummary.Columns.Add("AriaViability", GetType(String))
            dtSummary.Columns.Add("serviceAriaRating", GetType(String))
            dtSummary.Columns.Add("ID", GetType(String))
            ' The values must be in the same order as the columns added above. A value out of
            ' place would land under the wrong heading.
            dtSummary.Rows.Add(New Object() _
                                   {sSummary.serviceNoOfKnownEnrolments,
                                    sSummary.serviceFullTimeEquivalent,
                                    sSummary.serviceTotalPayment,
                                    sSummary.seviceNoOfUnknownEnrolments,
                                    sSummary.serviceAffordability,
                                    sSummary.serviceNoOfUnknownKindyPlus,
                                    sSummary.serviceNoOfUnknownFtb,
                                    sSummary.serviceStandardSubsidy,
                                    sSummary.serviceUniversalInclusion,
                                    sSummary.serviceAriaTeacher,
                                    sSummary.serviceAriaViability,
                                    sSummary.serviceAriaRating,
                                    sSummary.ID
                                   })
            DgvServiceSummary.DataSource = dtSummary
            DgvServiceSummary.Visible = True

            ' The ARIA rating, ID, viability and teacher columns are shown only to super users;
            ' the rest stay visible. These columns exist only after DataSource is set, so these
            ' lines must follow the binding.
            DgvServiceSummary.Columns("serviceAriaRating").Visible = clsCentreDetails.IsSuperUser
            DgvServiceSummary.Columns("ID").Visible = clsCentreDetails.IsSuperUser
            DgvServiceSummary.Columns("serviceAriaRating").Visible = clsCentreDetails.IsSuperUser

            DgvServiceSummary.Columns("AriaViability").Visible = clsCentreDetails.IsSuperUser
            DgvServiceSummary.Columns("AriaTeacher").Visible = clsCentreDetails.IsSuperUser
        End If
        ' -----------------------------

        ' -----------------
        ' Programs Summary
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 3 Then
            ' The programs belong to the forecast on the clicked row.
            Dim programs As List(Of QKFSChildDetailsFields.Program) = Me.forecast.value.Item(e.RowIndex).programs
            ' Program rows carry no forecast index. DgvPrograms_CellMouseDoubleClick therefore
            ' reads this value to find which forecast's programs list its row index refers to.
            programsForecastIndex = e.RowIndex
            DgvPrograms.Columns.Clear()
            Dim dtPrograms As New DataTable
            dtPrograms.Columns.Add("ID", GetType(String))
            dtPrograms.Columns.Add("Program", GetType(String))
            ' This column holds the fixed text "Open child summary" as a click target. It is
            ' column index 2, which is the index the programs handler checks for.
            dtPrograms.Columns.Add("childSummaries", GetType(String))
            dtPrograms.Columns.Add("Year", GetType(String))
            dtPrograms.Columns.Add("Period", GetType(String))


            ' One row is added per program in list order, so a row index in DgvPrograms equals the
            ' program's index in this list. An empty list gives an empty grid that is still shown.
            For Each program In programs
                dtPrograms.Rows.Add(New Object() _
                                       {program.ID,
                                        program.programId,
                                                        "Open child summary", nowyear, nowperiod
                                                       })
            Next
            DgvPrograms.DataSource = dtPrograms
            ' The columns are addressed by position, which matches the order of the Columns.Add
            ' calls: 0 is the hidden ID, 1 is Program and 2 is childSummaries.
            DgvPrograms.Columns(0).Visible = False
            DgvPrograms.Columns(1).Width = 200
            DgvPrograms.Columns(2).Width = 200
            DgvPrograms.Visible = True
        End If
        '------------------------

    End Sub
    ''' <summary>
    ''' Finds the forecast and program GUIDs in ds_ProgramGroup for the clicked row. It then lists
    ''' that program's child summaries with child names and inserts a QKFSProgramEnrolments row for
    ''' each listed child who has none for that forecast and program.
    ''' </summary>
    Private Sub DgvPrograms_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvPrograms.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim nowyear = DgvPrograms.Rows(e.RowIndex).Cells("Year").Value
        Dim nowperiod = DgvPrograms.Rows(e.RowIndex).Cells("Period").Value
        Dim nowprogram = DgvPrograms.Rows(e.RowIndex).Cells("Program").Value
        ' The filter matches Year and Period as text, and only the first matching forecast row is
        ' used. If no row matches, forecastGuid keeps its initial value and that value is written
        ' into the child rows.
        Dim drForecast() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(
            String.Format("Year = '{0}' and Period = '{1}'", nowyear, nowperiod))
        Dim forecastGuid As String = ""
        If drForecast.Length > 0 Then
            forecastGuid = drForecast(0).Item("QKFSForecastsGuid")
        End If

        ' The Program cell holds the programId shown in the grid, which is matched against
        ' ProgramID in table_Programs.
        Dim drProgram() As DataRow = ds_ProgramGroup.Tables("table_Programs").Select(
            String.Format(" ProgramID = '{0}'", nowprogram))
        Dim qkfsProgramGuid As String = ""
        If drProgram.Length > 0 Then
            qkfsProgramGuid = drProgram(0).Item("QKFSProgramsGuid")
        End If

        '------------------------------------------------------------------
        Dim dtChildren As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildrenGuid, concat_ws(' ',Surname,FirstName) AS Childsname From Children Order by Surname, FirstName")
        ' The children list above is loaded on every double-click, whatever column was clicked.
        ' Only column 2 goes further.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = 2 Then
            ' The forecast comes from the last column-3 double-click on DgvForecastResult, and the
            ' program comes from this row's position. For example, programsForecastIndex 1 and row
            ' 0 give forecast.value(1).programs(0).
            Dim prg As QKFSChildDetailsFields.Program = Me.forecast.value.Item(programsForecastIndex).programs.Item(e.RowIndex)
            Dim nowChildName As String
            nowChildName = ""

            DgvChildSummaries.Columns.Clear()
            Dim dtChildSummaries As New DataTable
            dtChildSummaries.Columns.Add("Child", GetType(String))
            dtChildSummaries.Columns.Add("FullTime", GetType(String))
            dtChildSummaries.Columns.Add("Eligible", GetType(String))
            dtChildSummaries.Columns.Add("KindyPlus", GetType(String))
            dtChildSummaries.Columns.Add("FTB", GetType(String))
            dtChildSummaries.Columns.Add("ID", GetType(String))
            dtChildSummaries.Columns.Add("childIdentifier", GetType(String))
            dtChildSummaries.Columns.Add("Year", GetType(String))
            dtChildSummaries.Columns.Add("Period", GetType(String))
            dtChildSummaries.Columns.Add("QKFSForecastsGuid", GetType(String))
            dtChildSummaries.Columns.Add("QKFSProgramsGuid", GetType(String))

            ' Each childIdentifier is matched to ChildrenGuid in the loaded children list to get a
            ' display name of "Surname FirstName". A child with no match is listed with an empty
            ' name.
            For Each child In prg.childSummaries
                Dim rows() As DataRow = dtChildren.Select(String.Format("ChildrenGuid = '{0}'", child.childIdentifier))
                ' The name is reset for each child so an unmatched child does not show the
                ' previous child's name.
                nowChildName = ""
                If rows.Length > 0 Then
                    nowChildName = rows.FirstOrDefault.Item("Childsname")
                    Dim nowChildsGuid As String = rows.FirstOrDefault.Item("ChildrenGuid")
                End If

                ' The row also holds the child, forecast and program GUIDs in hidden columns. The
                ' enrolment loop below reads them back from this table.
                dtChildSummaries.Rows.Add(New Object() _
                           {nowChildName,
                            child.childFullTimeEquivalent,
                            child.childKfsEligible,
                            child.childAffordabilityKindyPlusForecast,
                            child.childAffordabilityFtbForecast,
                            child.ID,
                            child.childIdentifier,
                            nowyear,
                            nowperiod,
                            forecastGuid,
                            qkfsProgramGuid
                           })

            Next
            DgvChildSummaries.DataSource = dtChildSummaries
            DgvChildSummaries.Columns("Child").Width = 200
            ' The identifier columns stay bound but hidden, so later code can still read them from
            ' the rows.
            DgvChildSummaries.Columns("ID").Visible = False
            DgvChildSummaries.Columns("childIdentifier").Visible = False
            DgvChildSummaries.Columns("Year").Visible = False
            DgvChildSummaries.Columns("Period").Visible = False
            DgvChildSummaries.Columns("QKFSForecastsGuid").Visible = False
            DgvChildSummaries.Columns("QKFSProgramsGuid").Visible = False

            DgvChildSummaries.Visible = True
            ' DoEvents lets the grid paint before the database work below, which runs on the UI
            ' thread.
            Application.DoEvents()

            Dim dsChildrenEnrolments As New DataSet
            Dim dtChildrenEnrolments As New DataTable
            dtChildrenEnrolments.TableName = "ChildrenForecastProgram"
            Using conSQL As New MySqlConnection(Vars.gblDBConnector.GetConnectionString)
                ' The query loads every enrolment in the period, across all programs and
                ' forecasts. Matching on child, forecast and program is then done in memory.
                Dim sSqlEnrolments As String = "Select * From QKFSProgramEnrolments Where Year = @Year and Period = @Period "

                Using Adp As New MySqlDataAdapter(sSqlEnrolments, conSQL)
                    Adp.SelectCommand.Parameters.AddWithValue("@Year", Convert.ToString(nowyear))
                    Adp.SelectCommand.Parameters.AddWithValue("@Period", Convert.ToString(nowperiod))
                    ' The command builder creates the INSERT command that Adp.Update uses, built
                    ' from this SELECT.
                    Using cb As New MySqlCommandBuilder(Adp)

                        Adp.Fill(dtChildrenEnrolments)
                        ' The table is named ChildrenForecastProgram and added to a DataSet so
                        ' that Update can address it by that name.
                        dsChildrenEnrolments.Tables.Add(dtChildrenEnrolments)

                        ' Each listed child is checked for an enrolment with the same child,
                        ' forecast and program GUIDs. Only children without one get a new row.
                        For Each row In dtChildSummaries.Rows

                            ' -----------------
                            Dim childIdentifier As String = row("childIdentifier").ToString
                            Dim qkfsForecastsGuidChild As String = row("QKFSForecastsGuid").ToString
                            Dim qkfsProgramGuidChild As String = row("QKFSProgramsGuid").ToString

                            'Check if the enrolment table contains the child/program combination
                            Dim selectedChildRows() As DataRow = dtChildrenEnrolments.Select(String.Format(" ChildrenGuid = '{0}'  and  QKFSForecastsGuid = '{1}'  and  QKFSProgramGuid = '{2}'  ", childIdentifier, qkfsForecastsGuidChild, qkfsProgramGuidChild))
                            ' A child who already has an enrolment is left unchanged, so
                            ' double-clicking again adds no duplicates.
                            If selectedChildRows.Length = 0 Then
                                ' The child's details are read again to get the DOB and a trimmed
                                ' "Surname FirstName". The identifier is escaped before it is
                                ' placed in the SQL text. If the child is not found, no enrolment
                                ' is added.
                                Dim dtChild As DataTable = Vars.gblDBConnector.GetDataTable(String.Format("Select *, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName From Children Where ChildrenGuid = '{0}'", MySqlHelper.EscapeString(childIdentifier)))
                                If dtChild.Rows.Count > 0 Then
                                    Dim drChild As DataRow = dtChild.Rows.Item(0)
                                    Dim rowNewChildEnrolment As DataRow
                                    rowNewChildEnrolment = dtChildrenEnrolments.NewRow
                                    rowNewChildEnrolment.Item("ChildrenGuid") = childIdentifier
                                    rowNewChildEnrolment.Item("CentreGuid") = clsCentreDetails.CentreGUID
                                    rowNewChildEnrolment.Item("ChildsDOB") = drChild.Item("DOB")
                                    rowNewChildEnrolment.Item("ChildsFullName") = drChild.Item("ChildsFullName")
                                    ' These rows are tagged "AutoFix" and ForecastLodged is set to
                                    ' True. The auto-fill button instead uses "Auto Fill" and sets
                                    ' ForecastLodged to False.
                                    rowNewChildEnrolment.Item("CreatedBy") = "AutoFix"
                                    rowNewChildEnrolment.Item("CreatedOn") = Date.Now
                                    rowNewChildEnrolment.Item("ModifiedBy") = "AutoFix"
                                    rowNewChildEnrolment.Item("ModifiedOn") = Date.Now
                                    rowNewChildEnrolment.Item("Period") = nowperiod
                                    rowNewChildEnrolment.Item("QKFSForecastsGuid") = forecastGuid
                                    rowNewChildEnrolment.Item("QKFSProgramGuid") = qkfsProgramGuid
                                    rowNewChildEnrolment.Item("Year") = nowyear
                                    rowNewChildEnrolment.Item("ForecastLodged") = True



                                    dtChildrenEnrolments.Rows.Add(rowNewChildEnrolment)
                                    ' Update runs once per added row, so each insert is sent at
                                    ' once. By default, rows saved earlier are marked unchanged
                                    ' after a successful update and are not sent again.
                                    Adp.Update(dsChildrenEnrolments, "ChildrenForecastProgram")
                                End If
                            End If
                        Next
                        ' The handler leaves after the loop, and the Using blocks close the
                        ' adapter, command builder and connection.
                        Exit Sub

                    End Using
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected program's enrolments from the forecast one position above in the
    ''' combobox into the currently selected forecast. The new rows use the target forecast's Year
    ''' and Period and are saved through table_Enrolments.
    ''' </summary>
    Private Sub butAutoFillChildren_Click(sender As Object, e As EventArgs) Handles butAutoFillChildren.Click
        Dim sYear As String = ""
        Dim sPeriod As String = ""

        Dim qkfsForecastSelected As String = cboForecastsEnrolments.SelectedValue.ToString
        ' Get the year and period from the value of the forecast
        Dim foreCastRow() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", qkfsForecastSelected))
        ' The target forecast's Year and Period are stamped on every new row. Without a matching
        ' forecast row, a message is shown and nothing is copied.
        If foreCastRow.Length > 0 Then
            sYear = foreCastRow(0).Item("Year")
            sPeriod = foreCastRow(0).Item("Period")
        Else
            MsgBox("Forecast Not Selected", , "Forecast?")
            Exit Sub
        End If

        Dim qkfsProgramGuid As String = ""
        ' The program comes from the first selected row of the programs grid.
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            qkfsProgramGuid = dbNullCheck(dgvDisplayProgramsEnrolments.SelectedRows(0).DataBoundItem.Row.Item("QKFSProgramGuid")).ToString
        End If

        Dim SelectedForecast As Integer = Me.cboForecastsEnrolments.SelectedIndex - 1

        ' Index 0 has no item above it. This step treats the item one position above as the
        ' earlier forecast, so it depends on the combobox listing forecasts in that order.
        If cboForecastsEnrolments.SelectedIndex < 1 Then
            MsgBox("There is no earlier forecast to fill from.", , "Forecast?")
            Exit Sub
        End If
        ' Moving the selection makes SelectedValue return the source forecast. The position is
        ' moved back after the copy.
        cboForecastsEnrolments.SelectedIndex -= 1
        Dim qkfsForecastSelected2 As String = cboForecastsEnrolments.SelectedValue.ToString
        Dim foreCastRow2() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", qkfsForecastSelected2))
        If foreCastRow2.Length > 0 Then
            Dim sYear2 As String = foreCastRow2(0).Item("Year")
            Dim sPeriod2 As String = foreCastRow2(0).Item("Period")
        End If

        ' Get the list of children that are attached to a program and retrieve the enrolments for this.
        Dim dtenrolments As DataTable = Vars.gblDBConnector.GetDataTable(
            String.Format("Select * From QKFSProgramEnrolments Where QKFSForecastsGuid = '{0}'  and QKFSProgramGuid = '{1}' ", MySqlHelper.EscapeString(qkfsForecastSelected2), MySqlHelper.EscapeString(qkfsProgramGuid)))

        ' Different in that is does not need to get the children listed in the combobox
        ' This just needs to make sure that all children enroled in the last period are enrolled in the new satisfactory period


        using conSQL as new MySqlConnection(Vars.gblDBConnector.GetConnectionString)
            ' The adapter reads the whole table only so the command builder can generate an
            ' INSERT. Update then sends the new rows from ds_ProgramGroup's table_Enrolments.
            using adp as new MysqlDataAdapter("Select * From QKFSProgramEnrolments  ", conSQL)
                using cb as new MySqlCommandBuilder(adp)
                    ' Add the missing children to the enrolments for this program.
                    ' ------------------------
                    for each r as Object in dtenrolments.Rows

                        ' If the child is listed above then the item will not be added.  It will be if it is not.
                        Dim selectedChildRows As DataRow() = ds_ProgramGroup.Tables("table_Enrolments").Select(String.Format("ChildrenGuid = '{0}'  and QKFSForecastsGuid = '{1}' and QKFSProgramGuid = '{2}' ", r("ChildrenGuid"), qkfsForecastSelected, qkfsProgramGuid))
                        ' Children already enrolled in the target forecast and program in
                        ' table_Enrolments are skipped, so running auto-fill twice does not
                        ' duplicate rows in the loaded data.
                        If selectedChildRows.Length = 0 Then

                            ' The child, centre and program fields come from the source enrolment.
                            ' The forecast GUID, Year and Period come from the target, and both
                            ' lodged flags start False.
                            Dim newRow As DataRow = ds_ProgramGroup.Tables("table_Enrolments").NewRow()

                            newRow.Item("ModifiedOn") = Date.Now
                            newRow.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName
                            newRow.Item("CreatedOn") = Date.Now
                            newRow.Item("CreatedBy") = "Auto Fill"
                            newRow.Item("CentreGuid") = r("CentreGuid")
                            newRow.Item("ChildrenGuid") = r("ChildrenGuid")
                            newRow.Item("QKFSProgramGuid") = r("QKFSProgramGuid")
                            newRow.Item("ChildsFullName") = r("ChildsFullName")
                            newRow.Item("ChildsDOB") = r("ChildsDOB")
                            newRow.Item("QKFSForecastsGuid") = qkfsForecastSelected
                            newRow.Item("Year") = sYear
                            newRow.Item("Period") = sPeriod
                            newRow.Item("ForecastLodged") = False
                            newRow.Item("AcquittalLodged") = False

                            ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(newRow)
                        End If
                    Next
                    ' All new rows are sent in one Update call after the loop.
                    adp.Update(ds_ProgramGroup, "table_Enrolments")
                    ' Marks only table_Enrolments unchanged.
                    ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()
                End Using
            End Using
        End Using

        ' Any exception from restoring the selection or refreshing is caught and ignored. The rows
        ' saved above stay saved either way.
        Try
            Me.cboForecastsEnrolments.SelectedIndex += 1 ' restore the remembered position
            RefreshEnroledChildren()
        Catch ex As Exception

        End Try

    End Sub

    ' Modify the status of the due to have a background colour change
    Private Sub dgvForecasts_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvForecasts.CellFormatting
        ' Get the reasondefinition row
        Dim drv As DataRowView = dgvForecasts.Rows(e.RowIndex).DataBoundItem
        ' Check the status if a forecast has been submitted. Once QKFS are reviewed and implemented. Check the fields
        If drv.Item("Status").ToString = "Forecast Submitted" Then
            ' Change the colour of the background
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
        End If
        ' The Status text must match exactly. Rows with any other status keep whatever BackColor
        ' they already have.
        If drv.Item("Status").ToString = "Acquittal Submitted" Then
            ' Change the colour of the background
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.DarkGreen
        End If
    End Sub

    ''' <summary>
    ''' Builds the code table on every call. It then takes the first six characters of the message
    ''' as the code and returns the matching text, or the original message when the code is unknown.
    ''' </summary>
    Private Function GetErrorDescription(tokenErrorMessage As String) As String
        ' Hardcode the error messages
        Dim ErrorCodes As New DataTable
        ErrorCodes.Columns.Add("ErrorCode", GetType(String))
        ErrorCodes.Columns.Add("ErrorMessage", GetType(String))
        ErrorCodes.Rows.Add(New Object() {"QG-100", "QG-100 A lodgement already exists for this period."})
        ErrorCodes.Rows.Add(New Object() {"QG-101", "QG-101 You are not permitted to lodge at this time."})
        ErrorCodes.Rows.Add(New Object() {"QG-102", "QG-102 The period is not currently open for lodgement."})
        ErrorCodes.Rows.Add(New Object() {"QG-103", "QG-103 The Agreement number is not recognised"})
        ErrorCodes.Rows.Add(New Object() {"QG-107", "QG-107 The Beneficiary Account number is not recognised"})
        ErrorCodes.Rows.Add(New Object() {"QG-109", "QG-109 A lodgement already exists for the Unique ID provided"})
        ErrorCodes.Rows.Add(New Object() {"QG-110", "QG-110 The number of children stated does not equal the number of child records attached to this forecast."})
        ErrorCodes.Rows.Add(New Object() {"QG-111", "QG-111 Child is 10+ years old "})
        ErrorCodes.Rows.Add(New Object() {"QG-113", "QG-113 Child has birthdate is in the future. Please investigate."})
        ErrorCodes.Rows.Add(New Object() {"QG-116", "QG-116 You are not permitted to view for the type you have indicated"})

        ' Unlike most entries, the GC codes and QG-115 messages do not begin with their code, so
        ' the returned text omits it.
        ErrorCodes.Rows.Add(New Object() {"GC-150", "No child addresses were added to the payload. The payload will be rejected"})
        ErrorCodes.Rows.Add(New Object() {"GC-151", "No address was added for 1 of the children. The payload will be rejected"})
        ErrorCodes.Rows.Add(New Object() {"QG-115", "You are not permitted to lodge for the type you have indicate"})


        ErrorCodes.Rows.Add(New Object() {"QG-200", "QG-200 Child has less that two characters in their first name"})
        ErrorCodes.Rows.Add(New Object() {"QG-201", "QG-201 Child has less that two characters in their last name"})
        ErrorCodes.Rows.Add(New Object() {"QG-202", "QG-202 Child is too young to receive funding"})
        ErrorCodes.Rows.Add(New Object() {"QG-203", "QG-203 Child is older than 6 years, 6 months in the calendar year"})


        ' The "&programId&" placeholder is returned as literal text, because nothing in this
        ' function replaces it.
        ErrorCodes.Rows.Add(New Object() {"QG-252", "QG-252 No Teachers were provided for the program &programId&. No funding will be provided"})
        ErrorCodes.Rows.Add(New Object() {"QG-254", "QG-254 All teachers provided for 1 or more programs were stated as Working Toward. No funding will be provided"})

        ' Mid counts from 1, so "QG-202 child too young" gives "QG-202". A message shorter than
        ' six characters is taken whole.
        Dim errorCode As String = Mid(tokenErrorMessage, 1, 6)
        Dim drError As DataRow
        ' The code is placed inside quotes in the filter text, and FirstOrDefault gives Nothing
        ' when no row matches.
        drError = ErrorCodes.Select(String.Format("ErrorCode = '{0}'", errorCode)).FirstOrDefault
        If drError Is Nothing Then Return tokenErrorMessage
        ' The stored message passes through dbNullCheck before it is returned.
        Return dbNullCheck(drError.Item("ErrorMessage"))
    End Function
    Private Sub butSendForecasts2_ContextMenuChanged(sender As Object, e As EventArgs) Handles butSendForecasts2.ContextMenuChanged

    End Sub

End Class
