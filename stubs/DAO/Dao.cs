// Stand-in for DAO, the Access database engine (DAO.DBEngine.120): keeps a database's table, field, index and relation definitions, and the tables' rows, in its file (as XML).
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Runtime.InteropServices;
using System.Xml.Serialization;

namespace DAO
{
    public enum DataTypeEnum
    {
        dbBoolean,
        dbInteger,
        dbLong,
        dbCurrency,
        dbDate,
        dbText,
        dbMemo,
        dbGUID
    }

    /// <summary>The engine that CreateObject("DAO.DBEngine.120") makes.</summary>
    [ProgId("DAO.DBEngine.120")]
    public class DBEngine
    {
        public Collection<Workspace> Workspaces { get; } = new Collection<Workspace> { new Workspace() };
    }

    public class Workspace
    {
        /// <summary>Reads the definitions kept in the file at name (opened alone or shared alike).</summary>
        public Database OpenDatabase(string name, bool exclusive)
        {
            Database db;
            using (var stream = File.OpenRead(name))
                db = (Database)new XmlSerializer(typeof(Database)).Deserialize(stream);
            db.Name = name;
            return db;
        }

        /// <summary>Makes a new, empty database file; an existing file is not overwritten.</summary>
        public Database CreateDatabase(string name, string locale)
        {
            return Database.Create<Database>(name);
        }

        public void Close()
        {
        }
    }

    public class Database
    {
        [XmlIgnore]
        public string Name { get; set; }

        public Named<TableDef> TableDefs { get; } = new Named<TableDef>();
        public Named<Relation> Relations { get; } = new Named<Relation>();

        internal static T Create<T>(string name) where T : Database, new()
        {
            if (File.Exists(name))
                throw new IOException("Database already exists: " + name);
            var db = new T { Name = name };
            db.Close();
            return db;
        }

        public TableDef CreateTableDef(string name)
        {
            return new TableDef { Name = name };
        }

        public Relation CreateRelation(string name, string table, string foreignTable)
        {
            return new Relation { Name = name, Table = table, ForeignTable = foreignTable };
        }

        /// <summary>Writes the definitions back to the file.</summary>
        public void Close()
        {
            using (var stream = File.Create(Name))
                new XmlSerializer(GetType()).Serialize(stream, this);
        }
    }

    public interface INamed
    {
        string Name { get; }
    }

    /// <summary>A DAO collection: items by position or by name (not case-sensitive; a missing name throws).</summary>
    public class Named<T> : KeyedCollection<string, T> where T : INamed
    {
        public Named() : base(StringComparer.OrdinalIgnoreCase)
        {
        }

        protected override string GetKeyForItem(T item)
        {
            return item.Name;
        }

        public void Append(T item)
        {
            Add(item);
        }

        public void Delete(string name)
        {
            if (!Remove(name))
                throw new ArgumentException("Item not found in this collection: " + name);
        }
    }

    public class TableDef : INamed
    {
        public string Name { get; set; }
        public Named<Field> Fields { get; } = new Named<Field>();
        public Named<Index> Indexes { get; } = new Named<Index>();
        /// <summary>The rows written through the OLE DB side (OleDb.cs).</summary>
        public List<Row> Rows { get; } = new List<Row>();

        public Field CreateField(string name, DataTypeEnum type = DataTypeEnum.dbText, int size = 0)
        {
            return new Field { Name = name, Type = type, Size = size };
        }

        public Index CreateIndex(string name)
        {
            return new Index { Name = name };
        }
    }

    public class Row
    {
        /// <summary>The row's values in field order (Nothing for a null).</summary>
        [XmlElement("Value", IsNullable = true)]
        public object[] Values { get; set; }
    }

    public class Field : INamed
    {
        public string Name { get; set; }
        public DataTypeEnum Type { get; set; }
        public int Size { get; set; }
        public bool Required { get; set; }
        public bool AllowZeroLength { get; set; }
        public string DefaultValue { get; set; }
        public int Attributes { get; set; }
        public string ForeignName { get; set; }
    }

    public class Index : INamed
    {
        public string Name { get; set; }
        public Named<Field> Fields { get; } = new Named<Field>();
        public bool Primary { get; set; }
        public bool Unique { get; set; }
    }

    public class Relation : INamed
    {
        public string Name { get; set; }
        public string Table { get; set; }
        public string ForeignTable { get; set; }
        public Named<Field> Fields { get; } = new Named<Field>();

        public Field CreateField(string name)
        {
            return new Field { Name = name };
        }
    }
}

namespace Microsoft.Office.Interop.Access.Dao
{
    public enum DatabaseTypeEnum
    {
        dbVersion120
    }

    [System.Xml.Serialization.XmlRoot("Database"), System.Xml.Serialization.XmlType("AccessDatabase")]
    public class Database : global::DAO.Database
    {
    }

    /// <summary>The Access engine's own entry point: makes a database file of the format asked for.</summary>
    public class DBEngine : global::DAO.DBEngine
    {
        public Database CreateDatabase(string name, string locale, DatabaseTypeEnum option)
        {
            return Database.Create<Database>(name);
        }
    }
}
