''' <summary>
''' Turns a DataSet of exactly two related tables into one flat table, taking the first table as
''' parent and the second as child, and returns Nothing for any other shape or when there is no
''' relation. Columns are the parent's, then child columns whose names are not already present, so a
''' shared name keeps the parent's value. Each child row yields one row joined to its parent through
''' the first relation, with DBNull for parent columns when it has none. When the child table is
''' empty, each parent row is copied with DBNull in the child-only columns.
''' </summary>
Public MustInherit Class DataTableUtils

    Protected Sub New()
    End Sub

    Public Shared Function FlattenDataSet(ds As System.Data.DataSet) As DataTable

        If ds.Tables.Count <> 2 OrElse ds.Relations.Count = 0 Then
            Return Nothing
        End If

        Dim flatTable As New DataTable()
        Dim parentTable As DataTable = ds.Tables.Item(0)
        Dim childTable As DataTable = ds.Tables.Item(1)
        For Each column As DataColumn In parentTable.Columns
            flatTable.Columns.Add(column.ColumnName, column.DataType)
        Next

        For Each column As DataColumn In childTable.Columns
            If Not flatTable.Columns.Contains(column.ColumnName) Then
                flatTable.Columns.Add(column.ColumnName, column.DataType)
            End If
        Next

        Dim relation = ds.Relations(0)

        If childTable.Rows.Count > 0 Then
            For Each childRow As DataRow In childTable.Rows
                Dim parentRow = childRow.GetParentRow(relation)
                Dim flattenRow = flatTable.NewRow()
                For Each column As DataColumn In flatTable.Columns
                    flattenRow(column.ColumnName) = If(parentTable.Columns.Contains(column.ColumnName), If(parentRow Is Nothing, DBNull.Value, parentRow(column.ColumnName)), childRow(column.ColumnName))
                Next
                flatTable.Rows.Add(flattenRow)
            Next
        Else
            For Each parentRow As DataRow In parentTable.Rows
                Dim flattenRow = flatTable.NewRow()
                For Each column As DataColumn In flatTable.Columns
                    flattenRow(column.ColumnName) = If(parentTable.Columns.Contains(column.ColumnName), parentRow(column.ColumnName), DBNull.Value)
                Next
                flatTable.Rows.Add(flattenRow)
            Next
        End If

        Return flatTable

    End Function

End Class
