// Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports for .NET), which cannot be
// had here. A report has no .rpt layout: it shows the data that the program hands it through
// SetDataSource (a DataSet or a DataTable) under the report's title, the company and print-date
// text objects and a page-number formula, as a table per DataTable. ExportToDisk/Export write
// that to PDF (PDFsharp), Excel (EPPlus, .xlsx content) or Word (Rich Text); PrintToPrinter
// prints it through System.Drawing.Printing. Only the members FENLEREN.Windows calls are here.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing.Printing;
using System.IO;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>Base of the engine's errors.</summary>
    public class EngineException : Exception
    {
        public EngineException(string message) : base(message) { }
        public EngineException(string message, Exception inner) : base(message, inner) { }
    }

    /// <summary>A report file could not be loaded.</summary>
    public class LoadSaveReportException : EngineException
    {
        public LoadSaveReportException(string message) : base(message) { }
        public LoadSaveReportException(string message, Exception inner) : base(message, inner) { }
    }

    /// <summary>A report: its data, title, text objects and formulas, and what renders them.</summary>
    public class ReportDocument : Component
    {
        private DataSet data;

        public ReportDocument()
        {
            SummaryInfo = new SummaryInfo();
            ReportDefinition = new ReportDefinition();
            DataDefinition = new DataDefinition();
        }

        public SummaryInfo SummaryInfo { get; }
        public ReportDefinition ReportDefinition { get; }
        public DataDefinition DataDefinition { get; }

        /// <summary>The .rpt file loaded, if any.</summary>
        internal string FileName { get; private set; }

        /// <summary>True once the report holds data to show.</summary>
        public bool HasSavedData => data != null;

        /// <summary>
        /// Opens a report file. The stand-in cannot read a Crystal layout, so it keeps the file's
        /// name and shows the data set later with the plain layout; the file must exist.
        /// </summary>
        public virtual void Load(string filename)
        {
            if (string.IsNullOrEmpty(filename) || !File.Exists(filename))
                throw new LoadSaveReportException("No se encuentra el archivo de informe: " + filename);
            FileName = filename;
        }

        public void SetDataSource(DataSet dataSet)
        {
            data = dataSet ?? throw new ArgumentNullException(nameof(dataSet));
        }

        public void SetDataSource(DataTable dataTable)
        {
            if (dataTable == null) throw new ArgumentNullException(nameof(dataTable));
            var ds = new DataSet();
            ds.Tables.Add(dataTable.Copy());
            data = ds;
        }

        internal DataSet Data => data;

        /// <summary>Writes the report to the file in the format asked.</summary>
        public virtual void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            if (string.IsNullOrEmpty(fileName)) throw new ArgumentNullException(nameof(fileName));
            switch (formatType)
            {
                case ExportFormatType.PortableDocFormat: PdfExport.Write(this, fileName); break;
                case ExportFormatType.Excel: ExcelExport.Write(this, fileName); break;
                case ExportFormatType.WordForWindows: RtfExport.Write(this, fileName); break;
                default: throw new EngineException("Formato de exportación no admitido: " + formatType);
            }
        }

        /// <summary>Writes the report as the options say (a file on disk).</summary>
        public virtual void Export(ExportOptions options)
        {
            if (options == null) throw new ArgumentNullException(nameof(options));
            var disk = options.ExportDestinationOptions as DiskFileDestinationOptions;
            if (options.ExportDestinationType != ExportDestinationType.DiskFile || disk == null)
                throw new EngineException("Destino de exportación no admitido.");
            ExportToDisk(options.ExportFormatType, disk.DiskFileName);
        }

        /// <summary>Prints every page on the printer and paper given.</summary>
        public virtual void PrintToPrinter(PrinterSettings printerSettings, PageSettings pageSettings, bool collated)
        {
            ReportPrinter.Print(this, printerSettings, pageSettings, collated);
        }

        /// <summary>The content that the renderers draw.</summary>
        internal ReportContent GetContent() => new ReportContent(this);
    }

    /// <summary>
    /// Base of the report classes generated from .rpt files; they name their embedded layout,
    /// which the stand-in does not read.
    /// </summary>
    public class ReportClass : ReportDocument
    {
        public ReportClass()
        {
        }

        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
    }

    /// <summary>The report's summary: its title.</summary>
    public class SummaryInfo
    {
        private string title = string.Empty;

        public string ReportTitle
        {
            get => title;
            set => title = value ?? string.Empty;
        }
    }

    /// <summary>The layout: its sections and report objects.</summary>
    public class ReportDefinition
    {
        internal const string CompanyObject = "TxtEmpresa";
        internal const string PrintDateObject = "TxtPrintDate";

        internal ReportDefinition()
        {
            Sections = new Sections(new[]
            {
                new Section("ReportHeaderSection1"), new Section("PageHeaderSection1"), new Section("DetailSection1"),
                new Section("ReportFooterSection1"), new Section("PageFooterSection1"),
            });
            ReportObjects = new ReportObjects(new ReportObject[]
            {
                new TextObject(CompanyObject), new TextObject(PrintDateObject),
            });
        }

        public Sections Sections { get; }
        public ReportObjects ReportObjects { get; }
    }

    /// <summary>The sections, by position: report header, page header, details, report footer, page footer.</summary>
    public class Sections : IEnumerable
    {
        private readonly List<Section> items;
        internal Sections(IEnumerable<Section> sections) { items = new List<Section>(sections); }
        public Section this[int index] => items[index];
        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class Section
    {
        internal Section(string name) { Name = name; }
        public string Name { get; }
    }

    /// <summary>The report's objects by name; an unknown name gives null.</summary>
    public class ReportObjects : IEnumerable
    {
        private readonly List<ReportObject> items;
        internal ReportObjects(IEnumerable<ReportObject> objects) { items = new List<ReportObject>(objects); }

        public ReportObject this[string name] => items.Find(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
        public ReportObject this[int index] => items[index];
        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public abstract class ReportObject
    {
        protected ReportObject(string name) { Name = name; }
        public string Name { get; }
    }

    /// <summary>A text in the page header (the company name, the print date).</summary>
    public class TextObject : ReportObject
    {
        internal TextObject(string name) : base(name) { }
        public string Text { get; set; } = string.Empty;
    }

    public class FieldObject : ReportObject
    {
        internal FieldObject(string name) : base(name) { }
        public FieldFormat FieldFormat { get; } = new FieldFormat();
    }

    /// <summary>Display format of a field object.</summary>
    public class FieldFormat
    {
    }

    /// <summary>The data side of the layout: its formulas.</summary>
    public class DataDefinition
    {
        internal const string PageFormula = "Pagina";
        internal const string AlternateRowsFormula = "AlternateRows";

        internal DataDefinition()
        {
            FormulaFields = new FormulaFieldDefinitions(new[]
            {
                new FormulaFieldDefinition(PageFormula, "CStr(PageNumber,0) + \"/\" + CStr(TotalPageCount,0)"),
                new FormulaFieldDefinition(AlternateRowsFormula, "crNoColor"),
            });
        }

        public FormulaFieldDefinitions FormulaFields { get; }
    }

    /// <summary>The formulas by name; an unknown name gives null.</summary>
    public class FormulaFieldDefinitions : IEnumerable
    {
        private readonly List<FormulaFieldDefinition> items;
        internal FormulaFieldDefinitions(IEnumerable<FormulaFieldDefinition> formulas) { items = new List<FormulaFieldDefinition>(formulas); }

        public FormulaFieldDefinition this[string name] => items.Find(f => string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase));
        public FormulaFieldDefinition this[int index] => items[index];
        public int Count => items.Count;
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    /// <summary>
    /// A formula. The stand-in reads two: "Pagina" (the page number, with the offset that
    /// "PageNumber + n" adds) and "AlternateRows" (even rows shaded unless it says crNoColor).
    /// </summary>
    public class FormulaFieldDefinition
    {
        internal FormulaFieldDefinition(string name, string text) { Name = name; Text = text; }
        public string Name { get; }
        public string Text { get; set; }
    }
}
