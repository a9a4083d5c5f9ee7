// Part of the Crystal Reports stand-in (see ReportDocument.cs): writing a report to PDF
// (PDFsharp), Excel (EPPlus; .xlsx content whatever the file's extension), Word (Rich Text)
// and to a printer (System.Drawing.Printing).
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Text;
using OfficeOpenXml;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal static class PdfExport
    {
        /// <summary>
        /// Every PDF page is A4 portrait (595 by 842 points) with a half-inch margin, whatever
        /// paper the report asks for, whereas Crystal Reports lays exported pages out on the
        /// report's own page setup.
        /// </summary>
        private const float PageWidth = 595f, PageHeight = 842f, Margin = 36f;
        private static readonly object FontLock = new object();

        public static void Write(ReportDocument report, string fileName)
        {
            EnsureFonts();
            var pages = report.GetContent().Paginate(PageWidth, PageHeight, Margin);
            using (var doc = new PdfDocument())
            {
                doc.Info.Title = report.SummaryInfo.ReportTitle;
                foreach (var p in pages)
                {
                    var page = doc.AddPage();
                    page.Width = XUnit.FromPoint(PageWidth);
                    page.Height = XUnit.FromPoint(PageHeight);
                    using (var g = XGraphics.FromPdfPage(page)) Draw(g, p);
                }
                doc.Save(fileName);
            }
        }

        private static void Draw(XGraphics g, ReportPage page)
        {
            var pen = new XPen(XColors.Black, 0.5);
            var fonts = new Dictionary<(float, bool), XFont>();
            foreach (var op in page.Ops)
            {
                switch (op.Kind)
                {
                    case DrawKind.Fill:
                        g.DrawRectangle(new XSolidBrush(XColor.FromArgb(op.Gray, op.Gray, op.Gray)), op.X, op.Y, op.W, op.H);
                        break;
                    case DrawKind.Line:
                        g.DrawLine(pen, op.X, op.Y, op.X + op.W, op.Y + op.H);
                        break;
                    default:
                        if (string.IsNullOrEmpty(op.Text)) break;
                        if (!fonts.TryGetValue((op.Size, op.Bold), out var font))
                            fonts[(op.Size, op.Bold)] = font = new XFont(ReportFontResolver.Family, op.Size, op.Bold ? XFontStyleEx.Bold : XFontStyleEx.Regular);
                        string text = Fit(g, op.Text, font, op.W);
                        g.DrawString(text, font, XBrushes.Black, new XRect(op.X, op.Y, op.W, op.H + 2),
                            op.AlignRight ? XStringFormats.TopRight : XStringFormats.TopLeft);
                        break;
                }
            }
        }

        /// <summary>Cuts a text that does not fit its width and ends it with an ellipsis.</summary>
        private static string Fit(XGraphics g, string text, XFont font, double width)
        {
            if (g.MeasureString(text, font).Width <= width) return text;
            int n = text.Length;
            while (n > 0 && g.MeasureString(text.Substring(0, n) + "…", font).Width > width) n--;
            return text.Substring(0, n) + "…";
        }

        private static void EnsureFonts()
        {
            lock (FontLock)
            {
                if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new ReportFontResolver();
            }
        }
    }

    /// <summary>
    /// Hands PDFsharp a sans-serif TrueType font found on this machine (the Windows font folder or
    /// the usual Linux ones), regular and bold, whatever family is asked.
    /// </summary>
    internal sealed class ReportFontResolver : IFontResolver
    {
        public const string Family = "Report Sans";

        private static readonly string[] Regular = { "arial.ttf", "DejaVuSans.ttf", "LiberationSans-Regular.ttf", "FreeSans.ttf" };
        private static readonly string[] Bold = { "arialbd.ttf", "DejaVuSans-Bold.ttf", "LiberationSans-Bold.ttf", "FreeSansBold.ttf" };

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic) =>
            new FontResolverInfo(isBold ? "bold" : "regular");

        public byte[] GetFont(string faceName)
        {
            string path = Find(faceName == "bold" ? Bold : Regular) ?? Find(Regular);
            if (path == null) throw new EngineException("No se ha encontrado ninguna fuente TrueType para el PDF.");
            return File.ReadAllBytes(path);
        }

        private static string Find(string[] names)
        {
            var dirs = new List<string> { Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts" };
            foreach (string name in names)
                foreach (string dir in dirs.Where(d => !string.IsNullOrEmpty(d) && Directory.Exists(d)))
                {
                    string hit = Directory.EnumerateFiles(dir, name, SearchOption.AllDirectories).FirstOrDefault();
                    if (hit != null) return hit;
                }
            return null;
        }
    }

    internal static class ExcelExport
    {
        /// <summary>One sheet per table: title, company and date, then the column names and the rows.</summary>
        public static void Write(ReportDocument report, string fileName)
        {
            var content = report.GetContent();
            if (File.Exists(fileName)) File.Delete(fileName);
            // The workbook is always written in .xlsx form, even under a .xls name, whereas the
            // Excel format of Crystal Reports writes the older binary Excel workbook.
            using (var package = new ExcelPackage(new FileInfo(fileName)))
            {
                var tables = content.Tables.Count > 0 ? content.Tables : new List<DataTable> { new DataTable("Informe") };
                var names = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
                foreach (var table in tables)
                {
                    string name = SheetName(table.TableName, names);
                    var ws = package.Workbook.Worksheets.Add(name);
                    ws.Cells[1, 1].Value = content.Title;
                    ws.Cells[1, 1].Style.Font.Bold = true;
                    ws.Cells[2, 1].Value = content.Company;
                    ws.Cells[2, 3].Value = content.PrintDate;
                    var cols = ReportContent.VisibleColumns(table);
                    for (int c = 0; c < cols.Count; c++)
                    {
                        ws.Cells[4, c + 1].Value = string.IsNullOrEmpty(cols[c].Caption) ? cols[c].ColumnName : cols[c].Caption;
                        ws.Cells[4, c + 1].Style.Font.Bold = true;
                    }
                    int r = 5;
                    foreach (DataRow row in table.Rows)
                    {
                        if (row.RowState == DataRowState.Deleted) continue;
                        for (int c = 0; c < cols.Count; c++)
                        {
                            object v = row[cols[c]];
                            var cell = ws.Cells[r, c + 1];
                            if (v is DBNull) continue;
                            if (v is DateTime) { cell.Value = v; cell.Style.Numberformat.Format = "dd/mm/yyyy"; }
                            else if (v is Guid || v is TimeSpan) cell.Value = v.ToString();
                            else cell.Value = v;
                        }
                        r++;
                    }
                }
                package.Save();
            }
        }

        private static string SheetName(string tableName, HashSet<string> used)
        {
            string name = string.IsNullOrWhiteSpace(tableName) ? "Informe" : tableName;
            foreach (char ch in new[] { ':', '\\', '/', '?', '*', '[', ']' }) name = name.Replace(ch, '_');
            if (name.Length > 31) name = name.Substring(0, 31);
            string candidate = name;
            for (int i = 2; !used.Add(candidate); i++) candidate = name.Substring(0, Math.Min(name.Length, 27)) + " (" + i + ")";
            return candidate;
        }
    }

    internal static class RtfExport
    {
        /// <summary>Rich Text (Word opens it): title, company and date, then a table per DataTable.</summary>
        public static void Write(ReportDocument report, string fileName)
        {
            var content = report.GetContent();
            var sb = new StringBuilder();
            sb.Append(@"{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Arial;}}\fs18").AppendLine();
            sb.Append(@"{\pard\b\fs28 ").Append(Escape(content.Title)).Append(@"\par}").AppendLine();
            sb.Append(@"{\pard ").Append(Escape(content.Company)).Append(@"\tab ").Append(Escape(content.PrintDate)).Append(@"\par\par}").AppendLine();
            bool many = content.Tables.Count > 1;
            foreach (var table in content.Tables)
            {
                var cols = ReportContent.VisibleColumns(table);
                if (cols.Count == 0) continue;
                if (many) sb.Append(@"{\pard\b ").Append(Escape(table.TableName)).Append(@"\par}").AppendLine();
                int cell = Math.Max(600, 10000 / cols.Count);
                void Row(IEnumerable<string> texts, bool bold)
                {
                    sb.Append(@"\trowd\trgaph60");
                    for (int i = 1; i <= cols.Count; i++) sb.Append(@"\clbrdrb\brdrs\cellx").Append(i * cell);
                    sb.Append(@"\pard\intbl");
                    foreach (string t in texts) sb.Append(bold ? @"{\b " : "{").Append(Escape(t)).Append(@"}\cell ");
                    sb.Append(@"\row").AppendLine();
                }
                Row(cols.Select(c => string.IsNullOrEmpty(c.Caption) ? c.ColumnName : c.Caption), true);
                foreach (DataRow r in table.Rows)
                    if (r.RowState != DataRowState.Deleted) Row(cols.Select(c => ReportContent.FormatValue(r[c])), false);
                sb.Append(@"\pard\par").AppendLine();
            }
            sb.Append('}');
            File.WriteAllText(fileName, sb.ToString(), Encoding.ASCII);
        }

        private static string Escape(string text)
        {
            var sb = new StringBuilder();
            foreach (char ch in text ?? string.Empty)
            {
                if (ch == '\\' || ch == '{' || ch == '}') sb.Append('\\').Append(ch);
                else if (ch == '\n') sb.Append(@"\line ");
                else if (ch == '\r') continue;
                else if (ch > 127) sb.Append(@"\u").Append((int)(short)ch).Append('?');
                else sb.Append(ch);
            }
            return sb.ToString();
        }
    }

    internal static class ReportPrinter
    {
        /// <summary>Prints the report's pages, laid out on the paper and margins of the page settings.</summary>
        public static void Print(ReportDocument report, PrinterSettings printer, PageSettings page, bool collated)
        {
            if (printer == null) throw new ArgumentNullException(nameof(printer));
            var content = report.GetContent();
            using (var doc = new PrintDocument())
            {
                doc.PrinterSettings = printer;
                // The last argument is taken as collation here, whereas the matching Crystal
                // Reports overload of PrintToPrinter uses that bool to say whether the report is
                // reformatted to the page settings.
                doc.PrinterSettings.Collate = collated;
                if (page != null) doc.DefaultPageSettings = page;
                doc.DocumentName = content.Title;
                List<ReportPage> pages = null;
                int index = 0;
                doc.PrintPage += (s, e) =>
                {
                    // Page bounds and margins come in hundredths of an inch; the layout is in points.
                    if (pages == null)
                    {
                        // The same table layout is cut again for the paper of the first page
                        // printed, with the left margin used on every side, whereas Crystal
                        // Reports prints the layout of its .rpt design.
                        float margin = Math.Max(18f, e.PageSettings.Margins.Left * 0.72f);
                        pages = content.Paginate(e.PageBounds.Width * 0.72f, e.PageBounds.Height * 0.72f, margin);
                    }
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    if (pages.Count > 0) pages[index].Draw(e.Graphics);
                    index++;
                    e.HasMorePages = index < pages.Count;
                };
                doc.Print();
            }
        }
    }
}
