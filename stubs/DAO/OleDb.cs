// Stand-in for System.Data.OleDb's connection, data adapter and command builder on an Access file (Mono's OleDb is not implemented): global types, which Visual Basic finds before the imported System.Data.OleDb ones; the rows go into the file that the DAO stand-in keeps.
using System;
using System.Data;
using System.Linq;
using System.Text.RegularExpressions;

/// <summary>A connection to the Access file that the connection string's Data Source names.</summary>
public class OleDbConnection : IDisposable
{
    public OleDbConnection(string connectionString)
    {
        ConnectionString = connectionString;
    }

    public string ConnectionString { get; }

    /// <summary>Reads the file, which must be a database the engine made.</summary>
    public void Open()
    {
        Database();
    }

    internal DAO.Database Database()
    {
        return new DAO.Workspace().OpenDatabase(Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups[1].Value, false);
    }

    public void Close()
    {
    }

    public void Dispose()
    {
    }

    /// <summary>Where System.Data.OleDb's own commands are handed this connection (frmImportFromAccess).</summary>
    public static implicit operator System.Data.OleDb.OleDbConnection(OleDbConnection connection)
    {
        return new System.Data.OleDb.OleDbConnection(connection.ConnectionString);
    }
}

/// <summary>Fills from, and writes the added rows to, the table that the select names after From.</summary>
public class OleDbDataAdapter : IDisposable
{
    readonly OleDbConnection connection;
    readonly string table;
    internal bool CanInsert;

    public OleDbDataAdapter(string selectCommandText, OleDbConnection selectConnection)
    {
        connection = selectConnection;
        table = Regex.Match(selectCommandText, @"\bFrom\s+\[?(\w+)", RegexOptions.IgnoreCase).Groups[1].Value;
    }

    /// <summary>The table's fields as columns of their types, and the rows the file holds.</summary>
    public int Fill(DataSet dataSet, string srcTable)
    {
        var def = connection.Database().TableDefs[table];
        var target = dataSet.Tables.Contains(srcTable) ? dataSet.Tables[srcTable] : dataSet.Tables.Add(srcTable);
        foreach (var field in def.Fields)
            target.Columns.Add(field.Name, TypeOf(field.Type));
        foreach (var row in def.Rows)
            target.Rows.Add(row.Values.Select(v => v ?? DBNull.Value).ToArray());
        target.AcceptChanges();
        return def.Rows.Count;
    }

    /// <summary>Appends the added rows to the file, as the insert that the command builder makes.
    /// A row whose primary key the table already holds is refused, as the engine refuses it.</summary>
    public int Update(DataTable dataTable)
    {
        var added = dataTable.Rows.Cast<DataRow>().Where(r => r.RowState == DataRowState.Added).ToList();
        if (added.Count > 0 && !CanInsert)
            throw new InvalidOperationException("Update requires a valid InsertCommand when passed DataRow collection with new rows.");
        var db = connection.Database();
        var def = db.TableDefs[table];
        var key = def.Indexes.Where(i => i.Primary).SelectMany(i => i.Fields).Select(f => def.Fields.IndexOf(def.Fields[f.Name])).ToList();
        try
        {
            foreach (var row in added)
            {
                var values = def.Fields.Select(f => row[f.Name] is DBNull ? null : row[f.Name]).ToArray();
                if (key.Count > 0 && def.Rows.Any(r => key.All(k => Equals(r.Values[k], values[k]))))
                    throw new InvalidOperationException("The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.");
                def.Rows.Add(new DAO.Row { Values = values });
                row.AcceptChanges();
            }
        }
        finally
        {
            db.Close();
        }
        return added.Count;
    }

    static Type TypeOf(DAO.DataTypeEnum type)
    {
        switch (type)
        {
            case DAO.DataTypeEnum.dbBoolean: return typeof(bool);
            case DAO.DataTypeEnum.dbInteger: return typeof(short);
            case DAO.DataTypeEnum.dbLong: return typeof(int);
            case DAO.DataTypeEnum.dbCurrency: return typeof(decimal);
            case DAO.DataTypeEnum.dbDate: return typeof(DateTime);
            case DAO.DataTypeEnum.dbGUID: return typeof(Guid);
            default: return typeof(string);
        }
    }

    public void Dispose()
    {
    }
}

/// <summary>Gives its adapter the insert for the added rows.</summary>
public class OleDbCommandBuilder
{
    public OleDbCommandBuilder(OleDbDataAdapter adapter)
    {
        adapter.CanInsert = true;
    }
}
