Imports System.IO
Imports System.Runtime.CompilerServices
Imports Janus.Windows.GridEX
Imports DordaNia.Reports.GenericReports
Imports DordaNia.Reports.GenericReports.Models

Module DataTableExtensions
    ''' <summary>
    ''' Checks to see if a DataTable was changed, this avoids unnecessary saving
    ''' </summary>
    <Extension>
    Public Function WasChanged(table As DataTable) As Boolean
        ' A null table, or GetChanges returning Nothing or no rows, gives False. AcceptChanges
        ' clears what this reports.
        Return If(table?.GetChanges()?.Rows.Count, 0) > 0
    End Function

    ''' <summary>
    ''' Deletes the added rows with no value (or an empty one) in the column given: the untouched new
    ''' row that Mono's grids leave in their bound table, which nobody typed into.
    ''' </summary>
    <Extension>
    Public Sub DeleteUntouchedRows(table As DataTable, column As String)
        For Each untouched In table.Select($"IsNull({column}, '') = ''", "", DataViewRowState.Added)
            untouched.Delete()
        Next
    End Sub

    ''' <summary>
    ''' The changed rows of a grid's data source (a DataTable or a DataView of one), or Nothing when
    ''' nothing changed. Each row carries the CCS action its change asks for in an "action" column
    ''' (add, update or remove); a removed row keeps the values it had.
    ''' </summary>
    Public Function GetDataTableChanges(dataSource As Object) As DataTable
        Dim table As DataTable = If(TryCast(dataSource, DataTable), TryCast(dataSource, DataView)?.Table)
        Dim changes = table?.GetChanges()
        If changes Is Nothing Then Return Nothing
        Dim result = changes.Clone()
        result.Columns.Add("action")
        For Each row As DataRow In changes.Rows
            Dim version = If(row.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
            Dim copy = result.Rows.Add(changes.Columns.Cast(Of DataColumn)().Select(Function(c) row(c, version)).ToArray())
            copy("action") = If(row.RowState = DataRowState.Added, CCSConstants.AccountManagement.Actions.Add,
                                If(row.RowState = DataRowState.Deleted, CCSConstants.AccountManagement.Actions.Remove, CCSConstants.AccountManagement.Actions.Update))
        Next
        Return result
    End Function

    <Extension>
    Public Sub ExportToExcel(grid As GridEX, reportTitle As String, filePath As String)
        Dim reportTable As ReportTable = New ReportTable() With {
            .ReportTitle = reportTitle
        }

        ' Headers come from every root-table column, hidden ones too.
        For Each column As GridEXColumn In grid.RootTable.Columns
            reportTable.Headers.Add(column.Caption)
        Next

        For Each row As GridEXRow In grid.GetRows()
            ' Group headers, totals and other non-record rows are not exported.
            If row.RowType <> Janus.Windows.GridEX.RowType.Record Then
                Continue For
            End If

            Dim reportRow As ReportRow = New ReportRow()

            For Each cell As GridEXCell In row.Cells
                ' Every value is exported as a String.
                reportRow.Columns.Add(New ReportColumn() With {.ColumnValue = cell.Value, .ValueType = ReportColumnValueType.[String]})
            Next

            reportTable.Rows.Add(reportRow)
        Next

        Dim fileInformation As FileInfo = New FileInfo(filePath)
        ' OpenWrite doesn't truncate, so the old file is deleted first. Otherwise a longer old
        ' file would leave trailing bytes.
        If fileInformation.Exists Then fileInformation.Delete()
        Using destinationStream As FileStream = fileInformation.OpenWrite()
            Dim excelReport As GenericExcelReport = New GenericExcelReport()
            excelReport.Generate(reportTable).CopyTo(destinationStream)
        End Using
    End Sub
End Module
