// Stand-in for Crystal Reports' report engine (CrystalDecisions.CrystalReports.Engine): keeps what the code sets.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>A report: its data source, formula fields, sections and objects, and its export.
    /// With no layout file to read, sections, objects and formula fields come into being when first named.</summary>
    public class ReportDocument : Component
    {
        public ReportDocument()
        {
            DataDefinition = new DataDefinition();
            ReportDefinition = new ReportDefinition();
            ExportOptions = new ExportOptions();
            PrintOptions = new PrintOptions();
        }

        public DataDefinition DataDefinition { get; }
        public ReportDefinition ReportDefinition { get; }
        public ExportOptions ExportOptions { get; }
        public PrintOptions PrintOptions { get; }

        /// <summary>The tables handed in, by name.</summary>
        internal DataSet DataSource { get; private set; } = new DataSet();

        /// <summary>Names of the tables the report prints; none named prints every table given.</summary>
        protected virtual string[] ReportTables => null;

        public void SetDataSource(DataSet dataSet)
        {
            DataSource = dataSet ?? new DataSet();
        }

        public void SetDataSource(DataTable table)
        {
            var ds = new DataSet();
            if (table != null)
                ds.Tables.Add(table.Copy());
            DataSource = ds;
        }

        /// <summary>The tables that the report shows, in the order given.</summary>
        internal IEnumerable<DataTable> Tables
        {
            get
            {
                var names = ReportTables;
                foreach (DataTable t in DataSource.Tables)
                    if (names == null || Array.IndexOf(names, t.TableName) >= 0)
                        yield return t;
            }
        }

        /// <summary>The report's title: its class name without the crt/rd prefix.</summary>
        internal string Title
        {
            get
            {
                var n = GetType().Name;
                return n.StartsWith("crt") ? n.Substring(3) : n.StartsWith("rd") ? n.Substring(2) : n;
            }
        }

        /// <summary>Writes the report's data to the disk file named in ExportOptions.</summary>
        public void Export()
        {
            var file = ((DiskFileDestinationOptions)ExportOptions.DestinationOptions).DiskFileName;
            File.WriteAllBytes(file, ReportText.Pdf(ReportText.Lines(this), PrintOptions.PaperOrientation == PaperOrientation.Landscape));
        }

        /// <summary>Nothing is cached, so there is nothing to read again.</summary>
        public void Refresh() { }

        public void Close()
        {
            DataSource = new DataSet();
        }
    }

    /// <summary>Base of the program's typed report classes.</summary>
    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get { return GetType().Name + ".rpt"; } set { } }
        public virtual bool NewGenerator { get { return true; } set { } }
        public virtual string FullResourceName { get { return GetType().FullName + ".rpt"; } set { } }
    }

    public class DataDefinition
    {
        public FormulaFieldDefinitions FormulaFields { get; } = new FormulaFieldDefinitions();
    }

    public class FormulaFieldDefinitions
    {
        private readonly List<FormulaFieldDefinition> items = new List<FormulaFieldDefinition>();

        public FormulaFieldDefinition this[string name]
        {
            get
            {
                var f = items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (f == null) items.Add(f = new FormulaFieldDefinition(name));
                return f;
            }
        }

        internal IEnumerable<FormulaFieldDefinition> Items => items;
    }

    public class FormulaFieldDefinition
    {
        public FormulaFieldDefinition(string name) { Name = name; }
        public string Name { get; }
        /// <summary>The formula; the code sets string literals such as 'Centre'.</summary>
        public string Text { get; set; } = "";

        /// <summary>The value a string literal formula gives; other formulas as written.</summary>
        internal string Value
        {
            get
            {
                var t = (Text ?? "").Trim();
                if (t.Length >= 2 && (t[0] == '\'' || t[0] == '"') && t[t.Length - 1] == t[0])
                    return t.Substring(1, t.Length - 2).Replace(new string(t[0], 2), new string(t[0], 1));
                return t;
            }
        }
    }

    public class ReportDefinition
    {
        public ReportDefinition()
        {
            Sections = new Sections(this);
        }

        public Sections Sections { get; }
        /// <summary>Every object of the report, whatever section holds it.</summary>
        public ReportObjects ReportObjects { get; } = new ReportObjects(null);
    }

    public class Sections
    {
        private readonly ReportDefinition owner;
        private readonly List<Section> items = new List<Section>();

        internal Sections(ReportDefinition owner) { this.owner = owner; }

        public Section this[string name]
        {
            get
            {
                var s = items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (s == null) items.Add(s = new Section(name, owner.ReportObjects));
                return s;
            }
        }

        /// <summary>Sections by position carry the designer's names Section1, Section2, ...</summary>
        public Section this[int index] => this["Section" + (index + 1)];
    }

    public class Section
    {
        internal Section(string name, ReportObjects all)
        {
            Name = name;
            ReportObjects = new ReportObjects(all);
        }

        public string Name { get; }
        public int Height { get; set; }
        public SectionFormat SectionFormat { get; } = new SectionFormat();
        public ReportObjects ReportObjects { get; }
    }

    public class SectionFormat
    {
        public bool EnableSuppress { get; set; }
        public bool EnableNewPageBefore { get; set; }
    }

    public class ReportObjects
    {
        private readonly ReportObjects all;
        private readonly List<ReportObject> items = new List<ReportObject>();

        internal ReportObjects(ReportObjects all) { this.all = all; }

        /// <summary>The object of that name; a section's new object is also listed report-wide.</summary>
        public ReportObject this[string name]
        {
            get
            {
                var o = items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (o != null) return o;
                o = all?.items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase)) ?? new FieldObject(name);
                items.Add(o);
                if (all != null && !all.items.Contains(o)) all.items.Add(o);
                return o;
            }
        }
    }

    public class ReportObject
    {
        public ReportObject(string name) { Name = name; }
        public string Name { get; }
        public int Left { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public ObjectFormat ObjectFormat { get; } = new ObjectFormat();
    }

    public class FieldObject : ReportObject
    {
        public FieldObject(string name) : base(name) { }
        public FieldFormat FieldFormat { get; } = new FieldFormat();
    }

    public class ObjectFormat
    {
        public bool EnableSuppress { get; set; }
    }

    public class FieldFormat
    {
        public NumericFieldFormat NumericFormat { get; } = new NumericFieldFormat();
    }

    public class NumericFieldFormat
    {
        public int DecimalPlaces { get; set; } = 2;
    }

    public class PrintOptions
    {
        public PaperOrientation PaperOrientation { get; set; } = PaperOrientation.DefaultPaperOrientation;
    }
}
