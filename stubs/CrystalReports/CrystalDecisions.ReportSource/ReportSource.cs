// Stand-in for CrystalDecisions.ReportSource (Crystal Reports for .NET), which cannot be had
// here: the interfaces that the program's Cached* report wrappers implement, and the default
// cache time-out they return. Only what FENLEREN.Windows names.
using System;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Shared;

namespace CrystalDecisions.ReportSource
{
    /// <summary>Something that makes a report.</summary>
    public interface IReportSource
    {
        ReportDocument CreateReport();
    }

    /// <summary>A report source whose reports may be kept in a cache (CreateReport comes from IReportSource).</summary>
    public interface ICachedReport : IReportSource
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        string GetCustomizedCacheKey(RequestContext request);
    }

    public static class CachedReportConstants
    {
        /// <summary>How long a cached report is kept by default.</summary>
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromHours(6);
    }
}
