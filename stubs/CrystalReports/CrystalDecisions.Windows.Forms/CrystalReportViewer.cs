// Stand-in for CrystalDecisions.Windows.Forms (Crystal Reports for .NET), which cannot be had
// here: a WinForms report viewer that shows the pages of the stand-in engine's plain layout (the
// report's title, company, date and the rows of its data), with a toolbar to export, print,
// refresh, move between pages, search and zoom. Only the members FENLEREN.Windows uses.
// Its children are, in order: the page view, the status bar, a splitter, the tool panel (the
// report's tables) and the toolbar (Controls(4)); the toolbar's item 12 is the search button and
// items 15 and 16 are a separator and the viewer's name label.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public enum ToolPanelViewType
    {
        None = 0,
        GroupTree = 1,
        ParameterPanel = 2,
    }

    public class ViewerEventArgs : EventArgs
    {
        /// <summary>Set by a handler that has dealt with the event; the viewer then does nothing more.</summary>
        public bool Handled { get; set; }
    }

    public class ZoomEventArgs : ViewerEventArgs
    {
        public ZoomEventArgs(int newZoomFactor) { NewZoomFactor = newZoomFactor; }
        /// <summary>1 = page width, 2 = whole page, otherwise a percentage.</summary>
        public int NewZoomFactor { get; }
    }

    public delegate void RefreshEventHandler(object source, ViewerEventArgs e);
    public delegate void ZoomEventHandler(object source, ZoomEventArgs e);

    public class CrystalReportViewer : UserControl
    {
        private const float PageWidth = 595f, PageHeight = 842f, PageMargin = 36f;

        private readonly PageView pageView = new PageView();
        private readonly StatusStrip status = new StatusStrip();
        private readonly ToolStripStatusLabel pageLabel = new ToolStripStatusLabel();
        private readonly ToolStripStatusLabel zoomLabel = new ToolStripStatusLabel();
        private readonly Splitter splitter = new Splitter();
        private readonly TreeView toolPanel = new TreeView();
        private readonly ToolStrip toolbar = new ToolStrip();
        private readonly ToolStripButton groupTreeButton, parameterButton;
        private readonly ToolStripTextBox pageBox = new ToolStripTextBox();

        private object reportSource;
        private List<ReportPage> pages = new List<ReportPage>();
        private readonly List<int> tableFirstPage = new List<int>();
        private int currentPage = 1;
        private int zoom = 100;
        private ToolPanelViewType toolPanelView = ToolPanelViewType.GroupTree;

        public event RefreshEventHandler ReportRefresh;
        public event ZoomEventHandler ViewZoom;

        public CrystalReportViewer()
        {
            SuspendLayout();
            pageView.Dock = DockStyle.Fill;
            pageView.Viewer = this;
            status.Dock = DockStyle.Bottom;
            status.Items.AddRange(new ToolStripItem[] { pageLabel, zoomLabel });
            splitter.Dock = DockStyle.Left;
            toolPanel.Dock = DockStyle.Left;
            toolPanel.Width = 160;
            toolPanel.AfterSelect += (s, e) => { if (e.Node?.Tag is int p) ShowNthPage(p); };
            toolbar.Dock = DockStyle.Top;
            toolbar.GripStyle = ToolStripGripStyle.Hidden;

            groupTreeButton = new ToolStripButton("Árbol") { ToolTipText = "Mostrar u ocultar el árbol de grupos", CheckOnClick = true, Checked = true };
            groupTreeButton.Click += (s, e) => ToolPanelView = groupTreeButton.Checked ? ToolPanelViewType.GroupTree : ToolPanelViewType.None;
            parameterButton = new ToolStripButton("Parámetros") { ToolTipText = "El informe no tiene parámetros", Enabled = false };
            var zoomBox = new ToolStripComboBox { DropDownStyle = ComboBoxStyle.DropDownList, ToolTipText = "Zoom" };
            zoomBox.Items.AddRange(new object[] { "Ancho de página", "Página completa", "50%", "75%", "100%", "150%", "200%" });
            zoomBox.SelectedIndexChanged += (s, e) =>
            {
                int[] factors = { 1, 2, 50, 75, 100, 150, 200 };
                if (zoomBox.SelectedIndex >= 0) Zoom(factors[zoomBox.SelectedIndex]);
            };
            pageBox.Size = new Size(40, 23);
            pageBox.ToolTipText = "Ir a la página";
            pageBox.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter && int.TryParse(pageBox.Text, out int n)) ShowNthPage(n);
            };
            toolbar.Items.AddRange(new ToolStripItem[]
            {
                Button("Exportar", "Exportar informe", (s, e) => ExportReport()),                  // 0
                Button("Imprimir", "Imprimir informe", (s, e) => PrintReport()),                   // 1
                Button("Actualizar", "Actualizar", (s, e) => RefreshReport()),                     // 2
                new ToolStripSeparator(),                                                          // 3
                groupTreeButton,                                                                   // 4
                parameterButton,                                                                   // 5
                new ToolStripSeparator(),                                                          // 6
                Button("|<", "Primera página", (s, e) => ShowFirstPage()),                         // 7
                Button("<", "Página anterior", (s, e) => ShowPreviousPage()),                      // 8
                Button(">", "Página siguiente", (s, e) => ShowNextPage()),                         // 9
                Button(">|", "Última página", (s, e) => ShowLastPage()),                           // 10
                pageBox,                                                                           // 11
                Button("Buscar", "Buscar texto", (s, e) => SearchText()),                          // 12
                new ToolStripSeparator(),                                                          // 13
                zoomBox,                                                                           // 14
                new ToolStripSeparator(),                                                          // 15
                new ToolStripLabel("Visor de informes"),                                           // 16
            });

            Controls.Add(pageView);
            Controls.Add(status);
            Controls.Add(splitter);
            Controls.Add(toolPanel);
            Controls.Add(toolbar);
            ResumeLayout(false);
            UpdateStatus();
        }

        private static ToolStripButton Button(string text, string tip, EventHandler click)
        {
            var b = new ToolStripButton(text) { ToolTipText = tip };
            b.Click += click;
            return b;
        }

        public int ActiveViewIndex { get; set; }
        /// <summary>
        /// Stored but never read in this stub, so clicking a group or summary never drills down,
        /// unlike the real viewer, which allows drill-down when this is true.
        /// </summary>
        public bool EnableDrillDown { get; set; }

        public bool ShowGroupTreeButton
        {
            get => groupTreeButton.Visible;
            set => groupTreeButton.Visible = value;
        }

        public bool ShowParameterPanelButton
        {
            get => parameterButton.Visible;
            set => parameterButton.Visible = value;
        }

        /// <summary>The side panel: the report's tables (GroupTree), or nothing.</summary>
        public ToolPanelViewType ToolPanelView
        {
            get => toolPanelView;
            set
            {
                toolPanelView = value;
                // Only GroupTree shows the side panel. ParameterPanel hides it just as None does,
                // whereas the real viewer then shows its parameter panel.
                toolPanel.Visible = splitter.Visible = value == ToolPanelViewType.GroupTree;
                groupTreeButton.Checked = value == ToolPanelViewType.GroupTree;
            }
        }

        /// <summary>The report shown (a ReportDocument).</summary>
        public object ReportSource
        {
            get => reportSource;
            set
            {
                reportSource = value;
                currentPage = 1;
                BuildPages();
            }
        }

        /// <summary>
        /// Only a ReportDocument is shown here: a file path string or any other object gives no
        /// pages, while the real viewer also loads a report from a path given as a string.
        /// </summary>
        private ReportDocument Report => reportSource as ReportDocument;

        /// <summary>Raises ReportRefresh and, unless a handler dealt with it, shows the report's data again.</summary>
        public void RefreshReport()
        {
            var e = new ViewerEventArgs();
            ReportRefresh?.Invoke(this, e);
            if (IsDisposed || e.Handled) return;
            BuildPages();
        }

        private void BuildPages()
        {
            pages = new List<ReportPage>();
            tableFirstPage.Clear();
            toolPanel.Nodes.Clear();
            var report = Report;
            if (report != null)
            {
                var content = report.GetContent();
                pages = content.Paginate(PageWidth, PageHeight, PageMargin);
                // The tree lists the report's tables, each linked to the first page that contains
                // its name, or to page 1 when none does. The real viewer's group tree lists the
                // report's groups instead.
                foreach (var table in content.Tables)
                {
                    int first = pages.FindIndex(p => p.Contains(table.TableName));
                    toolPanel.Nodes.Add(new TreeNode(table.TableName) { Tag = Math.Max(0, first) + 1 });
                }
            }
            if (currentPage > pages.Count) currentPage = Math.Max(1, pages.Count);
            pageView.ShowPage(pages.Count == 0 ? null : pages[currentPage - 1], zoom, PageWidth, PageHeight);
            UpdateStatus();
        }

        /// <summary>Asks for a printer and prints the report on it.</summary>
        public void PrintReport()
        {
            var report = Report;
            if (report == null) return;
            using (var dlg = new PrintDialog { UseEXDialog = true, AllowSomePages = false })
            {
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                report.PrintToPrinter(dlg.PrinterSettings, dlg.PrinterSettings.DefaultPageSettings, dlg.PrinterSettings.Collate);
            }
        }

        /// <summary>Asks for a file and a format and exports the report to it.</summary>
        public void ExportReport()
        {
            var report = Report;
            if (report == null) return;
            // A plain save dialog offers only PDF, .xlsx and Word written as RTF, where the real
            // viewer opens its own export dialog with more formats.
            using (var dlg = new SaveFileDialog
            {
                Filter = "Adobe Acrobat (*.pdf)|*.pdf|Microsoft Excel (*.xlsx)|*.xlsx|Microsoft Word (*.rtf)|*.rtf",
                FileName = report.SummaryInfo.ReportTitle,
            })
            {
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                var format = dlg.FilterIndex == 2 ? ExportFormatType.Excel : dlg.FilterIndex == 3 ? ExportFormatType.WordForWindows : ExportFormatType.PortableDocFormat;
                try
                {
                    report.ExportToDisk(format, dlg.FileName);
                }
                catch (Exception ex)
                {
                    MessageBox.Show(this, ex.Message, "Exportar informe", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
            }
        }

        public void ShowFirstPage() => ShowNthPage(1);
        public void ShowPreviousPage() => ShowNthPage(currentPage - 1);
        public void ShowNextPage() => ShowNthPage(currentPage + 1);
        public void ShowLastPage() => ShowNthPage(pages.Count);

        public void ShowNthPage(int pageNumber)
        {
            if (pages.Count == 0) return;
            currentPage = Math.Max(1, Math.Min(pages.Count, pageNumber));
            pageView.ShowPage(pages[currentPage - 1], zoom, PageWidth, PageHeight);
            UpdateStatus();
        }

        public int GetCurrentPageNumber() => currentPage;

        /// <summary>1 = page width, 2 = whole page, otherwise a percentage.</summary>
        public void Zoom(int zoomLevel)
        {
            zoom = zoomLevel;
            pageView.ShowPage(pages.Count == 0 ? null : pages[currentPage - 1], zoom, PageWidth, PageHeight);
            UpdateStatus();
            ViewZoom?.Invoke(this, new ZoomEventArgs(zoomLevel));
        }

        private void SearchText()
        {
            string text = Prompt.Ask(this, "Buscar", "Texto a buscar:");
            if (string.IsNullOrEmpty(text) || pages.Count == 0) return;
            for (int i = 0; i < pages.Count; i++)
            {
                int n = (currentPage + i) % pages.Count;   // from the page after the current one, wrapping round
                if (pages[n].Contains(text))
                {
                    ShowNthPage(n + 1);
                    return;
                }
            }
            MessageBox.Show(this, "No se ha encontrado \"" + text + "\".", "Buscar", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        private void UpdateStatus()
        {
            pageLabel.Text = pages.Count == 0 ? "Sin páginas" : "Página " + currentPage + " de " + pages.Count;
            pageBox.Text = pages.Count == 0 ? string.Empty : currentPage.ToString();
            zoomLabel.Text = zoom == 1 ? "Ancho de página" : zoom == 2 ? "Página completa" : zoom + "%";
        }

        /// <summary>The scrolling area that draws the current page.</summary>
        private sealed class PageView : Panel
        {
            private ReportPage page;
            private float scale = 1f;
            private float pageW, pageH;
            private int zoom = 100;
            public CrystalReportViewer Viewer;

            public PageView()
            {
                AutoScroll = true;
                BackColor = SystemColors.AppWorkspace;
                DoubleBuffered = true;
                ResizeRedraw = true;
            }

            public void ShowPage(ReportPage p, int zoomLevel, float width, float height)
            {
                page = p;
                zoom = zoomLevel;
                pageW = width;
                pageH = height;
                Rescale();
            }

            protected override void OnResize(EventArgs e)
            {
                base.OnResize(e);
                if (zoom == 1 || zoom == 2) Rescale();
            }

            private void Rescale()
            {
                // The page is pageW x pageH points; on screen one point is 96/72 pixels at 100%.
                float px = 96f / 72f;
                // Page width leaves room for the vertical scroll bar that a long page brings.
                float width = Width - 40 - SystemInformation.VerticalScrollBarWidth;
                if (zoom == 1) scale = Math.Max(0.1f, width / (pageW * px));
                else if (zoom == 2) scale = Math.Max(0.1f, Math.Min(width / (pageW * px), (Height - 40) / (pageH * px)));
                else scale = Math.Max(10, zoom) / 100f;
                AutoScrollMinSize = page == null ? Size.Empty : new Size((int)(pageW * px * scale) + 40, (int)(pageH * px * scale) + 40);
                Invalidate();
            }

            protected override void OnPaint(PaintEventArgs e)
            {
                base.OnPaint(e);
                if (page == null) return;
                float px = 96f / 72f * scale;
                var g = e.Graphics;
                var origin = new PointF(20 + AutoScrollPosition.X, 20 + AutoScrollPosition.Y);
                g.FillRectangle(Brushes.Gray, origin.X + 4, origin.Y + 4, pageW * px, pageH * px);
                g.FillRectangle(Brushes.White, origin.X, origin.Y, pageW * px, pageH * px);
                var state = g.Save();
                g.SmoothingMode = SmoothingMode.HighQuality;
                g.TranslateTransform(origin.X, origin.Y);
                g.ScaleTransform(px, px);   // the page's world unit is the point
                page.Draw(g);
                g.Restore(state);
            }
        }

        /// <summary>A one-line question.</summary>
        private static class Prompt
        {
            public static string Ask(IWin32Window owner, string title, string label)
            {
                using (var form = new Form { Text = title, FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(300, 90), MinimizeBox = false, MaximizeBox = false, ShowInTaskbar = false })
                {
                    var lbl = new Label { Text = label, Location = new Point(10, 10), AutoSize = true };
                    var box = new TextBox { Location = new Point(10, 30), Width = 280 };
                    var ok = new Button { Text = "Aceptar", DialogResult = DialogResult.OK, Location = new Point(130, 58) };
                    var cancel = new Button { Text = "Cancelar", DialogResult = DialogResult.Cancel, Location = new Point(212, 58) };
                    form.Controls.AddRange(new Control[] { lbl, box, ok, cancel });
                    form.AcceptButton = ok;
                    form.CancelButton = cancel;
                    return form.ShowDialog(owner) == DialogResult.OK ? box.Text : null;
                }
            }
        }
    }
}
