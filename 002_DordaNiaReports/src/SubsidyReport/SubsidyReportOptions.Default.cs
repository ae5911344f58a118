/*
 * Supplies one shared SubsidyReportOptions instance built with the parameterless constructor.
 */
using MigraDoc.Rendering;

namespace DordaNia.Reports.SubsidyReport
{
    public partial class SubsidyReportOptions
    {
        public static readonly SubsidyReportOptions Default = new SubsidyReportOptions();
    }
}
