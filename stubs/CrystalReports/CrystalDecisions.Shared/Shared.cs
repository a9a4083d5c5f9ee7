// Stand-in for CrystalDecisions.Shared (Crystal Reports for .NET), which cannot be had here.
// It holds only what FENLEREN.Windows names: the export formats it asks for, the export options
// type (named in the report wrappers' ToolboxBitmap attribute; Export(ExportOptions) reads it),
// and the request context of ICachedReport.GetCustomizedCacheKey.
using System;

namespace CrystalDecisions.Shared
{
    /// <summary>File formats that ReportDocument.ExportToDisk and Export write.</summary>
    public enum ExportFormatType
    {
        /// <summary>Word document; written as Rich Text, which Word opens.</summary>
        WordForWindows = 3,
        /// <summary>Spreadsheet; written as an Office Open XML workbook.</summary>
        Excel = 4,
        /// <summary>PDF document.</summary>
        PortableDocFormat = 5,
    }

    /// <summary>Where Export sends its output: only a file on disk here.</summary>
    public enum ExportDestinationType
    {
        NoDestination = 0,
        DiskFile = 1,
    }

    /// <summary>The file that Export writes to.</summary>
    public class DiskFileDestinationOptions
    {
        public string DiskFileName { get; set; }
    }

    /// <summary>What ReportDocument.Export writes, and where.</summary>
    public class ExportOptions
    {
        public ExportFormatType ExportFormatType { get; set; } = ExportFormatType.PortableDocFormat;
        public ExportDestinationType ExportDestinationType { get; set; } = ExportDestinationType.DiskFile;
        public object ExportDestinationOptions { get; set; }
    }

    /// <summary>The request a cached report is asked for (ICachedReport.GetCustomizedCacheKey).</summary>
    public class RequestContext
    {
    }
}
