Imports MySql.Data.MySqlClient

''' <summary>
''' Runs SQL whose values travel as parameters. The values follow the text as name/value pairs, e.g.
''' ParamSql.Table("Select * From Children Where FamilyGuid = @f", "@f", familyGuid). Nothing is sent
''' as NULL.
''' </summary>
Public NotInheritable Class ParamSql

    Private Shared Function Command(conn As MySqlConnection, sql As String, nameValues() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn)
        For i = 0 To nameValues.Length - 2 Step 2
            cmd.Parameters.AddWithValue(CStr(nameValues(i)), If(nameValues(i + 1), DBNull.Value))
        Next
        Return cmd
    End Function

    Public Shared Function Table(sql As String, ParamArray nameValues() As Object) As DataTable
        Using conn As New MySqlConnection(gblConnectionString)
            Using da As New MySqlDataAdapter(Command(conn, sql, nameValues))
                Dim dt As New DataTable
                da.Fill(dt)
                Return dt
            End Using
        End Using
    End Function

    Public Shared Function Execute(sql As String, ParamArray nameValues() As Object) As Integer
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Return Command(conn, sql, nameValues).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The first column of the first row: Nothing when there is no row, DBNull when it is null.
    ''' </summary>
    Public Shared Function Value(sql As String, ParamArray nameValues() As Object) As Object
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Return Command(conn, sql, nameValues).ExecuteScalar()
        End Using
    End Function
End Class
