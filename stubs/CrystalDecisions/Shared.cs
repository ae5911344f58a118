// Stand-in for Crystal Reports' shared types (CrystalDecisions.Shared): export and print options.
namespace CrystalDecisions.Shared
{
    public enum ExportDestinationType { NoDestination, DiskFile }

    public enum ExportFormatType { NoFormat, PortableDocFormat }

    public enum PaperOrientation { DefaultPaperOrientation, Portrait, Landscape }

    public class ExportOptions
    {
        public ExportDestinationType ExportDestinationType { get; set; }
        public ExportFormatType ExportFormatType { get; set; }
        public object DestinationOptions { get; set; }
        public object FormatOptions { get; set; }
    }

    public class DiskFileDestinationOptions
    {
        public string DiskFileName { get; set; }
    }

    /// <summary>Options of a PDF, RTF or Word export; the code sets none.</summary>
    public class PdfRtfWordFormatOptions
    {
    }

    /// <summary>What a report source is asked for; the code reads nothing of it.</summary>
    public class RequestContext
    {
    }
}
