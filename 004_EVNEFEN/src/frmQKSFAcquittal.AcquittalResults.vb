' Shows acquittal results as a drill-down. Double-clicking a row of the acquittal grid fills
' either a one-row service summary grid or a list of that period's programs. Double-clicking a
' program then fills the child summaries grid and shows a print button that sends those child rows
' to a Crystal report. The steps share state: the `acquittal` collection, `programsAcquittalRow`,
' the dataset `ds` and the year/term labels. A program can only be opened after its acquittal row
' has been opened from column 4, and printing uses whatever `ds` the last program double-click
' built. The file also colours forecast rows by status and turns an attendance row into signed-in
' and signed-out times.
Imports CrystalDecisions.CrystalReports.Engine
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.SessionReports

Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row index -1 is the header row, so only data rows react. Column 3 opens the service summary
    ''' and column 4 opens the program list. Both look up `acquittal.value` by grid row index, so
    ''' the grid rows must be in the same order as that list.
    ''' </summary>
    Private Sub DgvAcquittalResult_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvAcquittalResult.CellMouseDoubleClick


        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 3 Then
                Dim serviceSummaries As ServiceSummary
                serviceSummaries = acquittal.value(e.RowIndex).serviceSummary
                SelectedAcquittalYear = acquittal.value(e.RowIndex).year
                SelectedAcquittalPeriod = acquittal.value(e.RowIndex).period
                lblSelectedYear.Text = "Year: " & SelectedAcquittalYear
                lblSelectedTerm.Text = "Term: " & SelectedAcquittalPeriod

                ' Existing columns are cleared so that columns from the previous selection do not
                ' stay beside the ones generated from the new table.
                DgvServiceSummary.Columns.Clear()
                ' Every column is typed String, so the grid shows each value as text and the table
                ' has only the single row added below.
                Dim table As DataTable = New DataTable()
                table.Columns.Add("ID", GetType(String))
                table.Columns.Add("serviceAriaRating", GetType(String))
                table.Columns.Add("serviceFullTimeEquivalent", GetType(String))
                table.Columns.Add("serviceTotalPayment", GetType(String))
                table.Columns.Add("serviceNoOfUnknownKindyPlus", GetType(String))
                table.Columns.Add("serviceNoOfUnknownFtb", GetType(String))
                table.Columns.Add("serviceNoOfKnownEnrolments", GetType(String))
                table.Columns.Add("seviceNoOfUnknownEnrolments", GetType(String))
                table.Columns.Add("serviceNotRecouped", GetType(String))
                table.Columns.Add("serviceBaseSubsidyPrior", GetType(String))
                table.Columns.Add("serviceBaseSubsidyActual", GetType(String))
                table.Columns.Add("serviceBaseSubsidyAcquittal", GetType(String))
                table.Columns.Add("serviceUniversalInclusionPrior", GetType(String))
                table.Columns.Add("serviceUniversalInclusionActual", GetType(String))
                table.Columns.Add("serviceUniversalInclusionAcquittal", GetType(String))
                table.Columns.Add("serviceAriaTeacherPrior", GetType(String))
                table.Columns.Add("serviceAriaTeacherActual", GetType(String))
                table.Columns.Add("serviceAriaTeacherAcquittal", GetType(String))
                table.Columns.Add("serviceAriaViabilityPrior", GetType(String))
                table.Columns.Add("serviceAriaViabilityActual", GetType(String))
                table.Columns.Add("serviceAriaViabilityAcquittal", GetType(String))
                table.Columns.Add("serviceAffordabilityKindyPlusPrior", GetType(String))
                table.Columns.Add("serviceAffordabilityKindyPlusActual", GetType(String))
                table.Columns.Add("serviceAffordabilityKindyPlusAcquittal", GetType(String))
                table.Columns.Add("serviceAffordabilityFtbPrior", GetType(String))
                table.Columns.Add("serviceAffordabilityFtbActual", GetType(String))
                table.Columns.Add("serviceAffordabilityFtbAcquittal", GetType(String))
                table.Columns.Add("serviceTotalOwing", GetType(String))
                ' Values are added by position, so their order must match the column order
                ' declared above.
                table.Rows.Add(
        New Object() {
            serviceSummaries.ID,
            serviceSummaries.serviceAriaRating,
            serviceSummaries.serviceFullTimeEquivalent,
            serviceSummaries.serviceTotalPayment,
            serviceSummaries.serviceNoOfUnknownKindyPlus,
            serviceSummaries.serviceNoOfUnknownFtb,
            serviceSummaries.serviceNoOfKnownEnrolments,
            serviceSummaries.seviceNoOfUnknownEnrolments,
            serviceSummaries.serviceNotRecouped,
            serviceSummaries.serviceBaseSubsidyPrior,
            serviceSummaries.serviceBaseSubsidyActual,
            serviceSummaries.serviceBaseSubsidyAcquittal,
            serviceSummaries.serviceUniversalInclusionPrior,
            serviceSummaries.serviceUniversalInclusionActual,
            serviceSummaries.serviceUniversalInclusionAcquittal,
            serviceSummaries.serviceAriaTeacherPrior,
            serviceSummaries.serviceAriaTeacherActual,
            serviceSummaries.serviceAriaTeacherAcquittal,
            serviceSummaries.serviceAriaViabilityPrior,
            serviceSummaries.serviceAriaViabilityActual,
            serviceSummaries.serviceAriaViabilityAcquittal,
            serviceSummaries.serviceAffordabilityKindyPlusPrior,
            serviceSummaries.serviceAffordabilityKindyPlusActual,
            serviceSummaries.serviceAffordabilityKindyPlusAcquittal,
            serviceSummaries.serviceAffordabilityFtbPrior,
            serviceSummaries.serviceAffordabilityFtbActual,
            serviceSummaries.serviceAffordabilityFtbAcquittal,
            serviceSummaries.serviceTotalOwing
        })
                DgvServiceSummary.DataSource = table
                DgvServiceSummary.Visible = True
                ' These columns only exist after the DataSource is bound, so the ID and rating
                ' columns are hidden here for anyone who is not a super user.
                DgvServiceSummary.Columns("serviceAriaRating").Visible = clsCentreDetails.IsSuperUser
                DgvServiceSummary.Columns("ID").Visible = clsCentreDetails.IsSuperUser
            End If

            If e.ColumnIndex = 4 Then
                SelectedAcquittalYear = acquittal.value(e.RowIndex).year
                SelectedAcquittalPeriod = acquittal.value(e.RowIndex).period
                lblSelectedYear.Text = "Year: " & SelectedAcquittalYear
                lblSelectedTerm.Text = "Term: " & SelectedAcquittalPeriod
                Dim programs As List(Of Program)
                programs = acquittal.value(e.RowIndex).programs
                ' Remembered so that a later double-click on the programs grid can find this row's
                ' program list.
                programsAcquittalRow = e.RowIndex

                DgvPrograms.Columns.Clear()
                Dim table As DataTable = New DataTable()
                table.Columns.Add("ID", GetType(String))
                table.Columns.Add("programId", GetType(String))
                table.Columns.Add("childSummaries", GetType(String))
                For Each programItem As Program In programs
                    ' The third cell holds fixed link text. Rows are added in the same order as
                    ' `programs`, and the program double-click relies on that order.
                    table.Rows.Add(New Object() {programItem.ID, programItem.programId, "Open child summary"})
                Next

                DgvPrograms.DataSource = table
                ' Widths are set by position, 200 pixels each for ID, programId and the link
                ' column.
                DgvPrograms.Columns(0).Width = 200
                DgvPrograms.Columns(1).Width = 200
                DgvPrograms.Columns(2).Width = 200

                DgvPrograms.Columns("ID").Visible = clsCentreDetails.IsSuperUser
                DgvPrograms.Visible = True
            End If
        End If

    End Sub
    ' Acquittal row whose programs are currently shown in DgvPrograms.
    Private programsAcquittalRow As Integer

    ''' <summary>
    ''' Only the third column, the child summary link, fills the child summaries grid. A
    ''' double-click anywhere in this grid shows the print button.
    ''' </summary>
    Private Sub DgvPrograms_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvPrograms.CellMouseDoubleClick

        Dim dtChildrenList As DataTable
        ' The full child name list is loaded from the database on every double-click, before the
        ' row and column checks. It is used to turn each child identifier into "Surname
        ' FirstName".
        dtChildrenList = gblDBConnector.GetDataTable("Select ChildrenGuid, concat_ws(' ',Surname,FirstName) AS Childsname From Children Order by Surname, FirstName")
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 2 Then
                ' The index is taken from the bound DataRow's position in its table rather than
                ' from the grid row index, so a sorted grid still maps to the right program. For
                ' example, if table row 2 is displayed first, clicking it selects `programs(2)`.
                Dim programRow As DataRow = CType(DgvPrograms.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                Dim selectedProgram As Program = acquittal.value(programsAcquittalRow).programs(programRow.Table.Rows.IndexOf(programRow))
                Dim childName As String = ""

                DgvChildSummaries.Columns.Clear()
                ' A fresh dataset replaces any earlier child rows. Because `ds` is also the report
                ' source, printing shows only the most recently opened program.
                ds = New dsStateFunding
                Dim dtAcquittalResults As DataTable = ds.Tables("dtAcquittalResults")
                For Each summaryItem As ChildSummary In selectedProgram.childSummaries
                    childName = ""
                    ' The identifier is placed inside a quoted filter expression. If no child
                    ' matches, the name stays empty and the row is still added.
                    Dim children() As DataRow = dtChildrenList.Select(String.Format("ChildrenGuid = '{0}'", summaryItem.childIdentifier))
                    If children.Length > 0 Then
                        childName = children.FirstOrDefault()("Childsname")
                    End If
                    ' The values are positional and must follow the column order of the
                    ' `dtAcquittalResults` table defined in the typed dataset.
                    dtAcquittalResults.Rows.Add(New Object() {childName, summaryItem.childFullTimeEquivalent, summaryItem.childKfsEligible, summaryItem.childAffordabilityPaymentRecoup, summaryItem.childNotRecouped, summaryItem.childAffordabilityKindyPlusPrior, summaryItem.childAffordabilityKindyPlusActual, summaryItem.childAffordabilityKindyPlusAcquittal, summaryItem.childAffordabilityFtbPrior, summaryItem.childAffordabilityFtbActual, summaryItem.childAffordabilityFtbAcquittal, summaryItem.ID, summaryItem.childIdentifier})
                Next
                DgvChildSummaries.DataSource = dtAcquittalResults
                ' The column names come from the typed table. Identifier and several amount
                ' columns are visible only to super users.
                DgvChildSummaries.Columns("ID").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childIdentifier").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childFullTimeEquivalent").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childKfsEligible").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childAffordabilityPaymentRecoup").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childNotRecouped").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childAffordabilityKindyPlusAcquittal").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Columns("childAffordabilityKindyPlusPrior").Visible = clsCentreDetails.IsSuperUser
                DgvChildSummaries.Visible = True
            End If
        End If
        ' This runs outside the row checks, so the button appears after any double-click on the
        ' programs grid.
        butPrintAcquittalResults.Visible = True
    End Sub

    Private Sub butPrintAcquittalResults_Click(sender As Object, e As EventArgs) Handles butPrintAcquittalResults.Click
        ' The report is bound to the dataset filled by the last program double-click.
        Dim rptAcquittalResults As ReportDocument = New crtAcquittalResults
        rptAcquittalResults.SetDataSource(ds)
        ' Crystal formula text needs a quoted string literal, so each single quote in the name is
        ' doubled. For example, Bob's becomes 'Bob''s'.
        rptAcquittalResults.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' The title reuses the label texts, so it reads like "Acquittal Results For Year: X
        ' Term: Y".
        rptAcquittalResults.DataDefinition.FormulaFields("ReportTitle").Text = "'Acquittal Results For " & lblSelectedYear.Text & "   " & lblSelectedTerm.Text & "'"

        Try
            ' The viewer is modal and is disposed after it closes. Any exception from creating or
            ' showing it is reported in a message box.
            Dim frmReportView As New frmReportsViewer(rptAcquittalResults, "Acquittal Results")
            frmReportView.ShowDialog()
            frmReportView.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DgvPrograms_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPrograms.CellContentClick

    End Sub

    ''' <summary>
    ''' Statuses are matched by exact text. Rows with other statuses keep whatever background they
    ''' already had.
    ''' </summary>
    Private Sub dgvForecasts_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvForecasts.CellFormatting
        ' Get the bound data item for this row
        Dim row As DataRowView = CType(dgvForecasts.Rows(e.RowIndex).DataBoundItem, DataRowView)

        If row("Status").ToString() = "Forecast Submitted" Then
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
        End If
        If row("Status").ToString() = "Acquittal Submitted" Then
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.DarkGreen
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when the child is marked absent or when either signed time is missing.
    ''' Otherwise both times are parsed by `CCSHelpers.ParseHours`.
    ''' </summary>
    Private Function GetAttendance(sessionAttendanceRow As System.Data.DataRow) As AttendanceTime
        ' String interpolation turns the field into text, so a Boolean True reads "True". The
        ' comparison is case-sensitive.
        If "True".Equals($"{sessionAttendanceRow("Absent")}") Then
            Return Nothing
        End If

        ' Interpolating DBNull gives an empty string, so both null and empty time fields count as
        ' missing.
        If String.IsNullOrEmpty($"{sessionAttendanceRow("SignedTimeIn")}") OrElse String.IsNullOrEmpty($"{sessionAttendanceRow("SignedTimeOut")}") Then
            Return Nothing
        End If

        Return New AttendanceTime With {
                .TimeIn = CCSHelpers.ParseHours($"{sessionAttendanceRow("SignedTimeIn")}"),
                .TimeOut = CCSHelpers.ParseHours($"{sessionAttendanceRow("SignedTimeOut")}")
            }
    End Function

End Class
