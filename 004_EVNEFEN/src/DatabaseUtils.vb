' Writes the changes held in a DataTable back to a MySQL table. It uses a data adapter whose
' commands a MySqlCommandBuilder generates from a select of the table's own columns. The table
' name comes from the argument or the DataTable itself, and optional key columns become the
' DataTable's primary key. The table is placed in a temporary DataSet only for the Update call.
' BindDeleteCommand separately gives an adapter a delete command keyed on named columns.
Imports MySql.Data.MySqlClient

Public MustInherit Class DatabaseUtils

    Protected Sub New()
    End Sub

    Public Shared Function UpdateTableData(dataTable As DataTable, Optional tableName As String = Nothing, Optional primaryKeyColumns As String() = Nothing) As Integer

        If String.IsNullOrEmpty(dataTable.TableName) AndAlso String.IsNullOrEmpty(tableName) Then
            Throw New ArgumentNullException(NameOf(tableName))
        End If

        ' An explicit tableName takes precedence and is also written onto the DataTable, so the
        ' caller's table is renamed.
        Dim sourceTableName = If(String.IsNullOrEmpty(tableName), dataTable.TableName, tableName)
        dataTable.TableName = sourceTableName
        Dim primaryKeyColumnsList As IList(Of String) = primaryKeyColumns.ToListSafe()

        Dim columnNames As New List(Of String)
        For Each column As DataColumn In dataTable.Columns
            columnNames.Add(column.ColumnName)
        Next

        Using conn = New MySqlConnection(gblConnectionString)

            ' The select lists exactly the DataTable's columns, so the generated commands cover
            ' only those columns.
            Using dataAdapter = gblDBConnector.BuildDataAdapter(conn, $"Select {String.Join(",", columnNames)} From {sourceTableName}", sourceTableName)

                If primaryKeyColumnsList.Count > 0 Then
                    dataTable.PrimaryKey = (From columnsNames As String In primaryKeyColumnsList
                                            Select dataTable.Columns(columnsNames)).ToArray()
                End If

                ' OverwriteChanges makes the generated update and delete commands match rows on
                ' key values only. Changes made in the database meanwhile are overwritten rather
                ' than raising a concurrency error.
                Dim commandBuilder = New MySqlCommandBuilder(dataAdapter) With {
                        .ConflictOption = ConflictOption.OverwriteChanges
                    }

                Dim dataSet As New DataSet
                dataSet.Tables.Add(dataTable)
                Dim rowsAffected As Integer
                Try
                    rowsAffected = dataAdapter.Update(dataSet)
                Finally
                    dataSet.Tables.Clear()
                End Try

                Return rowsAffected

            End Using

        End Using

    End Function

    Public Shared Sub BindDeleteCommand(dataAdapter As MySqlDataAdapter, tableName As String, primaryKeyColumns As IList(Of String))

        If primaryKeyColumns.Any() Then

            Dim deleteClause = String.Join(" AND ", (From pkCol In primaryKeyColumns Select $"{pkCol} = @{pkCol}").ToList())
            dataAdapter.DeleteCommand = New MySqlCommand($"Delete From {tableName} Where {deleteClause}", dataAdapter.SelectCommand?.Connection)
            For Each column In primaryKeyColumns
                ' Each parameter reads the row's original value, so a row whose key was edited is
                ' deleted by the key it was loaded with. Values are bound as strings of size 50.
                dataAdapter.DeleteCommand.Parameters.
                    Add($"@{column}", MySqlDbType.String, 50, column).SourceVersion = DataRowVersion.Original
            Next

        End If

    End Sub

End Class
