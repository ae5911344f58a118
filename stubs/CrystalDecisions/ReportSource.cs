// Stand-in for Crystal Reports' report source interfaces (CrystalDecisions.ReportSource).
using System;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Shared;

namespace CrystalDecisions.ReportSource
{
    public interface IReportSource
    {
        bool ShareDBLogonInfo { get; set; }
    }

    /// <summary>A factory of one report, which a report source may keep for a while.</summary>
    public interface ICachedReport : IReportSource
    {
        bool IsCacheable { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(6);
    }
}
