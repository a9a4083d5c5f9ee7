// Part of the Crystal Reports stand-in (see ReportDocument.cs): the plain layout that every
// report gets, cut into pages, and the drawing surfaces it is drawn on (GDI+ for the viewer and
// the printer; PdfExport draws the same pages with PDFsharp).
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>What a report shows, read from the report when it is rendered.</summary>
    internal sealed class ReportContent
    {
        /// <summary>
        /// Only the title, two text objects and two formula texts are read, whereas Crystal Reports
        /// renders every section and object of the .rpt design.
        /// </summary>
        internal ReportContent(ReportDocument report)
        {
            Title = report.SummaryInfo.ReportTitle;
            Company = (report.ReportDefinition.ReportObjects[ReportDefinition.CompanyObject] as TextObject)?.Text ?? string.Empty;
            PrintDate = (report.ReportDefinition.ReportObjects[ReportDefinition.PrintDateObject] as TextObject)?.Text ?? string.Empty;
            // An empty print-date text becomes today's date here, whereas Crystal Reports would
            // show the empty text object as it is.
            if (PrintDate.Length == 0) PrintDate = DateTime.Today.ToString("dd/MM/yyyy");
            string alternate = report.DataDefinition.FormulaFields[DataDefinition.AlternateRowsFormula]?.Text ?? string.Empty;
            // Any text but crNoColor shades even rows a fixed gray, whereas Crystal Reports
            // evaluates the formula and uses the colour it returns.
            ShadeAlternateRows = alternate.Length > 0 && alternate.Trim() != "crNoColor";
            string page = report.DataDefinition.FormulaFields[DataDefinition.PageFormula]?.Text ?? string.Empty;
            // Only a literal "PageNumber + n" in the formula text counts, so "PageNumber + 2"
            // turns page 1 of 3 into 3/5, whereas Crystal Reports evaluates the whole formula.
            var m = Regex.Match(page, @"PageNumber\s*\+\s*(-?\d+)");
            if (m.Success) PageOffset = int.Parse(m.Groups[1].Value, CultureInfo.InvariantCulture);
            Tables = report.Data == null ? new List<DataTable>() : report.Data.Tables.Cast<DataTable>().ToList();
        }

        public string Title { get; }
        public string Company { get; }
        public string PrintDate { get; }
        public bool ShadeAlternateRows { get; }
        public int PageOffset { get; }
        public List<DataTable> Tables { get; }

        /// <summary>The columns shown: every column but binary ones (images, row versions).</summary>
        public static List<DataColumn> VisibleColumns(DataTable table) =>
            table.Columns.Cast<DataColumn>().Where(c => c.DataType != typeof(byte[])).ToList();

        public static string FormatValue(object value)
        {
            if (value == null || value is DBNull) return string.Empty;
            switch (value)
            {
                case DateTime d: return d.TimeOfDay == TimeSpan.Zero ? d.ToString("dd/MM/yyyy") : d.ToString("dd/MM/yyyy HH:mm");
                case decimal m: return m.ToString("#,##0.00##");
                case double f: return f.ToString("#,##0.00##");
                case float f: return f.ToString("#,##0.00##");
                case bool b: return b ? "Sí" : "No";
                default: return Convert.ToString(value, CultureInfo.CurrentCulture);
            }
        }

        public static bool IsNumeric(Type t) =>
            t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(int) || t == typeof(long) ||
            t == typeof(short) || t == typeof(byte);

        /// <summary>Lays the content out on pages of the given size (points) and margin.</summary>
        public List<ReportPage> Paginate(float pageWidth, float pageHeight, float margin)
        {
            var pages = new List<ReportPage>();
            const float bodySize = 8f, headSize = 8f, titleSize = 14f;
            const float rowHeight = 12f, headerHeight = 14f;
            float left = margin, right = pageWidth - margin, width = right - left;
            float bottom = pageHeight - margin - 16f;
            ReportPage page = null;
            float y = 0;

            ReportPage NewPage()
            {
                var p = new ReportPage();
                p.Add(new DrawOp { Kind = DrawKind.Text, X = left, Y = margin, W = width * 0.65f, H = 18, Text = Title, Size = titleSize, Bold = true });
                p.Add(new DrawOp { Kind = DrawKind.Text, X = left + width * 0.65f, Y = margin, W = width * 0.35f, H = 12, Text = Company, Size = headSize, Bold = true, AlignRight = true });
                p.Add(new DrawOp { Kind = DrawKind.Text, X = left + width * 0.65f, Y = margin + 12, W = width * 0.35f, H = 12, Text = PrintDate, Size = headSize, AlignRight = true });
                p.Add(new DrawOp { Kind = DrawKind.Line, X = left, Y = margin + 26, W = width, H = 0 });
                pages.Add(p);
                y = margin + 32;
                return p;
            }

            page = NewPage();
            bool many = Tables.Count > 1;
            foreach (var table in Tables)
            {
                var cols = VisibleColumns(table);
                if (cols.Count == 0) continue;
                float[] widths = ColumnWidths(table, cols, width);

                void TableHeader()
                {
                    if (many)
                    {
                        page.Add(new DrawOp { Kind = DrawKind.Text, X = left, Y = y, W = width, H = headerHeight, Text = table.TableName, Size = 10, Bold = true });
                        y += headerHeight + 2;
                    }
                    page.Add(new DrawOp { Kind = DrawKind.Fill, X = left, Y = y, W = width, H = headerHeight, Gray = 215 });
                    float x = left;
                    for (int i = 0; i < cols.Count; i++)
                    {
                        page.Add(new DrawOp { Kind = DrawKind.Text, X = x + 2, Y = y + 2, W = widths[i] - 4, H = headerHeight - 2, Text = string.IsNullOrEmpty(cols[i].Caption) ? cols[i].ColumnName : cols[i].Caption, Size = headSize, Bold = true, AlignRight = IsNumeric(cols[i].DataType) });
                        x += widths[i];
                    }
                    y += headerHeight + 1;
                }

                if (y + headerHeight * 2 + rowHeight > bottom) page = NewPage();
                TableHeader();
                int rowNumber = 0;
                foreach (DataRow row in table.Rows)
                {
                    if (row.RowState == DataRowState.Deleted) continue;
                    if (y + rowHeight > bottom)
                    {
                        page = NewPage();
                        TableHeader();
                    }
                    rowNumber++;
                    if (ShadeAlternateRows && rowNumber % 2 == 0)
                        page.Add(new DrawOp { Kind = DrawKind.Fill, X = left, Y = y, W = width, H = rowHeight, Gray = 192 });
                    float x = left;
                    for (int i = 0; i < cols.Count; i++)
                    {
                        page.Add(new DrawOp { Kind = DrawKind.Text, X = x + 2, Y = y + 1, W = widths[i] - 4, H = rowHeight - 1, Text = FormatValue(row[cols[i]]), Size = bodySize, AlignRight = IsNumeric(cols[i].DataType) });
                        x += widths[i];
                    }
                    y += rowHeight;
                }
                // The closing rule and the "registros" count are added under every table, whereas
                // Crystal Reports draws them only if the design holds them.
                page.Add(new DrawOp { Kind = DrawKind.Line, X = left, Y = y + 1, W = width, H = 0 });
                page.Add(new DrawOp { Kind = DrawKind.Text, X = left, Y = y + 3, W = width, H = rowHeight, Text = rowNumber + " registros", Size = bodySize, Bold = true });
                y += rowHeight + 10;
            }

            int total = pages.Count;
            for (int i = 0; i < total; i++)
            {
                string label = (i + 1 + PageOffset) + "/" + (total + PageOffset);
                pages[i].Add(new DrawOp { Kind = DrawKind.Text, X = left, Y = pageHeight - margin - 12, W = width, H = 12, Text = label, Size = bodySize, AlignRight = true });
            }
            return pages;
        }

        /// <summary>Widths after the longest text of each column (first 200 rows), scaled to the page width.</summary>
        private static float[] ColumnWidths(DataTable table, List<DataColumn> cols, float width)
        {
            var w = new float[cols.Count];
            for (int i = 0; i < cols.Count; i++)
            {
                int len = Math.Max(4, (string.IsNullOrEmpty(cols[i].Caption) ? cols[i].ColumnName : cols[i].Caption).Length);
                int n = 0;
                foreach (DataRow row in table.Rows)
                {
                    if (row.RowState == DataRowState.Deleted) continue;
                    if (++n > 200) break;
                    len = Math.Max(len, Math.Min(60, FormatValue(row[cols[i]]).Length));
                }
                w[i] = len * 4.6f + 6f;
            }
            float sum = w.Sum();
            for (int i = 0; i < w.Length; i++) w[i] = w[i] * width / sum;
            return w;
        }
    }

    internal enum DrawKind { Text, Fill, Line }

    /// <summary>One drawing step of a page, in points from the page's top left corner.</summary>
    internal sealed class DrawOp
    {
        public DrawKind Kind;
        public float X, Y, W, H;
        public string Text;
        public float Size;
        public bool Bold, AlignRight;
        public int Gray;
    }

    internal sealed class ReportPage
    {
        public readonly List<DrawOp> Ops = new List<DrawOp>();
        public void Add(DrawOp op) => Ops.Add(op);

        /// <summary>True when a text on the page contains the given one.</summary>
        public bool Contains(string text) =>
            Ops.Any(o => o.Kind == DrawKind.Text && o.Text != null && o.Text.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0);

        /// <summary>Draws the page on a GDI+ surface whose world unit is the point.</summary>
        public void Draw(Graphics g)
        {
            var fonts = new Dictionary<(float, bool), Font>();
            try
            {
                using (var pen = new Pen(Color.Black, 0.5f))
                    DrawOps(g, pen, fonts);
            }
            finally
            {
                foreach (var f in fonts.Values) f.Dispose();
            }
        }

        private void DrawOps(Graphics g, Pen pen, Dictionary<(float, bool), Font> fonts)
        {
            foreach (var op in Ops)
            {
                switch (op.Kind)
                {
                    case DrawKind.Fill:
                        using (var b = new SolidBrush(Color.FromArgb(op.Gray, op.Gray, op.Gray))) g.FillRectangle(b, op.X, op.Y, op.W, op.H);
                        break;
                    case DrawKind.Line:
                        g.DrawLine(pen, op.X, op.Y, op.X + op.W, op.Y + op.H);
                        break;
                    default:
                        if (string.IsNullOrEmpty(op.Text)) break;
                        if (!fonts.TryGetValue((op.Size, op.Bold), out var font))
                            fonts[(op.Size, op.Bold)] = font = new Font(FontFamily.GenericSansSerif, op.Size, op.Bold ? FontStyle.Bold : FontStyle.Regular, GraphicsUnit.World);
                        using (var sf = new StringFormat(StringFormatFlags.NoWrap) { Trimming = StringTrimming.EllipsisCharacter, Alignment = op.AlignRight ? StringAlignment.Far : StringAlignment.Near })
                            g.DrawString(op.Text, font, Brushes.Black, new RectangleF(op.X, op.Y, op.W, op.H + 2), sf);
                        break;
                }
            }
        }
    }
}
