Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    '''<summary>
    '''Adapter of one DevelopmentDataSet table over the program's MySQL connection, for the tables whose
    '''designer part holds no adapter of its own. Its commands come from the typed table's columns.
    '''</summary>
    Public Class TableAdapterBase
        Inherits Global.System.ComponentModel.Component
        
        Private ReadOnly _table As Global.System.Data.DataTable
        
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter
        
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction
        
        Protected Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me._table = table
        End Sub
        
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.MySql.Data.MySqlClient.MySqlDataAdapter()
                    TableAdapterBase.InitCommands(Me._adapter, Me._table, Me.Connection)
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.MySql.Data.MySqlClient.MySqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection()
                    Me._connection.ConnectionString = Global.EVNEFEN.My.MySettings.Default.DevelopmentConnectionString
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                For Each command As Global.MySql.Data.MySqlClient.MySqlCommand In New Global.MySql.Data.MySqlClient.MySqlCommand() {Me.Adapter.InsertCommand, Me.Adapter.DeleteCommand, Me.Adapter.UpdateCommand}
                    If (Not (command) Is Nothing) Then
                        command.Connection = value
                    End If
                Next
            End Set
        End Property
        
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                For Each command As Global.MySql.Data.MySqlClient.MySqlCommand In New Global.MySql.Data.MySqlClient.MySqlCommand() {Me.Adapter.InsertCommand, Me.Adapter.DeleteCommand, Me.Adapter.UpdateCommand}
                    If (Not (command) Is Nothing) Then
                        command.Transaction = value
                    End If
                Next
            End Set
        End Property
        
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        '''<summary>
        '''Gives the adapter its insert, update and delete commands on the table's columns, with the
        '''parameters in the order that the generated Insert, Update and Delete methods fill them: every
        '''column but ID; for update and delete ID's original value, then for every column short enough
        '''to compare a null flag and the original value (optimistic concurrency). A table without an
        '''ID column gets the insert command only.
        '''</summary>
        Friend Shared Sub InitCommands(ByVal adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter, ByVal table As Global.System.Data.DataTable, ByVal connection As Global.MySql.Data.MySqlClient.MySqlConnection)
            Dim columns As New Global.System.Collections.Generic.List(Of Global.System.Data.DataColumn)
            For Each column As Global.System.Data.DataColumn In table.Columns
                If (column.ColumnName <> "ID") Then
                    columns.Add(column)
                End If
            Next
            Dim insertCommand As New Global.MySql.Data.MySqlClient.MySqlCommand("", connection)
            Dim names As New Global.System.Collections.Generic.List(Of String)
            Dim values As New Global.System.Collections.Generic.List(Of String)
            For Each column As Global.System.Data.DataColumn In columns
                names.Add("`" & column.ColumnName & "`")
                values.Add(AddParameter(insertCommand, column.ColumnName, Global.System.Data.DataRowVersion.Current, false))
            Next
            insertCommand.CommandText = "INSERT INTO `" & table.TableName & "` (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", values) & ")"
            adapter.InsertCommand = insertCommand
            If Not table.Columns.Contains("ID") Then
                Return
            End If
            Dim updateCommand As New Global.MySql.Data.MySqlClient.MySqlCommand("", connection)
            Dim sets As New Global.System.Collections.Generic.List(Of String)
            For Each column As Global.System.Data.DataColumn In columns
                sets.Add("`" & column.ColumnName & "` = " & AddParameter(updateCommand, column.ColumnName, Global.System.Data.DataRowVersion.Current, false))
            Next
            Dim deleteCommand As New Global.MySql.Data.MySqlClient.MySqlCommand("", connection)
            For Each command As Global.MySql.Data.MySqlClient.MySqlCommand In New Global.MySql.Data.MySqlClient.MySqlCommand() {updateCommand, deleteCommand}
                Dim whereClause As String = "(`ID` = " & AddParameter(command, "ID", Global.System.Data.DataRowVersion.Original, false) & ")"
                For Each column As Global.System.Data.DataColumn In columns
                    ' Long text columns (MaxLength of a LONGTEXT) take no part in the comparison.
                    If (column.MaxLength < 65536) Then
                        whereClause = whereClause & " AND ((" & AddParameter(command, column.ColumnName, Global.System.Data.DataRowVersion.Original, true) & " = 1 AND `" & column.ColumnName & "` IS NULL) OR (`" & column.ColumnName & "` = " & AddParameter(command, column.ColumnName, Global.System.Data.DataRowVersion.Original, false) & "))"
                    End If
                Next
                command.CommandText = " WHERE (" & whereClause & ")"
            Next
            updateCommand.CommandText = "UPDATE `" & table.TableName & "` SET " & String.Join(", ", sets) & updateCommand.CommandText
            deleteCommand.CommandText = "DELETE FROM `" & table.TableName & "`" & deleteCommand.CommandText
            adapter.UpdateCommand = updateCommand
            adapter.DeleteCommand = deleteCommand
        End Sub
        
        Private Shared Function AddParameter(ByVal command As Global.MySql.Data.MySqlClient.MySqlCommand, ByVal sourceColumn As String, ByVal version As Global.System.Data.DataRowVersion, ByVal nullMapping As Boolean) As String
            Dim param As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param.ParameterName = "@p" & (command.Parameters.Count + 1)
            If nullMapping Then
                param.DbType = Global.System.Data.DbType.Int32
                param.SourceColumnNullMapping = true
            End If
            param.IsNullable = true
            param.SourceColumn = sourceColumn
            param.SourceVersion = version
            command.Parameters.Add(param)
            Return param.ParameterName
        End Function
    End Class
    
End Namespace
