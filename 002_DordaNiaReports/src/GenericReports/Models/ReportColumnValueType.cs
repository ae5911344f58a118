using DordaNia.Reports.Utils;

namespace DordaNia.Reports.GenericReports.Models
{
    /// <summary>
    /// The StringValue texts are the saved type names that ParseSavedColumn converts back into
    /// these members.
    /// </summary>
    public enum ReportColumnValueType
    {
        [StringValue("String")] String, // C# string
        [StringValue("Number")] Number, // C# int|float|double
        [StringValue("Date")] Date, // Handled as date
        [StringValue("DateTime")] DateTime, // Handled as datetime
        [StringValue("Boolean")] Boolean, // C# bool
        [StringValue("Currency")] Currency,// C# double|float
        /// <summary>
        /// Has no case in the Excel number-format switch, so its cell gets no format.
        /// </summary>
        [StringValue("ImageBase64")] ImageBase64,// C# byte[]
        /// <summary>
        /// Kept as the value its column holds, with no format of its own.
        /// </summary>
        [StringValue("ColumnHeader")] ColumnHeader,
    }
}
