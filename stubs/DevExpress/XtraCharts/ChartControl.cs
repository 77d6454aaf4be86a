// Stand-in for DevExpress.XtraCharts.ChartControl (DevExpress.XtraCharts.UI): a Control that
// draws its visible titles, the axes of an XYDiagram and each series' points as bars, lines,
// areas, points or a pie (after the series' View), and the legend when visible; exports that
// drawing as an image.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraCharts
{
    public class ChartControl : Control, ISupportInitialize
    {
        public RectangularBorder BorderOptions { get; } = new RectangularBorder();
        public ChartFooterOptions FooterOptions { get; } = new ChartFooterOptions();
        /// <summary>
        /// The palette name is only stored here, and series take colours from the fixed list below
        /// in turn, unlike DevExpress, where PaletteName selects the palette that paints the
        /// series.
        /// </summary>
        public string PaletteName { get; set; }
        public string IndicatorsPaletteName { get; set; }
        private static readonly Color[] colors = { Color.SteelBlue, Color.IndianRed, Color.OliveDrab, Color.Goldenrod, Color.MediumPurple, Color.Teal };

        public ChartControl()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.White;
            Series = new SeriesCollection(Invalidate);
        }

        protected override Size DefaultSize { get { return new Size(300, 200); } }

        public object Diagram { get; set; }
        public SeriesCollection Series { get; private set; }
        public ChartTitleCollection Titles { get; } = new ChartTitleCollection();
        public ChartTitle TitleTemplate { get; set; }
        public Legend Legend { get; } = new Legend();

        /// <summary>
        /// This text is never drawn in this stub, unlike DevExpress, which shows it when the chart
        /// has no data.
        /// </summary>
        public EmptyChartText EmptyChartText { get; } = new EmptyChartText();
        /// <summary>The series as an array, as the designer saves them.</summary>
        public Series[] SeriesSerializable
        {
            get { return Series.ToArray(); }
            set { Series.Clear(); foreach (Series s in value) Series.Add(s); }
        }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        /// <summary>Saves the chart as drawn (at its size) as an image file of that format.</summary>
        public void ExportToImage(string filePath, System.Drawing.Imaging.ImageFormat format)
        {
            using (var bmp = new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1)))
            {
                using (var g = Graphics.FromImage(bmp)) { g.Clear(BackColor.A == 0 ? Color.White : BackColor); OnPaint(new PaintEventArgs(g, new Rectangle(Point.Empty, bmp.Size))); }
                bmp.Save(filePath, format);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            Rectangle area = ClientRectangle;
            area.Inflate(-10, -10);
            foreach (ChartTitle t in Titles.Where(t => t.Visible))
            {
                g.DrawString(t.Text, Font, Brushes.Black, area.Left + (area.Width - g.MeasureString(t.Text, Font).Width) / 2, area.Top);
                area = Rectangle.FromLTRB(area.Left, area.Top + Font.Height + 2, area.Right, area.Bottom);
            }
            if (Legend.Visible && Series.Count > 0)
            {
                int x = area.Right - 90;
                for (int i = 0; i < Series.Count; i++)
                {
                    using (var b = new SolidBrush(colors[i % colors.Length])) g.FillRectangle(b, x, area.Top + i * 16, 10, 10);
                    g.DrawString(Series[i].Name, Font, Brushes.Black, x + 14, area.Top + i * 16 - 2);
                }
                area.Width -= 100;
            }
            if (area.Width <= 0 || area.Height <= 0) return;
            var pie = Series.FirstOrDefault(s => s.View is PieSeriesView);
            if (pie != null) { DrawPie(g, area, pie); return; }
            var xy = Diagram as XYDiagram;
            if (xy == null || xy.AxisX.Visible) g.DrawLine(Pens.Black, area.Left, area.Bottom, area.Right, area.Bottom);
            if (xy == null || xy.AxisY.Visible) g.DrawLine(Pens.Black, area.Left, area.Top, area.Left, area.Bottom);
            // The value axis always runs from zero to the largest point value (at least 1), so
            // each axis' Range is ignored here, unlike DevExpress, which uses limits that have
            // been set.
            double max = Math.Max(1, Series.SelectMany(s => s.Points).Select(p => p.Value).DefaultIfEmpty(0).Max());
            int count = Math.Max(1, Series.Select(s => s.Points.Count).DefaultIfEmpty(0).Max());
            float slot = area.Width / (float)count;
            for (int si = 0; si < Series.Count; si++)
            {
                Series s = Series[si];
                Color c = colors[si % colors.Length];
                PointF[] pts = s.Points.Select((p, i) => new PointF(area.Left + slot * (i + 0.5f), area.Bottom - (float)(p.Value / max * area.Height))).ToArray();
                if (pts.Length == 0) continue;
                using (var pen = new Pen(c, 2)) using (var brush = new SolidBrush(c))
                {
                    if (s.View is LineSeriesView) { if (pts.Length > 1) g.DrawLines(pen, pts); }
                    else if (s.View is AreaSeriesView) g.FillPolygon(brush, new[] { new PointF(pts[0].X, area.Bottom) }.Concat(pts).Concat(new[] { new PointF(pts.Last().X, area.Bottom) }).ToArray());
                    else if (s.View is PointSeriesView) foreach (PointF p in pts) g.FillEllipse(brush, p.X - 3, p.Y - 3, 6, 6);
                    else
                    {
                        float w = slot * 0.8f / Series.Count;
                        foreach (PointF p in pts) g.FillRectangle(brush, p.X - slot * 0.4f + si * w, p.Y, w, area.Bottom - p.Y);
                    }
                }
            }
        }

        private void DrawPie(Graphics g, Rectangle area, Series s)
        {
            double total = s.Points.Sum(p => p.Value);
            if (total <= 0) return;
            int d = Math.Min(area.Width, area.Height);
            float start = 0;
            for (int i = 0; i < s.Points.Count; i++)
            {
                float sweep = (float)(s.Points[i].Value / total * 360);
                using (var b = new SolidBrush(colors[i % colors.Length])) g.FillPie(b, area.Left, area.Top, d, d, start, sweep);
                start += sweep;
            }
        }
    }
}
