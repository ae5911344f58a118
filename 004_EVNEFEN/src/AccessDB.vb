' Manages an Access database file whose path is read from the XMLDBNEW object on every call, along
' two separate routes. Query and data calls build ADO.NET-style connections, commands and adapters
' from ConnectionString, while schema calls (tables, fields, indexes, relations, new files) create
' a DAO engine late-bound through EngineName. Each DAO method opens the file exclusively, does its
' work and closes the database and then the workspace, so no handle survives between calls.
' Composite operations such as CreateTable depend on that: they close their own handle before
' calling AddField, which reopens the same file exclusively.
Imports System.Data.OleDb
Imports System.Data.Common
Imports Microsoft.Office.Interop.Access.Dao
Imports MySql.Data.MySqlClient

Public Class AccessDB
    Implements IDatabase
    ''' <summary>
    ''' The only shared state; every method reads DatabaseLocation from it at call time rather than
    ''' caching the path here.
    ''' </summary>
    Dim _XmlDB As XMLDBNEW
    Private _dbSchema As DataTable
    ''' <summary>
    ''' ProgID handed to CreateObject by every DAO method; because the engine is bound late, a
    ''' missing registration shows up as an exception at that call, not when the class loads.
    ''' </summary>
    Private Shared EngineName As String = "DAO.DBEngine.120"

    ''' <summary>
    ''' Creates a database at a fixed path through an early-bound DBEngine, then runs a CREATE TABLE
    ''' command; the first step's errors go to the console and wait for input, while an open failure
    ''' in the second step is not caught.
    ''' </summary>
    Sub TestDao()
        Try
            Dim engine As New DBEngine
            Dim db As Database
            db = engine.CreateDatabase("C:\Test\NewDatabase.ACCDB",
                    ";LANGID=0x0409;CP=1252;COUNTRY=0", DatabaseTypeEnum.dbVersion120)
            db.Close()

        Catch ex As Exception
            Console.Write(ex.Message)
            Console.ReadLine()
        End Try

        'Creating an Access table
        Using con As New MySqlConnection("Provider=Microsoft.ACE.OLEDB.12.0; " &
                                         " Data Source=C:\Test\NewDatabase.ACCDB;Persist Security Info=False;")
            Using cmd As New MySqlCommand("CREATE TABLE persons ( AutoId int identity ,Id int NOT NULL,Name NVarchar(50),BirthDate datetime,IdCountry int,CONSTRAINT [pk_AutoId] PRIMARY KEY (AutoId)) ", con)
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    Console.Write(ex.Message)
                    Console.ReadKey()
                End Try
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Rejecting Nothing here guarantees that every later _XmlDB.DatabaseLocation read has an
    ''' object behind it.
    ''' </summary>
    Sub New(xml As XMLDBNEW)
        If xml Is Nothing Then
            Throw New ArgumentNullException("xml")
        End If
        _XmlDB = xml
    End Sub

    Private ReadOnly Property ConnectionString As String
        Get
            ' The path is appended verbatim after Data Source=, so the string follows any change
            ' to DatabaseLocation made between calls.
            Return "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info=False;Data Source=" & _XmlDB.DatabaseLocation
        End Get
    End Property

    ''' <summary>
    ''' Opens and immediately closes a connection as a reachability probe; any exception, including
    ''' a bad path, becomes False and its message is dropped.
    ''' </summary>
    Public Function Connect() As Boolean Implements IDatabase.Connect
        Try
            Dim conn As New MySqlConnection(ConnectionString)
            conn.Open()
            conn.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The adapter opens and closes the connection itself during Fill, so the returned table holds
    ''' no link to the connection once both Using blocks end.
    ''' </summary>
    Public Function GetDataTable(sql As String) As DataTable
        Using conn As New MySqlConnection(ConnectionString)
            Using cmd As New MySqlDataAdapter(sql, conn)
                Dim dt As New DataTable
                cmd.Fill(dt)
                Return dt
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query yields no rows; the
    ''' Using blocks dispose the connection even though Return leaves from inside them.
    ''' </summary>
    Public Function GetSQLValue(sql As String) As Object Implements IDatabase.GetSQLValue
        Using conn As New MySqlConnection(ConnectionString)
            Using cmd As New MySqlCommand(sql, conn)
                conn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub FillDataTable(dt As DataTable, sql As String) Implements IDatabase.FillDataTable
        Try
            ' The adapter is given the connection string rather than a connection, so it creates,
            ' opens and closes its own for the Fill.
            Dim da As New MySqlDataAdapter(sql, ConnectionString)
            da.Fill(dt)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' The caller owns conn: it is opened here only when Closed, and it stays open after the reader
    ''' is done, so the caller must close it.
    ''' </summary>
    Public Function GetDataReader(sql As String, conn As IDbConnection) As IDataReader Implements IDatabase.GetDataReader
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If
        Dim cmd As New MySqlCommand(sql, conn)
        Return cmd.ExecuteReader()
    End Function

    ''' <summary>
    ''' Returns a command with no connection; the ExecuteNonQuery and ExecuteQuery overloads attach
    ''' one before running it.
    ''' </summary>
    Public Function GetCommand() As IDbCommand Implements IDatabase.GetCommand
        Return New MySqlCommand
    End Function

    Public Function GetParameter(name As String, val As Object) As IDataParameter Implements IDatabase.GetParameter
        ' GetParamName turns every name into "?", so parameters bind by position and must be added
        ' in the order their placeholders appear in the SQL.
        Return New OleDbParameter(GetParamName(name), val)
    End Function

    Public Function GetDbConnection() As IDbConnection Implements IDatabase.GetDbConnection
        Return New MySqlConnection(ConnectionString)
    End Function

    ''' <summary>
    ''' Each command is assigned only when its text is non-blank; VB's Trim returns "" for Nothing,
    ''' so a Nothing argument counts as blank. Commands carry no parameters, so insert, update and
    ''' delete text must hold their own values.
    ''' </summary>
    Public Function GetDataAdapter(conn As IDbConnection, selectCommand As String, insertCommand As String, updateCommand As String, deleteCommand As String, tableName As String) As IDataAdapter Implements IDatabase.GetDataAdapter
        Dim da As New MySqlDataAdapter
        If Trim(selectCommand) <> "" Then
            da.SelectCommand = New MySqlCommand(selectCommand, conn)
        End If
        If Trim(insertCommand) <> "" Then
            da.InsertCommand = New MySqlCommand(insertCommand, conn)
        End If
        If Trim(updateCommand) <> "" Then
            da.UpdateCommand = New MySqlCommand(updateCommand, conn)
        End If
        If Trim(deleteCommand) <> "" Then
            da.DeleteCommand = New MySqlCommand(deleteCommand, conn)
        End If
        ' Maps the adapter's default source table name to tableName, so Fill into a DataSet puts
        ' the rows in that named table.
        da.TableMappings.Add("Table", tableName)
        Return da
    End Function

    ''' <summary>
    ''' The command builder derives insert, update and delete from the select, which therefore has
    ''' to return a key column; OverwriteChanges makes update and delete match on the key only, so a
    ''' later writer overwrites without a concurrency failure.
    ''' </summary>
    Public Function BuildDataAdapter(conn As IDbConnection, selectCommand As String, dsTable As String) As IDataAdapter Implements IDatabase.BuildDataAdapter
        Dim da As New MySqlDataAdapter()
        da.SelectCommand = New MySqlCommand(selectCommand, conn)
        Dim cb As New MySqlCommandBuilder(da)
        cb.ConflictOption = ConflictOption.OverwriteChanges
        ' True makes the generated parameters take the column names.
        da.InsertCommand = cb.GetInsertCommand(True)
        da.UpdateCommand = cb.GetUpdateCommand()
        da.DeleteCommand = cb.GetDeleteCommand()
        da.TableMappings.Add("Table", dsTable)

        Return da
    End Function

    ''' <summary>
    ''' Always reports "ACCDB"; the setter discards any value.
    ''' </summary>
    Public Property ConnectionType As String Implements IDatabase.ConnectionType
        Get
            Return "ACCDB"
        End Get
        Set(value As String)
        End Set
    End Property


    Public Function GetDBSize() As String Implements IDatabase.GetDBSize
        Dim strDBSize As String = ""

        Try
            If IO.File.Exists(_XmlDB.DatabaseLocation) Then
                Dim dbFile As New IO.FileInfo(_XmlDB.DatabaseLocation)
                ' Bytes are divided by 1024 twice and rounded to two places, e.g. 3,670,016 bytes
                ' gives 3.5 and the text "3.5 MB"; CStr uses the current culture's decimal
                ' separator.
                strDBSize = CStr(Math.Round(dbFile.Length / 1024 / 1024, 2)) & " MB"
            End If

        Catch ex As Exception

        End Try

        ' A missing file or any error while reading it leaves the result as an empty string.
        Return strDBSize
    End Function

    ''' <summary>
    ''' Names match case-insensitively, and an existing index with that name makes the call a no-op
    ''' even when its columns differ from colName.
    ''' </summary>
    Sub AddIndex(indexName As String, colName As String, tbl As String, primaryKey As Boolean) Implements IDatabase.AddIndex
        Dim objWrk As DAO.Workspace = Nothing
        Dim objDB As DAO.Database = Nothing

        Try
            objWrk = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
            ' The second argument opens the file exclusively, so this fails while any other
            ' connection holds it.
            objDB = objWrk.OpenDatabase(_XmlDB.DatabaseLocation, True)
            Dim objTbl As DAO.TableDef = objDB.TableDefs(tbl)
            Dim objIndex As DAO.Index = Nothing
            Dim exists As Boolean
            For Each objIndex In objTbl.Indexes
                If UCase(objIndex.Name) = UCase(indexName) Then
                    exists = True
                    Exit For
                End If
            Next
            If exists = False Then
                objIndex = objTbl.CreateIndex(indexName)

                ' colName is split on commas with no trimming, so "A,B" yields two index fields
                ' but "A, B" yields " B" with a leading space; each CreateField only names a
                ' column and must match an existing one.
                For Each _colName In colName.Split(",")
                    objIndex.Fields.Append(objTbl.CreateField(_colName))
                Next
                If primaryKey Then
                    objIndex.Primary = True
                End If
                objTbl.Indexes.Append(objIndex)
            End If
        Catch ex As Exception
            ' The Finally below still closes the database before the workspace whether or not this
            ' rethrow runs.
            Throw
        Finally
            If objDB IsNot Nothing Then
                objDB.Close()
            End If
            If objWrk IsNot Nothing Then
                objWrk.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' A missing index is a silent no-op, but a missing table makes TableDefs(tbl) throw, and that
    ''' is rethrown.
    ''' </summary>
    Sub DeleteIndex(indexName As String, tbl As String) Implements IDatabase.DeleteIndex
        Dim objWrk As DAO.Workspace = Nothing
        Dim objDB As DAO.Database = Nothing
        Try
            objWrk = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
            objDB = objWrk.OpenDatabase(_XmlDB.DatabaseLocation, True)
            Dim objTbl As DAO.TableDef = objDB.TableDefs(tbl)
            Dim objIndex As DAO.Index
            For Each objIndex In objTbl.Indexes
                If UCase(objIndex.Name) = UCase(indexName) Then
                    ' Deletes by the stored name, and Exit For stops the enumeration right after
                    ' the collection is modified.
                    objTbl.Indexes.Delete(objIndex.Name)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            If objDB IsNot Nothing Then
                objDB.Close()
            End If
            If objWrk IsNot Nothing Then
                objWrk.Close()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Writes an empty database at an explicit path and closes it at once; DAO raises an error if
    ''' the file already exists.
    ''' </summary>
    Shared Sub CreateDatabase(dbPath As String)
        Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        objWrk.CreateDatabase(dbPath, ";LANGID=0x0409;CP=1252;COUNTRY=0").Close()
        objWrk.Close()
    End Sub


    Sub CreateRelation(Name As String, ParentTable As String, ChildTable As String, ParentField As String, ChildField As String) Implements IDatabase.CreateRelation
        Dim wrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        ' Opened before the Try, so an open failure propagates without reaching the cleanup below.
        Dim db As DAO.Database = wrk.OpenDatabase(_XmlDB.DatabaseLocation, True)

        Try
            Dim rel As DAO.Relation
            Dim fld As DAO.Field
            Dim exists As Boolean

            'Check if it exists
            Try
                ' The lookup throws when the relation is absent, and that exception is the only
                ' existence test.
                rel = db.Relations(Name)
                exists = True
            Catch ex As Exception
                exists = False
            End Try

            If exists = False Then
                ' The relation links ParentField in ParentTable to ChildField in ChildTable
                ' through ForeignName; its field must be appended before the relation is.
                rel = db.CreateRelation(Name, ParentTable, ChildTable)
                fld = rel.CreateField(ParentField)
                fld.ForeignName = ChildField
                rel.Fields.Append(fld)
                db.Relations.Append(rel)
            End If
        Catch ex As Exception
            Try
                ' Tries to remove a relation left partly appended under Name, ignoring any error
                ' from the removal, then rethrows the original exception.
                db.Relations.Delete(Name)
            Catch ex2 As Exception
            End Try
            Throw
        Finally
            db.Close()
            wrk.Close()
        End Try

    End Sub

    Sub CreateTable(tblName As String) Implements IDatabase.CreateTable
        CreateTable(_XmlDB.DatabaseLocation, tblName)
    End Sub

    Sub CreateTableWithGuidPrimaryKey(tblName As String, Optional primaryKeyName As String = "Id")

    End Sub

    ''' <summary>
    ''' Same flow as CreateTable below, but the key column ID is a required 50-character text field
    ''' rather than a long integer.
    ''' </summary>
    Public Sub CreateNewTable(tblName As String)
        Dim dbPath As String = _XmlDB.DatabaseLocation
        Try
            Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
            Dim objDB As DAO.Database = objWrk.OpenDatabase(dbPath, True)

            Try
                Dim objTable As DAO.TableDef = Nothing
                Try
                    ' A missing table makes the lookup throw, leaving objTable Nothing, which
                    ' selects the create branch.
                    objTable = objDB.TableDefs(tblName)
                Catch ex As Exception
                End Try
                If objTable Is Nothing Then
                    objTable = objDB.CreateTableDef(tblName)
                    Dim field As DAO.Field = Nothing
                    'Create working fields 
                    field = objTable.CreateField("ID", DAO.DataTypeEnum.dbText, 50)
                    field.Required = True
                    objTable.Fields.Append(field)
                    'Create Index 
                    Dim objIndex As DAO.Index = objTable.CreateIndex("PrimaryKey")
                    ' CreateField here only names the key column for the index; it must match the
                    ' ID field appended above.
                    objIndex.Fields.Append(objTable.CreateField("ID"))
                    'Set this index as the primary index 
                    objIndex.Primary = True
                    'Add the PrimaryKey Index to the index collection for this 
                    '"Table" object 
                    objTable.Indexes.Append(objIndex)
                    ' Append the table under the database reference 
                    objDB.TableDefs.Append(objTable)
                End If
            Catch ex As Exception
                MsgBox(ex.Message + vbCrLf + If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ""), MsgBoxStyle.OkOnly, "")
                Throw
            Finally
                ' The exclusive handle is closed before AddField runs, because AddField reopens
                ' the same file exclusively.
                objDB.Close()
                objWrk.Close()
            End Try

            ' These run even when the table already existed, and AddField skips a column that is
            ' already present, so repeat calls leave the table as it was.
            AddField("ModifiedOn", tblName, ColType.Date, False, 0, False, False, False)
            AddField("ModifiedBy", tblName, ColType.VarChar, False, 50, False, False, False)

        Catch ex As Exception
            ' Every failure ends here with the same exclusivity message whatever its cause and is
            ' swallowed, so an inner failure shows two message boxes and the caller sees no
            ' exception.
            MsgBox("Database needs to be opened Exclusively ", MsgBoxStyle.OkOnly, "DB Error ")
        End Try
    End Sub


    ''' <summary>
    ''' Creates a table whose primary key is a long-integer ID, skipping creation when the name
    ''' already exists, then adds ModifiedOn and ModifiedBy.
    ''' </summary>
    Sub CreateTable(dbPath As String, tblName As String)
        Try
            Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
            Dim objDB As DAO.Database = objWrk.OpenDatabase(dbPath, True)
            Try
                Dim objTable As DAO.TableDef = Nothing
                Try
                    objTable = objDB.TableDefs(tblName)
                Catch ex As Exception
                End Try
                If objTable Is Nothing Then
                    objTable = objDB.CreateTableDef(tblName)
                    Dim field As DAO.Field = Nothing
                    'Create working fields 
                    field = objTable.CreateField("ID", DAO.DataTypeEnum.dbLong)
                    field.Required = False
                    field.Attributes = 16
                    objTable.Fields.Append(field)
                    'Create Index 
                    Dim objIndex As DAO.Index = objTable.CreateIndex("PrimaryKey")
                    objIndex.Fields.Append(objTable.CreateField("ID"))
                    'Set this index as the primary index 
                    objIndex.Primary = True
                    'Add the PrimaryKey Index to the index collection for this "Table" object 
                    objTable.Indexes.Append(objIndex)
                    ' Append the table under the database reference 
                    objDB.TableDefs.Append(objTable)
                End If
            Catch ex As Exception
                MsgBox(ex.Message + vbCrLf + If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ""), MsgBoxStyle.OkOnly, "")
                Throw
            Finally
                objDB.Close()
                objWrk.Close()
            End Try

            AddField("ModifiedOn", tblName, ColType.Date, False, 0, False, False, False)
            AddField("ModifiedBy", tblName, ColType.VarChar, False, 50, False, False, False)

        Catch ex As Exception
            MsgBox("Database needs to be opened Exclusively ", MsgBoxStyle.OkOnly, "DB Error ")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the configured database path.
    ''' </summary>
    Sub AddField(colName As String, tblName As String, vcolType As ColType, isFixed As Boolean, size As Integer, Required As Boolean, Indexed As Boolean, IsUnique As Boolean) Implements IDatabase.AddField
        AddField(_XmlDB.DatabaseLocation, colName, tblName, vcolType, isFixed, size, Required, Indexed, IsUnique)
    End Sub

    ''' <summary>
    ''' Short form: not fixed, optional, unindexed and non-unique.
    ''' </summary>
    Sub AddField(colName As String, tblName As String, vcolType As ColType, size As Integer) Implements IDatabase.AddField
        AddField(_XmlDB.DatabaseLocation, colName, tblName, vcolType, False, size, False, False, False)
    End Sub

    Sub DeleteField(colName As String, tblName As String) Implements IDatabase.DeleteField
        DeleteField(_XmlDB.DatabaseLocation, colName, tblName)
    End Sub

    ''' <summary>
    ''' Returns the column's DAO Size, or 0 when the table or the column lookup throws; a failure to
    ''' open the file is not caught.
    ''' </summary>
    Public Function GetFieldSize(colName As String, tblName As String) As Integer

        Dim retSize As Integer = 0

        Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        Dim objDB As DAO.Database = objWrk.OpenDatabase(_XmlDB.DatabaseLocation, True)

        Dim objTable As DAO.TableDef = Nothing
        Try
            objTable = objDB.TableDefs(tblName)
        Catch ex As Exception

        End Try
        If objTable IsNot Nothing Then
            Dim objField As DAO.Field = Nothing

            Try

                objField = objTable.Fields(colName)
                If objField IsNot Nothing Then
                    retSize = objField.Size
                Else
                    retSize = 0
                End If

            Catch ex As Exception

            End Try

        End If

        objDB.Close()
        objWrk.Close()

        Return retSize
    End Function

    ''' <summary>
    ''' Adds one column when the table exists and the column does not; an existing column of that
    ''' name is left unchanged, whatever its type.
    ''' </summary>
    Sub AddField(dbPath As String, colName As String, tblName As String, vcolType As ColType, isFixed As Boolean, size As Integer, Required As Boolean, Indexed As Boolean, IsUnique As Boolean)

        Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        Dim objDB As DAO.Database = objWrk.OpenDatabase(dbPath, True)
        Try

        Dim dt As DAO.DataTypeEnum

        Select Case vcolType
            Case ColType.VarChar : dt = DAO.DataTypeEnum.dbText
            Case ColType.Currency : dt = DAO.DataTypeEnum.dbCurrency
            Case ColType.Date : dt = DAO.DataTypeEnum.dbDate
            Case ColType.GUID : dt = DAO.DataTypeEnum.dbGUID
            Case ColType.Integer : dt = DAO.DataTypeEnum.dbInteger
            Case ColType.Long : dt = DAO.DataTypeEnum.dbLong
            Case ColType.Memo : dt = DAO.DataTypeEnum.dbMemo
            ' Boolean columns are always made required, whatever the caller passed.
            Case ColType.Boolean : dt = DAO.DataTypeEnum.dbBoolean : Required = True
        End Select

        Dim objTable As DAO.TableDef = Nothing
        Try
            objTable = objDB.TableDefs(tblName)
        Catch ex As Exception

        End Try
        If objTable Is Nothing Then
            ' Only a missing table raises an error here; a missing column just selects the create
            ' branch below.
            Throw New Exception("Table Not Found")
        End If
        Dim objField As DAO.Field = Nothing
        Try
            objField = objTable.Fields(colName)

        Catch ex As Exception

        End Try

        If objField Is Nothing Then
            With objTable
                objField = objTable.CreateField(colName, dt)
                If isFixed Then
                    objField.Attributes = 1
                End If
                objField.Required = Required
                ' Text and Memo accept empty strings; a unique GUID gets a GenGUID() default so
                ' new rows receive a value, and Boolean gets a False default.
                If dt = DAO.DataTypeEnum.dbText OrElse dt = DAO.DataTypeEnum.dbMemo Then
                    objField.AllowZeroLength = True
                ElseIf dt = DAO.DataTypeEnum.dbGUID AndAlso IsUnique Then
                    objField.Required = True
                    objField.DefaultValue = "GenGUID()"
                ElseIf dt = DAO.DataTypeEnum.dbBoolean Then
                    objField.Required = True
                    objField.DefaultValue = "False"
                End If

                ' 0 keeps DAO's default size, which is how Date columns are added, e.g. ModifiedOn
                ' is passed size 0.
                If size > 0 Then
                    objField.Size = size
                End If
                .Fields.Append(objField)
            End With

            If Indexed Then

                ' The index takes the column's name, which is what DeleteField looks up when it
                ' drops a column's index.
                Dim objIndex As DAO.Index = objTable.CreateIndex(colName)
                objIndex.Fields.Append(objTable.CreateField(colName))
                objIndex.Unique = IsUnique
                objTable.Indexes.Append(objIndex)

            End If

        End If

        Finally
        objDB.Close()
        objWrk.Close()
        End Try

    End Sub

    ''' <summary>
    ''' A missing table throws, a missing column is a silent no-op, and the database is closed in
    ''' the Finally either way.
    ''' </summary>
    Sub DeleteField(dbPath As String, colName As String, tblName As String)

        Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        Dim objDB As DAO.Database = objWrk.OpenDatabase(dbPath, True)
        Try
        Dim objTable As DAO.TableDef = Nothing
        Try
            objTable = objDB.TableDefs(tblName)
        Catch ex As Exception
        End Try

        If objTable Is Nothing Then
            Throw New Exception("Table Not Found")
        End If

        Dim objField As DAO.Field = Nothing
        Try
            objField = objTable.Fields(colName)
        Catch ex As Exception
        End Try
        If objField IsNot Nothing Then
            Dim objIndex As DAO.Index = Nothing
            Try
                ' Looks up an index named after the column, matching the naming AddField uses for
                ' indexed columns.
                objIndex = objTable.Indexes(colName)
            Catch ex As Exception
            End Try

            If objIndex IsNot Nothing Then
                objTable.Indexes.Delete(objIndex.Name)
            End If

            Try
                ' Errors deleting the column are ignored. An index of the same name has already
                ' been dropped above.
                objTable.Fields.Delete(colName)
            Catch ex As Exception
            End Try
        End If

        Finally
        objDB.Close()
        objWrk.Close()
        End Try

    End Sub

    ''' <summary>
    ''' TablesExists opens and closes the file once before this reopens it exclusively; a table that
    ''' is not found makes the call a silent no-op.
    ''' </summary>
    Sub DeleteTable(tblName As String)
        If TablesExists(tblName) Then
            Try
                Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)

                Dim objDB As DAO.Database = objWrk.OpenDatabase(_XmlDB.DatabaseLocation, True)
                Try
                    objDB.TableDefs.Delete(tblName)
                Catch ex As Exception
                    MsgBox(ex.Message + vbCrLf + If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ""), MsgBoxStyle.OkOnly, "")
                    Throw
                Finally
                    objDB.Close()
                    objWrk.Close()
                End Try


            Catch ex As Exception
                ' As in CreateTable, any failure shows this message after the inner one and is
                ' swallowed.
                MsgBox("Database needs to be opened Exclusively ", MsgBoxStyle.OkOnly, "DB Error ")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the affected row count; the connection is closed in the Finally even when the
    ''' command throws.
    ''' </summary>
    Public Function ExecuteNonQuery(qry As String) As Integer Implements IDatabase.ExecuteNonQuery
        Dim conn As New MySqlConnection()
        Dim retVal As Integer = 0
        conn.ConnectionString = ConnectionString
        Try
            conn.Open()
            retVal = New MySqlCommand(qry, conn).ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            conn.Close()
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' With conn Nothing the method opens its own connection and closes it afterwards; a supplied
    ''' conn must already be open and is left open. The command's existing Connection is always
    ''' replaced.
    ''' </summary>
    Public Function ExecuteNonQuery(cmd As IDbCommand, conn As IDbConnection) As Integer Implements IDatabase.ExecuteNonQuery
        Dim connectionWasUsed As Boolean = False
        If conn Is Nothing Then
            conn = New MySqlConnection
            conn.ConnectionString = ConnectionString
            conn.Open()
            connectionWasUsed = True
        End If
        Dim i As Integer = 0
        cmd.Connection = conn
        Try
            i = cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
            If connectionWasUsed Then
                conn.Close()
            End If
        End Try
        Return i
    End Function


    ''' <summary>
    ''' When the method opens its own connection, the reader is created with CloseConnection, so
    ''' closing the reader also closes the connection.
    ''' </summary>
    Public Function ExecuteQuery(cmd As IDbCommand, conn As IDbConnection) As IDataReader Implements IDatabase.ExecuteQuery
        Dim connectionWasUsed As Boolean = False
        If conn Is Nothing Then
            conn = New MySqlConnection
            conn.ConnectionString = ConnectionString
            conn.Open()
            connectionWasUsed = True
        End If
        cmd.Connection = conn
        Try
            Dim reader As IDataReader = cmd.ExecuteReader(If(connectionWasUsed, CommandBehavior.CloseConnection, CommandBehavior.Default))
            ' Clearing the flag after a successful ExecuteReader stops the Finally from closing
            ' the connection under a live reader; if ExecuteReader throws, the flag stays True and
            ' the Finally closes it.
            connectionWasUsed = False
            Return reader
        Catch ex As Exception
            Throw
        Finally
            If connectionWasUsed Then
                conn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Same connection handling as the command overload, with the command built from the SQL text.
    ''' </summary>
    Public Function ExecuteQuery(str As String, conn As IDbConnection) As IDataReader Implements IDatabase.ExecuteQuery
        Dim connectionWasUsed As Boolean = False
        If conn Is Nothing Then
            conn = New MySqlConnection
            conn.ConnectionString = ConnectionString
            conn.Open()
            connectionWasUsed = True
        End If
        Dim cmd As New MySqlCommand(str, conn)
        Try
            Dim reader As IDataReader = cmd.ExecuteReader(If(connectionWasUsed, CommandBehavior.CloseConnection, CommandBehavior.Default))
            connectionWasUsed = False
            Return reader
        Catch ex As Exception
            Throw
        Finally
            If connectionWasUsed Then
                conn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' The name is ignored, and "?" marks a positional placeholder.
    ''' </summary>
    Function GetParamName(name As String) As String Implements IDatabase.GetParamName
        Return "?"
    End Function

    ''' <summary>
    ''' Returns the literal text True or False for embedding in SQL.
    ''' </summary>
    Function GetBool(val As Boolean) As String Implements IDatabase.GetBool
        Dim retVal As String
        If val Then
            retVal = "True"
        Else
            retVal = "False"
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Builds the right-hand side of a GUID comparison: with "=" and a value g it returns " = {guid
    ''' {g}}", while Nothing or DBNull with "=" gives " is null" and with "&lt;&gt;" gives " is not
    ''' null". Any other operator returns the bare literal, or "" for a null value; opr is trimmed,
    ''' so " = " works.
    ''' </summary>
    Function GUIDToQry(guid As Object, opr As String) As String Implements IDatabase.GUIDToQry
        Dim retVal As String
        If guid Is Nothing Then
            If Trim(opr) = "=" Then
                retVal = " is null"
            ElseIf Trim(opr) = "<>" Then
                retVal = " is not null"
            Else
                retVal = ""
            End If
        Else
            If Not IsDBNull(guid) Then
                If Trim(opr) = "=" Then
                    retVal = " = {guid {" & guid.ToString & "}}"
                ElseIf Trim(opr) = "<>" Then
                    retVal = " <> {guid {" & guid.ToString & "}}"
                Else
                    retVal = "{guid {" & guid.ToString & "}}"
                End If
            Else
                If Trim(opr) = "=" Then
                    retVal = " is null"
                ElseIf Trim(opr) = "<>" Then
                    retVal = " is not null"
                Else
                    retVal = ""
                End If
            End If
        End If
        Return retVal
    End Function

    Public Function GetConnectionString() As String Implements IDatabase.GetConnectionString
        Return ConnectionString
    End Function

    ''' <summary>
    ''' Writes an empty database at the configured path, with the same behavior as the shared
    ''' overload.
    ''' </summary>
    Public Sub CreateDatabase() Implements IDatabase.CreateDatabase
        Dim objWrk As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        objWrk.CreateDatabase(_XmlDB.DatabaseLocation, ";LANGID=0x0409;CP=1252;COUNTRY=0").Close()
        objWrk.Close()
    End Sub

    Public Function SqlFormatDateMMdd(field As String) As String Implements IDatabase.SqlFormatDateMMdd
        ' Inside Access format, mm stands for the month, so the result is a four-digit
        ' month-and-day string; field is inserted as a raw SQL expression.
        Return "format(" & field & ",'mmdd')"
    End Function

    Public Function SqlFormatDateyyyyMMdd(field As String) As String Implements IDatabase.SqlFormatDateyyyyMMdd
        ' Gives an eight-digit year-month-day string, so text comparison of the results follows
        ' date order.
        Return "format(" & field & ",'yyyymmdd')"
    End Function

    Function TablesExists(tblName As String) As Boolean Implements IDatabase.TablesExists
        Return TableExists(_XmlDB.DatabaseLocation, tblName)
    End Function

    ''' <summary>
    ''' Opens the file exclusively just to probe; a failed lookup gives False, while a failure to
    ''' open the file propagates because it happens before the Try.
    ''' </summary>
    Function TableExists(dbPath As String, tblName As String) As Boolean
        Dim ws As DAO.Workspace = CType(CreateObject(EngineName), DAO.DBEngine).Workspaces(0)
        Dim db As DAO.Database
        db = ws.OpenDatabase(dbPath, True)
        Dim tabledefinition As DAO.TableDef = Nothing
        Try
            Try
                tabledefinition = db.TableDefs(tblName)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Throw
        Finally
            db.Close()
            ws.Close()
        End Try

        If tabledefinition Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function


End Class
