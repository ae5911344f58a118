Imports EVNEFEN
Imports EVNEFEN.DevelopmentDataSetTableAdapters
Imports MySql.Data.MySqlClient

Public Class DataSetTests
    Private Const Server As String = "server=127.0.0.1;user id=evnefen;password=evnefen;SslMode=Disabled"

    Private Shared Sub Execute(connection As MySqlConnection, sql As String)
        Using command As New MySqlCommand(sql, connection)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ' A scratch database holding the table of a typed DataTable: one SQL column per typed column.
    Private Shared Sub CreateTable(connection As MySqlConnection, table As DataTable)
        Dim columns As New List(Of String)
        For Each column As DataColumn In table.Columns
            Dim sqlType As String
            Select Case Type.GetTypeCode(column.DataType)
                Case TypeCode.Int16 : sqlType = "SMALLINT"
                Case TypeCode.Int32 : sqlType = "INT"
                Case TypeCode.Decimal : sqlType = "DECIMAL(18,4)"
                Case TypeCode.DateTime : sqlType = "DATETIME"
                Case TypeCode.Boolean : sqlType = "TINYINT(1)"
                Case Else : sqlType = If(column.MaxLength > 0 AndAlso column.MaxLength < 65536, "VARCHAR(" & column.MaxLength & ")", "LONGTEXT")
            End Select
            columns.Add("`" & column.ColumnName & "` " & sqlType & If(column.ColumnName = "ID", " AUTO_INCREMENT PRIMARY KEY", " NULL"))
        Next
        Execute(connection, "DROP DATABASE IF EXISTS evnefen_dataset_tests")
        Execute(connection, "CREATE DATABASE evnefen_dataset_tests")
        Execute(connection, "CREATE TABLE evnefen_dataset_tests.`" & table.TableName & "` (" & String.Join(", ", columns) & ")")
    End Sub

    <Fact>
    Public Sub TransactionsAdapterFillsItsTableAndUpdatesARowBack()
        Using connection As New MySqlConnection(Server)
            connection.Open()
            CreateTable(connection, New DevelopmentDataSet.TransactionsDataTable())
            Execute(connection, "INSERT INTO evnefen_dataset_tests.Transactions (YearWeek, TransDate, Amount, Comments) VALUES ('2401', '2024-01-02', 12.5, 'first')")

            Dim adapter As New TransactionsTableAdapter()
            adapter.Connection = New MySqlConnection(Server & ";database=evnefen_dataset_tests")
            Dim data As New DevelopmentDataSet()
            Assert.Equal(1, adapter.Fill(data.Transactions))
            Dim row = CType(data.Transactions.Rows(0), DevelopmentDataSet.TransactionsRow)
            Assert.Equal("2401", row.YearWeek)
            row.Amount = 20.25D
            Assert.Equal(1, adapter.Update(data.Transactions))

            Dim again = CType(adapter.GetData().Rows(0), DevelopmentDataSet.TransactionsRow)
            Assert.Equal(20.25D, again.Amount)
            Assert.Equal("first", again.Comments)
            Execute(connection, "DROP DATABASE evnefen_dataset_tests")
        End Using
    End Sub

    <Fact>
    Public Sub ReadingANullColumnOfATypedRowRaisesStrongTypingException()
        Dim row = New DevelopmentDataSet().Transactions.NewTransactionsRow()
        Dim ex = Assert.Throws(Of StrongTypingException)(Function() row.Amount)
        Assert.IsType(Of InvalidCastException)(ex.InnerException)
    End Sub
End Class
