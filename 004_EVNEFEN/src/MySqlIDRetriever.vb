' After a data adapter inserts a row, this reads the identity value the server generated, using
' Conn, and writes it into that row's ID column.
Imports MySql.Data.MySqlClient
Public Class MySqlIDRetriever
    Public Conn As MySqlConnection

    Public Sub OnRowUpdated(sender As Object, args As MySqlRowUpdatedEventArgs)
        Dim id As Integer = 0
        Dim cmd As New MySqlCommand("SELECT @@IDENTITY", Conn)

        If args.StatementType = StatementType.Insert Then
            ' @@IDENTITY is tracked per connection, so Conn must be the open connection the
            ' adapter used for the insert. Updates and deletes leave ID unchanged.
            id = CInt(cmd.ExecuteScalar)
            args.Row("ID") = id
        End If
    End Sub

    Public Class KM_MySqlBackup
        Public Sub MySql_Backup()
            Using cn As New MySqlConnection(gblConnectionString)
                cn.Open()
                Using cmd As New MySqlCommand
                    cmd.Connection = cn
                End Using
            End Using
        End Sub
    End Class
End Class
