using System.Collections.Generic;
using DordaNia.Reports.Utils;

namespace DordaNia.Reports.GenericReports.Models
{
    public class ReportTable
    {
        public string TableName { get; set; }

        public string ReportTitle { get; set; }
        // List of headers in the table
        public IList<string> Headers { get; set; } = new List<string>();

        // For the sake of simplicity let us go with a columns based data structure for the rows
        public IList<ReportRow> Rows { get; set; } = new List<ReportRow>();
    }

    /// <summary>
    /// One row of the table; column i lines up with Headers[i].
    /// </summary>
    public sealed class ReportRow
    {
        //  Eventhough we are using the data as a list of rows and columns
        //  I think it is better to have a row class that can contain a list of column objects
        public IList<ReportColumn> Columns { get; set; } = new List<ReportColumn>();
    }

    /// <summary>
    /// A single cell: the raw value plus the type that selects its number format.
    /// </summary>
    public sealed class ReportColumn
    {
        public object ColumnValue { get; set; }
        public ReportColumnValueType ValueType { get; set; }

        /// <summary>
        /// The map is keyed by the value's string form, so 1 and "1" hit the same entry; unmapped
        /// values and a null map keep the raw value. The type string is converted to the enum
        /// member named by its StringValue attribute.
        /// </summary>
        public static ReportColumn ParseSavedColumn(object value, string columnType, IDictionary<string, string> valueMap = null)
        {
            var r = new ReportColumn
            {
                ValueType = columnType.StringToEnum<ReportColumnValueType>(),
            };

            if (valueMap != null && valueMap.ContainsKey($"{value}"))
            {
                r.ColumnValue = valueMap[$"{value}"];
            }
            else
            {
                r.ColumnValue = value;
            }

            return r;
        }

        public override string ToString()
        {
            return $"{ColumnValue} - [{ValueType}]";
        }
    }
}
