' Wraps MySQL access for the program: connections, readers, scalar and non-query calls, DataTable
' filling, adapter and command building, and schema changes to databases, tables, triggers,
' columns, defaults and indexes. Most methods build their own connection from the global
' gblConnectionString and close it before returning, while the reader-returning methods run on a
' caller's connection and leave it open for the caller to close. The column and index methods
' first query INFORMATION_SCHEMA or SHOW INDEXES for the database named by Vars.gblXMLDB, and only
' then issue ALTER or CREATE on a second connection. CreateTable, CreateDatabase and
' ExecuteNonQuery(String) go through Vars.gblDBConnector rather than Me, so that global must be
' set before they are called. Most schema methods show errors in a message box and return
' normally; CreateTrigger discards them, and CreateDatabase, FillDataTable and both
' ExecuteNonQuery overloads rethrow.
Imports MySql.Data.MySqlClient

Public Class MySqlDB

    Private _XmlDB As XMLDBNEW
    Private _dbSchema As DataTable

    ''' <summary>
    ''' Rejects Nothing, so the stored XMLDBNEW is set whenever construction succeeds.
    ''' </summary>
    Public Sub New(ByVal xml As XMLDBNEW)
        If (xml Is Nothing) Then
            Throw New ArgumentNullException("xml")
        End If

        Me._XmlDB = xml
    End Sub

    ''' <summary>
    ''' Returns False only if constructing a MySqlConnection from MainConnectionString throws, as it
    ''' does for a malformed connection string; the object is disposed straight away without Open
    ''' being called.
    ''' </summary>
    Public Function Connect() As Boolean
        Dim n As New Boolean
        n = True
        Try
            Dim conn As New MySql.Data.MySqlClient.MySqlConnection(Vars.gblXMLDB.MainConnectionString)
            conn.Dispose()
        Catch ex As Exception
            n = False
        End Try
        Return n
    End Function

    ''' <summary>
    ''' Always reports MYSQL; assigning a value has no effect.
    ''' </summary>
    Public Property ConnectionType As String
        Get
            Return "MYSQL"
        End Get
        Set(value As String)
        End Set
    End Property

    ''' <summary>
    ''' Returns a new, unopened connection on gblConnectionString, or Nothing if the constructor
    ''' throws; callers such as CreateDatabase call Open on the result themselves.
    ''' </summary>
    Public Function GetDBConnection() As MySqlConnection
        Try
            Return New MySqlConnection(gblConnectionString)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CreateCommand(Optional ByVal NewSelect As String = "") As MySqlCommand
        Return New MySqlCommand(NewSelect)
    End Function

    ''' <summary>
    ''' Opens the caller's connection only when its state is Closed, then returns a reader on it;
    ''' the connection stays open, so the caller must close it after finishing with the reader.
    ''' </summary>
    Public Function GetDataReader(ByVal sql As String, ByVal conn As MySqlConnection) As MySqlDataReader
        If conn.State = ConnectionState.Closed Then conn.Open()
        Dim cmd As New MySqlCommand(sql, conn)

        Dim dataReader As MySqlDataReader = cmd.ExecuteReader()

        Return dataReader
    End Function

    ''' <summary>
    ''' The command must already have an open connection assigned.
    ''' </summary>
    Public Function GetDataReader(ByVal cmd As MySqlCommand) As MySqlDataReader
        Dim dataReader As MySqlDataReader = cmd.ExecuteReader()
        Return dataReader
    End Function

    ''' <summary>
    ''' The reader runs on the caller's connection, which must already be open and stays open.
    ''' </summary>
    Public Function ExecuteQuery(ByVal qry As String, ByVal conn As MySqlConnection) As MySqlDataReader
        Dim cmd As New MySqlCommand(qry, conn)
        Return cmd.ExecuteReader()
    End Function

    ''' <summary>
    ''' Counts matching rows in INFORMATION_SCHEMA.TABLES for the configured database, binding both
    ''' names as parameter values; the Using block closes the connection even though Return runs
    ''' inside it.
    ''' </summary>
    Public Function TableExists(ByVal tblName As String) As Boolean
        Using conn As New MySqlConnection(gblConnectionString)
            Dim cmd As New MySqlCommand("SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES Where table_SCHEMA = @schema And table_name = @table", conn)
            cmd.Parameters.AddWithValue("@schema", Vars.gblXMLDB.DatabaseName)
            cmd.Parameters.AddWithValue("@table", tblName)
            conn.Open()
            ' COUNT(*) comes back as a 64-bit integer; CInt narrows it, and any count of 1 or more
            ' gives True.
            Return CInt(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' Fill opens and closes the adapter's own connection, so nothing is left open; a query with no
    ''' rows still gives a table with its columns.
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Using adp As New MySqlDataAdapter(sql, ConnectionString)
            Dim dt As New DataTable
            adp.Fill(dt)
            Return dt
        End Using
    End Function

    ''' <summary>
    ''' The table name is formatted straight into DROP TABLE, so it must be a valid identifier;
    ''' dropping a missing table raises a server error that ends in the message box.
    ''' </summary>
    Public Sub DeleteTable(ByVal tblName As String)
        Dim conn As New MySqlConnection(gblConnectionString)
        Try
            conn.Open()
            Dim sql As String
            sql = String.Format("Drop Table {0} ", tblName)
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Appends rows into the caller's table rather than a new one; existing rows stay, and only
    ''' rows matching on a primary key the table defines are refreshed.
    ''' </summary>
    Public Sub FillDataTable(ByVal dt As DataTable, ByVal sql As String)
        Try

            Dim da As New MySqlDataAdapter(sql, gblConnectionString)
            da.Fill(dt)
        Catch ex As Exception
            ' Rethrows with the original stack, so failures reach the caller instead of a message
            ' box.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Creates a table holding only the key column (varchar(50), primary key) and the four audit
    ''' columns; other columns can then be added with AddField.
    ''' </summary>
    Public Sub CreateTable(ByVal tblName As String, ByVal KeyFieldName As String)
        Dim conn As New MySqlConnection(gblConnectionString)
        Try
            conn.Open()
            Dim sql As String
            ' KeyFieldName fills both {1} and {2}: tblName Items and KeyFieldName ID give CREATE
            ' TABLE IF NOT EXISTS Items (ID varchar(50), ..., PRIMARY KEY (ID)), and IF NOT EXISTS
            ' makes a repeat call leave the table as it is.
            sql = String.Format("CREATE TABLE IF NOT EXISTS {0} ({1} varchar(50), ModifiedOn datetime, ModifiedBy varchar(50), CreatedOn datetime, CreatedBy varchar(50), PRIMARY KEY ({2}))", tblName, KeyFieldName, KeyFieldName)
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()

            ' Looks up a trigger named t_<tblName> in the configured database through
            ' Vars.gblDBConnector on its own connection, so CreateTrigger runs only when that
            ' trigger is absent.
            Dim dt As DataTable = Vars.gblDBConnector.GetDataTable($"SELECT * FROM information_schema.triggers WHERE Trigger_Name =  't_{tblName}' and Trigger_Schema = '{Vars.gblXMLDB.DatabaseName}' ")
            If dt.Rows.Count = 0 Then
                CreateTrigger(tblName, KeyFieldName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Installs a BEFORE INSERT trigger that fills the key with UUID() when an inserted row leaves
    ''' it Null or empty, so rows inserted without a key still get a primary key value; any failure,
    ''' such as a trigger of the same name, is discarded.
    ''' </summary>
    Public Sub CreateTrigger(ByVal tblName As String, ByVal KeyFieldName As String)
        Dim conn As New MySqlConnection(gblConnectionString)
        Try
            conn.Open()
            Dim sql As String
            ' Every key placeholder receives KeyFieldName; for table Items and key ID the text
            ' reads SET New.ID = IF(New.ID Is Null or New.ID = '',UUID(),New.ID), and the
            ' 36-character UUID fits the varchar(50) key from CreateTable.
            sql = String.Format("CREATE TRIGGER t_{0} BEFORE INSERT ON {1} For Each ROW SET New.{2} = IF(New.{3} Is Null or New.{4} = '',UUID(),New.{5}) ", tblName, tblName, KeyFieldName, KeyFieldName, KeyFieldName, KeyFieldName)
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Sets a column default only when INFORMATION_SCHEMA.COLUMNS shows the column in the
    ''' configured database; colDefault is inserted unquoted, so it must already be a valid SQL
    ''' literal for the column's type.
    ''' </summary>
    Public Sub AddDefaultToField(ByVal colName As String, ByVal tblName As String, ByVal colType As ColType, ByVal colDefault As String)
        Dim conn As New MySqlConnection(gblConnectionString)

        Try
            conn.Open()
            Dim sql As String
            sql = " SELECT * FROM INFORMATION_SCHEMA.COLUMNS " & " Where table_SCHEMA = @schema " & " And table_name = @table " & " And column_name = @column"

            Dim cmd As New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@schema", Vars.gblXMLDB.DatabaseName)
            cmd.Parameters.AddWithValue("@table", tblName)
            cmd.Parameters.AddWithValue("@column", colName)

            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            ' And binds tighter than Or, so this reads Count > 0 Or (Count = 1 And Date), and any
            ' row count above zero passes whatever colType is.
            If dt.Rows.Count > 0 Or dt.Rows.Count = 1 And colType = ColType.Date Then
                Dim sql1 As String = ""
                ' Only Boolean, Currency and Integer build an ALTER statement; for example tblName
                ' Items, colName Qty and colDefault 1 give ALTER TABLE Items ALTER COLUMN Qty SET
                ' DEFAULT 1.
                Select Case colType
                    Case ColType.Boolean
                        sql1 = String.Format("ALTER TABLE {0} ALTER COLUMN {1} SET DEFAULT {2}", tblName, colName, colDefault)
                    Case ColType.Currency
                        sql1 = String.Format("ALTER TABLE {0} ALTER COLUMN {1} SET DEFAULT {2}", tblName, colName, colDefault)
                    Case ColType.Integer
                        sql1 = String.Format("ALTER TABLE {0} ALTER COLUMN {1} SET DEFAULT {2}", tblName, colName, colDefault)
                    Case ColType.VarChar
                    Case ColType.MEDIUMBLOB
                End Select

                ' The ALTER runs on a second connection; dt.Load has already read and closed the
                ' lookup reader, and the first connection is closed in Finally.
                Dim cn As New MySqlConnection(gblConnectionString)
                Dim cm As New MySqlCommand(sql1, cn)
                Try
                    cn.Open()
                    cm.ExecuteNonQuery()
                Catch exx As Exception
                    MsgBox(exx.Message)
                Finally
                    cm.Dispose()
                    cn.Close()
                End Try
            End If
            cmd.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a column only when the lookup finds none, so calling it for a column that already
    ''' exists leaves the table unchanged.
    ''' </summary>
    Public Sub AddField(ByVal colName As String, ByVal tblName As String, ByVal colType As ColType, Optional ByVal size As Integer = 0)
        Dim conn As New MySqlConnection(gblConnectionString)

        Try
            conn.Open()
            Dim sql As String
            sql = " SELECT * FROM INFORMATION_SCHEMA.COLUMNS Where table_SCHEMA = @schema And table_name = @table And column_name = @column "

            Dim cmd As New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@schema", Vars.gblXMLDB.DatabaseName)
            cmd.Parameters.AddWithValue("@table", tblName)
            cmd.Parameters.AddWithValue("@column", colName)

            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            If dt.Rows.Count > 0 Or dt.Rows.Count = 1 And colType = ColType.Date Then
                'Do Nothing
            Else
                Dim sql1 As String = ""
                Select Case colType
                    Case ColType.Boolean
                        ' Boolean becomes TinyInt(1) defaulting to 0, Currency becomes
                        ' Decimal(10,4) with six digits before the point and four after, and Date
                        ' becomes DateTime.
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} TinyInt(1) NULL DEFAULT '0'  ", tblName, colName)
                    Case ColType.Currency
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} Decimal(10,4)  DEFAULT '0' ", tblName, colName)
                    Case ColType.Date
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} DateTime ", tblName, colName)
                    Case ColType.Integer
                        ' For Integer, Long and VarChar, String.Format writes the ColType member's
                        ' name as the SQL type, so VarChar with size 100 gives VarChar(100); size
                        ' stays 0 unless the caller passes one.
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.Long
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.Memo
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} Mediumtext", tblName, colName)
                    Case ColType.VarChar
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.MEDIUMBLOB
                        ' MEDIUMBLOB also takes its SQL type from the member name, with no size.
                        sql1 = String.Format("ALTER TABLE {0} ADD COLUMN {1} {2} ", tblName, colName, colType)
                End Select

                Dim cn As New MySqlConnection(gblConnectionString)
                Dim cm As New MySqlCommand(sql1, cn)
                Try
                    cn.Open()
                    cm.ExecuteNonQuery()
                Catch exx As Exception
                    MsgBox(exx.Message)
                Finally
                    cm.Dispose()
                    cn.Close()
                End Try
            End If
            cmd.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same type mapping as AddField but issues MODIFY, and only when the column already
    ''' exists; MODIFY restates the whole column definition, so a default set earlier by
    ''' AddDefaultToField is replaced by whatever this definition says.
    ''' </summary>
    Public Sub ModifyField(ByVal colName As String, ByVal tblName As String, ByVal colType As ColType, ByVal size As Integer)
        Dim conn As New MySqlConnection(gblConnectionString)

        Try
            conn.Open()
            Dim sql As String
            sql = " SELECT * FROM INFORMATION_SCHEMA.COLUMNS " & " Where table_SCHEMA = @schema " & " And table_name = @table " & " And column_name = @column"

            Dim cmd As New MySqlCommand(sql, conn)
            ' Trim strips leading and trailing spaces from the database name in this lookup only;
            ' the other lookups pass it as stored.
            cmd.Parameters.AddWithValue("@schema", Trim(Vars.gblXMLDB.DatabaseName))
            cmd.Parameters.AddWithValue("@table", tblName)
            cmd.Parameters.AddWithValue("@column", colName)

            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            If dt.Rows.Count > 0 Or dt.Rows.Count = 1 And colType = ColType.Date Then
                Dim sql1 As String = ""
                Select Case colType
                    Case ColType.Boolean
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} TinyInt(1) NULL DEFAULT '0'  ", tblName, colName)
                    Case ColType.Currency
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} Decimal(10,4)  DEFAULT '0' ", tblName, colName)
                    Case ColType.Date
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} DateTime ", tblName, colName)
                    Case ColType.Integer
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.Long
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.Memo
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} Mediumtext", tblName, colName)
                    Case ColType.VarChar
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} {2}({3})", tblName, colName, colType, size)
                    Case ColType.MEDIUMBLOB
                        sql1 = String.Format("ALTER TABLE {0} Modify  {1} {2} ", tblName, colName, colType)
                End Select

                Dim cn As New MySqlConnection(gblConnectionString)
                Dim cm As New MySqlCommand(sql1, cn)
                Try
                    cn.Open()
                    cm.ExecuteNonQuery()
                Catch exx As Exception
                    MsgBox(exx.Message)
                Finally
                    cm.Dispose()
                    cn.Close()
                End Try
            End If
            cmd.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates a plain index only when SHOW INDEXES, filtered on Column_name by the bound
    ''' parameter, returns no row.
    ''' </summary>
    Public Sub AddIndex(ByVal indexName As String, ByVal colName As String, ByVal tbl As String, ByVal primaryKey As Boolean)
        Dim conn As New MySqlConnection(gblConnectionString)
        Try
            conn.Open()
            Dim sql As String
            ' Database and table names are formatted into the text because SHOW INDEXES takes
            ' identifiers, which cannot be parameters; only the WHERE value is bound.
            sql = String.Format(" SHOW INDEXES FROM {0}.{1} Where Column_name = @column", Vars.gblXMLDB.DatabaseName, tbl)
            Dim cmd As MySqlCommand
            Dim rdr As MySqlDataReader
            cmd = New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@column", indexName)
            rdr = cmd.ExecuteReader()
            ' The reader is still open on conn, and a MySqlConnection cannot run another command
            ' while a reader is open on it, so CREATE INDEX uses a second connection, cn.
            If rdr.Read = False Then
                'Create Index
                Dim cn As New MySqlConnection(gblConnectionString)
                cn.Open()
                Dim sqlX As String
                ' For example indexName ix_code, tbl Items and colName Code give Create Index
                ' ix_code on Items(Code).
                sqlX = String.Format("Create Index {0} on {1}({2})", indexName, tbl, colName)
                Dim cmdX As New MySqlCommand(sqlX, cn)
                cmdX.ExecuteNonQuery()
                cn.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Drops the column only when the lookup finds it, so asking to delete a column that is not
    ''' there does nothing instead of raising a server error.
    ''' </summary>
    Public Sub DeleteField(ByVal colName As String, ByVal tblName As String)
        Dim conn As New MySqlConnection(gblConnectionString)

        Try
            conn.Open()
            Dim sql As String
            sql = " SELECT * FROM INFORMATION_SCHEMA.COLUMNS " & " Where table_SCHEMA = @schema " & " And table_name = @table " & " And column_name = @column"

            Dim cmd As New MySqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@schema", Vars.gblXMLDB.DatabaseName)
            cmd.Parameters.AddWithValue("@table", tblName)
            cmd.Parameters.AddWithValue("@column", colName)

            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            Dim sqlString As String = ""
            If dt.Rows.Count > 0 Then
                sqlString = String.Format("ALTER TABLE {0} Drop {1}", tblName, colName)
                Dim cn As New MySqlConnection(gblConnectionString)
                Dim cm As New MySqlCommand(sqlString, cn)
                Try
                    cn.Open()
                    cm.ExecuteNonQuery()
                Catch exx As Exception
                    MsgBox(exx.Message)
                Finally
                    cm.Dispose()
                    cn.Close()
                End Try
            End If
            cmd.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Takes an unopened connection from Vars.gblDBConnector.GetDBConnection; the name is formatted
    ''' directly into CREATE DATABASE, and a server error such as an existing database is rethrown
    ''' after Finally closes the connection.
    ''' </summary>
    Public Sub CreateDatabase(ByVal dbName As String)
        Dim conn As MySqlConnection
        conn = Vars.gblDBConnector.GetDBConnection
        Try
            conn.Open()
            Dim sql As String = String.Format("Create Database {0}", dbName)
            Dim cmd As New MySqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the affected-row count reported by the server; the connection is opened for this
    ''' call only and closed in Finally even when the statement throws.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal qry As String) As Integer
        Dim conn As MySqlConnection
        conn = Vars.gblDBConnector.GetDBConnection
        Dim rows As Integer = 0
        Try
            conn.Open()
            Dim cmd As MySqlCommand = New MySqlCommand(qry, conn)
            rows = cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            conn.Close()
        End Try

        Return rows
    End Function

    ''' <summary>
    ''' A caller's connection is used as is and must already be open; with Nothing, a connection on
    ''' MainConnectionString is opened here and closed afterwards, so only connections created here
    ''' are closed.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal cmd As MySqlCommand, ByVal conn As MySqlConnection) As Integer
        Dim disposeConnection As Boolean = False
        If conn Is Nothing Then
            conn = New MySqlConnection
            conn.ConnectionString = Vars.gblXMLDB.MainConnectionString
            conn.Open()
            disposeConnection = True
        End If

        Dim rows As Integer = 0
        ' Assigning Connection replaces any connection the command already carried.
        cmd.Connection = conn
        Try
            rows = cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If disposeConnection Then
                conn.Close()
            End If
        End Try

        Return rows
    End Function

    ''' <summary>
    ''' CommandType is compared case-sensitively with Select, Insert, Update and Delete, and any
    ''' other value leaves all four commands unset; the mapping routes the adapter's default source
    ''' table Table to tableName, so Fill writes into that DataSet table.
    ''' </summary>
    Public Function GetDataAdapter(ByVal CommandString As String, ByVal CommandType As String, ByVal tableName As String, ByVal conn As MySqlConnection) As MySqlDataAdapter
        Dim mySqlAdapter As New MySqlDataAdapter
        If CommandType = "Select" Then mySqlAdapter.SelectCommand = New MySqlCommand(CommandString, conn)
        If CommandType = "Insert" Then mySqlAdapter.InsertCommand = New MySqlCommand(CommandString, conn)
        If CommandType = "Update" Then mySqlAdapter.UpdateCommand = New MySqlCommand(CommandString, conn)
        If CommandType = "Delete" Then mySqlAdapter.DeleteCommand = New MySqlCommand(CommandString, conn)

        mySqlAdapter.TableMappings.Add("Table", tableName)

        Return mySqlAdapter
    End Function

    Public Function GetDataAdapter(ByVal CommandString As String, ByVal conn As MySqlConnection) As MySqlDataAdapter
        Return New MySqlDataAdapter(CommandString, conn)
    End Function

    Public Function GetDataAdapter(ByVal command As MySqlCommand) As MySqlDataAdapter
        Return New MySqlDataAdapter(command)
    End Function

    Public Function GetDataAdapter() As MySqlDataAdapter
        Return New MySqlDataAdapter
    End Function

    Public Function GetCommand(ByVal CommandString As String) As MySqlCommand
        Return New MySqlCommand(CommandString)
    End Function

    Public Function GetCommand() As MySqlCommand
        Return New MySqlCommand
    End Function

    Public Function GetCommand(ByVal CommandString As String, ByVal conn As MySqlConnection) As MySqlCommand
        Return New MySqlCommand(CommandString, conn)
    End Function

    ''' <summary>
    ''' Converting the strings True and False with CType yields the same value as val.
    ''' </summary>
    Public Function GetBool(ByVal val As Boolean) As Boolean
        If val Then
            Return CType("True", Boolean)
        Else
            Return CType("False", Boolean)
        End If

    End Function

    ''' <summary>
    ''' MySqlCommandBuilder reads the key columns of the select's result to generate insert, update
    ''' and delete commands, so the select must return the primary key of a single table;
    ''' OverwriteChanges makes update and delete match rows on the key alone, so the last write wins
    ''' instead of raising a concurrency error.
    ''' </summary>
    Public Function BuildDataAdapter(conn As MySqlConnection, ByVal selectCommand As String, ByVal dsTable As String) As MySqlDataAdapter
        Dim adp As New MySqlDataAdapter
        adp.SelectCommand = New MySqlCommand(selectCommand, conn)
        Dim cmb As New MySqlCommandBuilder(adp)
        cmb.ConflictOption = ConflictOption.OverwriteChanges
        ' GetInsertCommand(True) names the generated parameters after the columns rather than by
        ' position.
        adp.InsertCommand = CType(cmb.GetInsertCommand(True), MySql.Data.MySqlClient.MySqlCommand)
        Dim idr As New MySqlIDRetriever
        idr.Conn = conn
        adp.UpdateCommand = CType(cmb.GetUpdateCommand, MySqlCommand)
        adp.DeleteCommand = CType(cmb.GetDeleteCommand, MySqlCommand)
        ' Maps the default source table Table to dsTable, so Fill and Update work against that
        ' DataSet table.
        adp.TableMappings.Add("Table", dsTable)
        Return adp
    End Function

    Public Function CreateCommandBuilder(ByVal adp As MySqlDataAdapter) As MySqlCommandBuilder
        Return New MySqlCommandBuilder(adp)
    End Function

    ''' <summary>
    ''' Reads gblConnectionString on every access, so changing that global affects every later call
    ''' here.
    ''' </summary>
    Private ReadOnly Property ConnectionString() As String
        Get
            Return gblConnectionString
        End Get
    End Property

    Public Function GetConnectionString() As String
        Return Me.ConnectionString
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, Nothing when the query returns no rows, and
    ''' DBNull.Value for a SQL NULL; both Using blocks close on Return.
    ''' </summary>
    Public Function GetSQLValue(sql As String) As Object
        Using cn As New MySqlConnection(gblConnectionString)
            Using cmd As New MySqlCommand(sql, cn)
                cn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function SqlFormatDateyyyyMMdd(field As String) As String
        Dim col As String
        Return col
    End Function
End Class
