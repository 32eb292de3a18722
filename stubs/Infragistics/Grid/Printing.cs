// Stand-in for the Infragistics grid's printing: a print document that prints the grid's visible columns and rows plainly as a table under a header, and a preview dialog that prints it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.UltraWinGrid
{
    public class PrintHeaderFooter
    {
        public string TextLeft { get; set; }
        public string TextCenter { get; set; }
        public string TextRight { get; set; }
        public int Height { get; set; }
    }

    public class UltraGridPrintDocument : PrintDocument
    {
        private List<UltraGridColumn> cols;
        private List<UltraGridRow> rows;
        private int next, page;

        public UltraGridPrintDocument() { }
        public UltraGridPrintDocument(IContainer container) : this() { container?.Add(this); }

        public UltraGrid Grid { get; set; }
        public PrintHeaderFooter Header { get; } = new PrintHeaderFooter();
        public PrintHeaderFooter Footer { get; } = new PrintHeaderFooter();
        /// <summary>
        /// In this stub this is a flag that shrinks all columns onto one page width. In
        /// Infragistics, FitWidthToPages is the number of pages the grid's width may spread across,
        /// and columns that do not fit go on to further pages, which this stub never does.
        /// </summary>
        public bool FitWidthToPages { get; set; } = true;

        protected override void OnBeginPrint(PrintEventArgs e)
        {
            base.OnBeginPrint(e);
            next = 0; page = 0;
            var band = Grid?.DisplayLayout.FirstBand;
            cols = band == null ? new List<UltraGridColumn>() : band.OrderedColumns(false);
            // Only top-level rows that are neither filtered out nor hidden are printed. This stub
            // leaves child bands out, whereas the Infragistics print document also prints
            // hierarchical child rows.
            rows = Grid == null ? new List<UltraGridRow>() : Grid.Rows.List.Where(r => !r.IsFilteredOut && !r.Hidden).ToList();
        }

        private void Three(Graphics g, PrintHeaderFooter h, Font font, RectangleF area)
        {
            var left = new StringFormat { Alignment = StringAlignment.Near };
            var center = new StringFormat { Alignment = StringAlignment.Center };
            var right = new StringFormat { Alignment = StringAlignment.Far };
            if (!string.IsNullOrEmpty(h.TextLeft)) g.DrawString(h.TextLeft, font, Brushes.Black, area, left);
            if (!string.IsNullOrEmpty(h.TextCenter)) g.DrawString(h.TextCenter, font, Brushes.Black, area, center);
            // Only the right-hand text has its [Page #] token replaced with the page number here.
            // Infragistics replaces such tokens in the left, center and right texts alike.
            if (!string.IsNullOrEmpty(h.TextRight)) g.DrawString(h.TextRight.Replace("[Page #]", page.ToString()), font, Brushes.Black, area, right);
        }

        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            if (e.Cancel) return;
            page++;
            var g = e.Graphics;
            var m = e.MarginBounds;
            var font = Grid?.Font ?? Control.DefaultFont;
            var bold = new Font(font, FontStyle.Bold);
            float y = m.Top;
            float headH = Math.Max(Header.Height, 0);
            var ht = new[] { Header.TextLeft, Header.TextCenter, Header.TextRight }.Where(t => !string.IsNullOrEmpty(t)).ToList();
            if (ht.Count > 0)
            {
                float h = ht.Max(t => g.MeasureString(t, font, m.Width).Height);
                Three(g, Header, font, new RectangleF(m.Left, y, m.Width, h));
                y += Math.Max(h, headH) + 8;
            }
            int total = cols.Sum(c => Math.Max(c.Width, 20));
            float scale = FitWidthToPages && total > m.Width ? (float)m.Width / total : 1f;
            float lineH = font.GetHeight(g) + 4;
            float x = m.Left;
            foreach (var c in cols)
            {
                float w = Math.Max(c.Width, 20) * scale;
                var r = new RectangleF(x, y, w, lineH);
                g.FillRectangle(Brushes.Gainsboro, r);
                g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height);
                g.DrawString(c.Header.Caption, bold, Brushes.Black, new RectangleF(r.X + 2, r.Y + 2, r.Width - 4, r.Height - 2), new StringFormat { Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap });
                x += w;
            }
            y += lineH;
            float bottom = m.Bottom - (string.IsNullOrEmpty(Footer.TextLeft + Footer.TextCenter + Footer.TextRight) ? 0 : lineH + 4);
            while (next < rows.Count && y + lineH <= bottom)
            {
                x = m.Left;
                var row = rows[next];
                foreach (var c in cols)
                {
                    float w = Math.Max(c.Width, 20) * scale;
                    var r = new RectangleF(x, y, w, lineH);
                    g.DrawRectangle(Pens.LightGray, r.X, r.Y, r.Width, r.Height);
                    var cell = row.Cells[c];
                    var numeric = cell.Value is decimal || cell.Value is double || cell.Value is int || cell.Value is long || cell.Value is float || cell.Value is short;
                    var text = cell.Value is bool b ? (b ? "x" : "") : cell.Text;
                    g.DrawString(text, font, Brushes.Black, new RectangleF(r.X + 2, r.Y + 2, r.Width - 4, r.Height - 2),
                        new StringFormat { Alignment = numeric ? StringAlignment.Far : StringAlignment.Near, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap });
                    x += w;
                }
                y += lineH;
                next++;
            }
            if (next >= rows.Count && Grid?.DisplayLayout.FirstBand != null)
            {
                var band = Grid.DisplayLayout.FirstBand;
                if (band.Summaries.Count > 0 && y + lineH <= bottom)
                {
                    x = m.Left;
                    foreach (var c in cols)
                    {
                        float w = Math.Max(c.Width, 20) * scale;
                        var s = band.Summaries.items.FirstOrDefault(z => !z.Hidden && (z.SummaryPositionColumn == c));
                        if (s != null)
                            g.DrawString(s.FormatValue(s.Value), bold, Brushes.Black, new RectangleF(x + 2, y + 2, w - 4, lineH - 2), new StringFormat { Alignment = StringAlignment.Far, FormatFlags = StringFormatFlags.NoWrap });
                        x += w;
                    }
                }
            }
            if (!string.IsNullOrEmpty(Footer.TextLeft + Footer.TextCenter + Footer.TextRight))
                Three(g, Footer, font, new RectangleF(m.Left, m.Bottom - lineH, m.Width, lineH));
            bold.Dispose();
            e.HasMorePages = next < rows.Count;
        }
    }
}

namespace Infragistics.Win.Printing
{
    /// <summary>A preview window for a print document; its print button raises Printing and prints unless that is cancelled.</summary>
    public class UltraPrintPreviewDialog : Form
    {
        private readonly PrintPreviewControl preview = new PrintPreviewControl { Dock = DockStyle.Fill, Zoom = 1.0 };
        private PrintDocument document;

        public UltraPrintPreviewDialog()
        {
            var bar = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden };
            bar.Items.Add("Drucken", null, (s, e) => PrintNow());
            bar.Items.Add("Vergrößern", null, (s, e) => preview.Zoom = Math.Min(4, preview.Zoom * 1.25));
            bar.Items.Add("Verkleinern", null, (s, e) => preview.Zoom = Math.Max(0.1, preview.Zoom / 1.25));
            bar.Items.Add("Schließen", null, (s, e) => Close());
            Controls.Add(preview);
            Controls.Add(bar);
            Text = "Seitenansicht";
            Size = new Size(800, 600);
            StartPosition = FormStartPosition.CenterParent;
        }
        public UltraPrintPreviewDialog(IContainer container) : this() { container?.Add(this); }

        public PrintDocument Document { get => document; set { document = value; preview.Document = value; } }
        public event PrintingEventHandler Printing;

        private void PrintNow()
        {
            if (document == null) return;
            var e = new PrintingEventArgs();
            Printing?.Invoke(this, e);
            if (e.Cancel) return;
            document.Print();
        }
    }
}
