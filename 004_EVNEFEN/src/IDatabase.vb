''' <summary>
''' Puts a database engine behind ADO.NET interfaces: connections, commands, parameters, readers and
''' adapters come back as IDbConnection, IDbCommand, IDataParameter, IDataReader and IDataAdapter,
''' so calling code does not bind to one provider. Besides running queries and non-queries, it reads
''' and alters schema: creating the database, tables, fields typed by ColType, indexes and
''' relations. Several members return SQL text instead of running anything, such as parameter names,
''' Boolean values, GUID query text and date-format expressions for a field, for callers to splice
''' into query strings. A data reader obtained for a passed connection depends on that connection
''' staying open while it is read.
''' </summary>
Public Interface IDatabase
    Function Connect() As Boolean
    Property ConnectionType() As String
    Sub FillDataTable(ByVal dt As DataTable, ByVal sql As String)
    Function GetDataReader(ByVal sql As String, ByVal conn As IDbConnection) As IDataReader
    Function GetDbConnection() As IDbConnection
    Function TablesExists(ByVal tblName As String) As Boolean
    Sub CreateTable(ByVal tblName As String)
    Sub AddField(ByVal colName As String, ByVal tblName As String, ByVal colType As ColType, ByVal isFixed As Boolean, ByVal size As Integer, ByVal Required As Boolean, ByVal Indexed As Boolean, ByVal IsUnique As Boolean)
    Sub AddField(colName As String, tblName As String, vcolType As ColType, size As Integer)
    Sub AddIndex(ByVal indexName As String, ByVal colName As String, ByVal tbl As String, ByVal primaryKey As Boolean)
    Sub DeleteIndex(ByVal indexName As String, ByVal tbl As String)
    Sub DeleteField(ByVal colName As String, ByVal tblName As String)
    Function GetDBSize() As String


    Function ExecuteNonQuery(ByVal qry As String) As Integer
    Function ExecuteNonQuery(ByVal cmd As IDbCommand, ByVal conn As IDbConnection) As Integer
    Function ExecuteQuery(ByVal qry As String, ByVal conn As IDbConnection) As IDataReader
    Function ExecuteQuery(ByVal cmd As IDbCommand, ByVal conn As IDbConnection) As IDataReader
    Sub CreateRelation(ByVal Name As String, ByVal ParentTable As String, ByVal ChildTable As String, ByVal ParentField As String, ByVal ChildField As String)
    Function GetDataAdapter(ByVal conn As IDbConnection, ByVal selectCommand As String, ByVal insertCommand As String, ByVal updateCommand As String, ByVal deleteCommand As String, ByVal tableName As String) As IDataAdapter
    Function GetParamName(ByVal name As String) As String
    Function GetBool(ByVal val As Boolean) As String
    Function BuildDataAdapter(ByVal conn As IDbConnection, ByVal selectCommand As String, ByVal dsTable As String) As IDataAdapter
    Function GUIDToQry(ByVal guid As Object, ByVal opr As String) As String
    Function GetParameter(ByVal name As String, ByVal value As Object) As IDataParameter
    Function GetCommand() As IDbCommand
    Function GetConnectionString() As String
    Function GetSQLValue(ByVal sql As String) As Object
    Sub CreateDatabase()
    Function SqlFormatDateyyyyMMdd(ByVal field As String) As String
    Function SqlFormatDateMMdd(ByVal field As String) As String

End Interface
