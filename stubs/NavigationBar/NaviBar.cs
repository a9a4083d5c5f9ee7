// Stand-in for Guifreaks.NavigationBar (an Outlook-style navigation pane for WinForms), which no
// package registry serves. A small working control with only the members FrmInicio uses: the
// bar shows the active band under a caption, a large button per band (as many as
// VisibleLargeButtons, changed by dragging the grip above them) and the other bands as small
// buttons; the caption's button collapses the bar to a strip of band icons and expands it again.
// CollapsedChanged and VisibleLargeButtonsChanged tell the form, which keeps both settings.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Guifreaks.NavigationBar
{
    /// <summary>A page of the bar: a caption, two images and the client area that holds its controls.</summary>
    [ToolboxItem(false)]
    public class NaviBand : Control
    {
        private Image largeImage, smallImage;

        public NaviBand()
        {
            ClientArea = new NaviBandClientArea { Dock = DockStyle.Fill };
            Controls.Add(ClientArea);
        }

        public NaviBand(IContainer container) : this()
        {
            container?.Add(this);
        }

        /// <summary>Where the band's controls go.</summary>
        public NaviBandClientArea ClientArea { get; }

        public Image LargeImage
        {
            get => largeImage;
            set { largeImage = value; Parent?.Invalidate(); }
        }

        public Image SmallImage
        {
            get => smallImage;
            set { smallImage = value; Parent?.Invalidate(); }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            Parent?.Invalidate();
        }
    }

    [ToolboxItem(false)]
    public class NaviBandClientArea : Panel
    {
    }

    /// <summary>The navigation pane.</summary>
    public class NaviBar : Control, ISupportInitialize
    {
        private const int CaptionHeight = 27, LargeHeight = 32, SmallHeight = 28, SmallWidth = 26, GripHeight = 7, CollapsedWidth = 34;

        private readonly List<NaviBand> bands = new List<NaviBand>();
        private NaviBand activeBand;
        private bool collapsed;
        private int visibleLargeButtons = 3;
        private int expandedWidth;
        private bool initializing;

        private Rectangle toggleRect, gripRect;
        private readonly List<KeyValuePair<Rectangle, NaviBand>> buttons = new List<KeyValuePair<Rectangle, NaviBand>>();
        private int dragStartY = -1, dragStartCount;
        private NaviBand hot;
        private Font boldFont;
        private ToolTip toolTip;

        private Font BoldFont => boldFont ?? (boldFont = new Font(Font, FontStyle.Bold));

        protected override void OnFontChanged(EventArgs e)
        {
            boldFont?.Dispose();
            boldFont = null;
            base.OnFontChanged(e);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                boldFont?.Dispose();
                toolTip?.Dispose();
            }
            base.Dispose(disposing);
        }

        public event EventHandler CollapsedChanged;
        public event EventHandler VisibleLargeButtonsChanged;

        public NaviBar()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
        }

        public NaviBar(IContainer container) : this()
        {
            container?.Add(this);
        }

        /// <summary>Whether a button offering more options is shown (the stand-in shows none).</summary>
        [DefaultValue(true)]
        public bool ShowMoreOptionsButton { get; set; } = true;

        /// <summary>The band shown in the bar.</summary>
        public NaviBand ActiveBand
        {
            get => activeBand;
            set
            {
                if (activeBand == value) return;
                activeBand = value;
                PerformLayout();
                Invalidate();
            }
        }

        /// <summary>How many bands get a large button; the rest get small ones.</summary>
        public int VisibleLargeButtons
        {
            get => visibleLargeButtons;
            set
            {
                value = Math.Max(0, value);
                if (visibleLargeButtons == value) return;
                visibleLargeButtons = value;
                PerformLayout();
                Invalidate();
                if (!initializing) VisibleLargeButtonsChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        /// <summary>True when the bar is narrowed to a strip of band icons.</summary>
        public bool Collapsed
        {
            get => collapsed;
            set
            {
                if (collapsed == value) return;
                collapsed = value;
                if (collapsed)
                {
                    expandedWidth = Width;
                    Width = CollapsedWidth;
                }
                else
                {
                    Width = expandedWidth > CollapsedWidth ? expandedWidth : 220;
                }
                PerformLayout();
                Invalidate();
                if (!initializing) CollapsedChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public void BeginInit() => initializing = true;

        public void EndInit()
        {
            initializing = false;
            PerformLayout();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NaviBand band && !bands.Contains(band))
            {
                bands.Add(band);
                if (activeBand == null) activeBand = band;
                PerformLayout();
            }
        }

        protected override void OnControlRemoved(ControlEventArgs e)
        {
            base.OnControlRemoved(e);
            if (e.Control is NaviBand band && bands.Remove(band))
            {
                if (activeBand == band) activeBand = bands.Count > 0 ? bands[0] : null;
                PerformLayout();
            }
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            buttons.Clear();
            int w = ClientSize.Width, h = ClientSize.Height;
            toggleRect = new Rectangle(w - 24, 3, 21, CaptionHeight - 6);

            if (collapsed)
            {
                toggleRect = new Rectangle((w - 21) / 2, 3, 21, CaptionHeight - 6);
                gripRect = Rectangle.Empty;
                int y = CaptionHeight + 2;
                foreach (var band in bands)
                {
                    buttons.Add(new KeyValuePair<Rectangle, NaviBand>(new Rectangle(1, y, w - 2, LargeHeight), band));
                    y += LargeHeight;
                }
                foreach (var band in bands) band.Visible = false;
                return;
            }

            int large = Math.Min(visibleLargeButtons, bands.Count);
            int smallCount = bands.Count - large;
            int bottom = h - (smallCount > 0 ? SmallHeight : 0);
            int top = bottom - large * LargeHeight;
            gripRect = new Rectangle(0, top - GripHeight, w, GripHeight);
            for (int i = 0; i < large; i++)
                buttons.Add(new KeyValuePair<Rectangle, NaviBand>(new Rectangle(1, top + i * LargeHeight, w - 2, LargeHeight), bands[i]));
            for (int i = 0; i < smallCount; i++)
                buttons.Add(new KeyValuePair<Rectangle, NaviBand>(new Rectangle(w - (smallCount - i) * SmallWidth - 2, bottom + 1, SmallWidth, SmallHeight - 2), bands[large + i]));

            var area = new Rectangle(1, CaptionHeight, w - 2, Math.Max(0, gripRect.Top - CaptionHeight));
            foreach (var band in bands)
            {
                if (band == activeBand)
                {
                    band.Bounds = area;
                    band.Visible = true;
                }
                else
                {
                    band.Visible = false;
                }
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            int w = ClientSize.Width;
            using (var back = new SolidBrush(BackColor)) g.FillRectangle(back, ClientRectangle);
            var captionRect = new Rectangle(0, 0, w, CaptionHeight);
            g.FillRectangle(SystemBrushes.ActiveCaption, captionRect);
            if (!collapsed && activeBand != null)
                TextRenderer.DrawText(g, activeBand.Text, BoldFont, new Rectangle(6, 0, w - 34, CaptionHeight), SystemColors.ActiveCaptionText,
                    TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
            TextRenderer.DrawText(g, collapsed ? "»" : "«", Font, toggleRect, SystemColors.ActiveCaptionText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);

            if (!gripRect.IsEmpty)
            {
                g.FillRectangle(SystemBrushes.ControlDark, gripRect);
                for (int x = w / 2 - 8; x <= w / 2 + 8; x += 4) g.FillRectangle(SystemBrushes.ControlLightLight, x, gripRect.Top + 2, 2, 2);
            }
            foreach (var pair in buttons)
            {
                var r = pair.Key;
                var band = pair.Value;
                bool small = !collapsed && r.Height < LargeHeight;
                Brush fill = band == activeBand ? SystemBrushes.Highlight : band == hot ? SystemBrushes.ControlLight : SystemBrushes.Control;
                g.FillRectangle(fill, r);
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
                Color fore = band == activeBand ? SystemColors.HighlightText : SystemColors.ControlText;
                var image = small || collapsed ? band.SmallImage ?? band.LargeImage : band.LargeImage ?? band.SmallImage;
                int size = small ? 16 : 24;
                if (image != null) g.DrawImage(image, new Rectangle(r.X + (small || collapsed ? (r.Width - size) / 2 : 6), r.Y + (r.Height - size) / 2, size, size));
                if (!small && !collapsed)
                    TextRenderer.DrawText(g, band.Text, BoldFont, new Rectangle(r.X + 36, r.Y, r.Width - 40, r.Height), fore,
                        TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
            }
        }

        private NaviBand ButtonAt(Point p)
        {
            foreach (var pair in buttons) if (pair.Key.Contains(p)) return pair.Value;
            return null;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left) return;
            if (toggleRect.Contains(e.Location))
            {
                Collapsed = !Collapsed;
                return;
            }
            if (gripRect.Contains(e.Location))
            {
                dragStartY = e.Y;
                dragStartCount = Math.Min(visibleLargeButtons, bands.Count);
                Capture = true;
                return;
            }
            var band = ButtonAt(e.Location);
            if (band == null) return;
            ActiveBand = band;
            if (collapsed) Collapsed = false;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (dragStartY >= 0)
            {
                // Dragging the grip up by a button's height shows one more large button.
                int count = dragStartCount + (dragStartY - e.Y) / LargeHeight;
                VisibleLargeButtons = Math.Max(0, Math.Min(bands.Count, count));
                return;
            }
            Cursor = gripRect.Contains(e.Location) ? Cursors.SizeNS : Cursors.Default;
            var band = ButtonAt(e.Location);
            if (band != hot)
            {
                hot = band;
                // Small and collapsed buttons show only an image: their band's name comes as a tip.
                if (toolTip == null) toolTip = new ToolTip();
                toolTip.SetToolTip(this, band?.Text ?? string.Empty);
                Invalidate();
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            dragStartY = -1;
            Capture = false;
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            hot = null;
            Invalidate();
        }
    }
}
