' RowUpdated handler for an OleDb data adapter: after each inserted row, it asks the same
' connection for @@IDENTITY and writes the value into the row's ID column.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Public Class IdRetriever
    Public Conn As MySqlConnection
    Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        Dim lastId As Integer = 0
        Dim cmdGetIdentity As New OleDbCommand("SELECT @@IDENTITY", args.Command.Connection)

        If args.StatementType = StatementType.Insert Then
            lastId = cmdGetIdentity.ExecuteScalar()
            args.Row("ID") = lastId
        End If
    End Sub
End Class
