// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress.XtraReports): a report with
// bands, styles, page settings, its parameters and PrintingSystem; CreateDocument raises
// BeforePrint (so the report fills its data) and lays out a page listing the report's name and
// parameter values, then its visible bands in the order a report prints them (headers, detail
// with its detail reports, footers), each band's elements where they are placed (labels and
// table cells with their text, font, colours and borders; lines; page number or date), sizes
// taken from each element's units (Dpi) to hundredths of an inch; ShowPreview shows that page
// in a preview window with a Close button (Escape closes it too). SaveLayout writes the layout
// (name and parameters) as XML.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using System.Drawing.Printing;
using System.Xml.Linq;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.UI
{
    public class XtraReport : Band
    {
        private readonly PrintingSystem printingSystem = new PrintingSystem();
        private readonly ParameterCollection parameters = new ParameterCollection();

        public PrintingSystem PrintingSystem { get { return printingSystem; } }
        public ParameterCollection Parameters { get { return parameters; } }
        public List<Band> Bands { get; } = new List<Band>();
        public List<XRControlStyle> StyleSheet { get; } = new List<XRControlStyle>();
        public Watermark Watermark { get; } = new Watermark();
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        /// <summary>Whether the report may be published (exported/e-mailed); stored.</summary>
        public bool CanPublish { get; set; }
        public int PageWidth { get; set; }
        public int PageHeight { get; set; }
        public bool Landscape { get; set; }
        public PaperKind PaperKind { get; set; }
        public string Version { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public DevExpress.XtraReports.ScriptsSource ScriptsSource { get; set; }
        /// <summary>The binding source the designer hands the report its data through; stored.</summary>
        public object BindingSource { get; set; }

        public event PrintEventHandler BeforePrint;

        public void CreateDocument()
        {
            BeforePrint?.Invoke(this, new PrintEventArgs());
            BrickGraphics g = new BrickGraphics();
            float y = 0;
            string title = string.IsNullOrEmpty(Name) ? GetType().Name : Name;
            g.DrawString(title, Color.Black, new RectangleF(0, y, 600, 24), BorderSide.None);
            y += 28;
            foreach (Parameter p in parameters)
            {
                g.DrawString(p.Name + ": " + p.Value, Color.Black, new RectangleF(0, y, 600, 20), BorderSide.None);
                y += 20;
            }
            DrawBands(g, Bands, y);
            printingSystem.SetContent(g, null);
        }

        private static readonly Type[] BandOrder = { typeof(ReportHeaderBand), typeof(PageHeaderBand), typeof(GroupHeaderBand), typeof(DetailBand), typeof(DetailReportBand), typeof(GroupFooterBand), typeof(ReportFooterBand), typeof(PageFooterBand) };

        /// <summary>Draws the visible bands from y on (a detail band's and a detail report's own bands after it) and gives the y below them.</summary>
        private float DrawBands(BrickGraphics g, IEnumerable<Band> bands, float y)
        {
            foreach (Band b in bands.OrderBy(b => Array.IndexOf(BandOrder, b.GetType())))
            {
                if (!b.Visible) continue;
                DrawControls(g, b.Controls, 0, y, b.Font ?? Font);
                y += b.HeightF * 100f / b.Dpi;
                List<Band> inner = b is DetailBand ? ((DetailBand)b).Bands : b is DetailReportBand ? ((DetailReportBand)b).Bands : null;
                if (inner != null) y = DrawBands(g, inner, y);
            }
            return y;
        }

        private static RectangleF Bounds(XRControl c, float x, float y)
        {
            float s = 100f / c.Dpi;
            return new RectangleF(x + c.LocationFloat.X * s, y + c.LocationFloat.Y * s, c.WidthF * s, c.HeightF * s);
        }

        private static void DrawControls(BrickGraphics g, IEnumerable<XRControl> controls, float x, float y, Font font)
        {
            foreach (XRControl c in controls)
            {
                if (!c.Visible) continue;
                RectangleF r = Bounds(c, x, y);
                XRTable table = c as XRTable;
                if (table != null) DrawTable(g, table, r, c.Font ?? font);
                else Draw(g, c, r, c.Font ?? font, BorderSide.None);
                DrawControls(g, c.Controls, r.X, r.Y, c.Font ?? font);
            }
        }

        /// <summary>The rows and their cells share the table's height and width by their weights.</summary>
        private static void DrawTable(BrickGraphics g, XRTable table, RectangleF r, Font font)
        {
            double rows = table.Rows.Sum(row => row.Weight);
            float y = r.Y;
            foreach (XRTableRow row in table.Rows)
            {
                float h = (float)(r.Height * row.Weight / rows);
                double cells = row.Cells.Sum(cell => cell.Weight);
                float x = r.X;
                foreach (XRTableCell cell in row.Cells)
                {
                    float w = (float)(r.Width * cell.Weight / cells);
                    if (cell.Visible && row.Visible) Draw(g, cell, new RectangleF(x, y, w, h), cell.Font ?? row.Font ?? font, table.Borders);
                    x += w;
                }
                y += h;
            }
        }

        private static void Draw(BrickGraphics g, XRControl c, RectangleF r, Font font, BorderSide tableBorders)
        {
            g.Font = font ?? SystemFonts.DefaultFont;
            g.BrushColor = c.BackColor;
            if (c is XRLine) { g.DrawString("", Color.Black, new RectangleF(r.X, r.Y + r.Height / 2, r.Width, 0), BorderSide.Top); return; }
            XRPageInfo info = c as XRPageInfo;
            string text = info != null && string.IsNullOrEmpty(c.Text) ? string.Format(info.Format ?? "{0}", info.PageInfo == PageInfo.DateTime ? (object)DateTime.Now : 1, 1) : c.Text;
            g.DrawString(text ?? "", c.ForeColor.IsEmpty ? Color.Black : c.ForeColor, r, c.Borders == BorderSide.None ? tableBorders : c.Borders);
        }

        /// <summary>Builds the document and shows it in a preview window, which its Close button or Escape closes.</summary>
        public void ShowPreview()
        {
            CreateDocument();
            using (var f = new System.Windows.Forms.Form { Text = "Preview", Size = new Size(900, 700), StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen })
            using (var preview = new DevExpress.XtraPrinting.Control.PrintControl { Dock = System.Windows.Forms.DockStyle.Fill, PrintingSystem = printingSystem })
            using (var close = new System.Windows.Forms.Button { Text = "Close", Dock = System.Windows.Forms.DockStyle.Top, DialogResult = System.Windows.Forms.DialogResult.Cancel })
            {
                f.Controls.Add(preview);
                f.Controls.Add(close);
                f.CancelButton = close;
                f.ShowDialog();
            }
        }

        public void SaveLayout(string fileName)
        {
            XElement root = new XElement("XtraReport", new XAttribute("Type", GetType().FullName));
            foreach (Parameter p in parameters)
                root.Add(new XElement("Parameter", new XAttribute("Name", p.Name ?? ""), new XAttribute("Value", p.Value ?? "")));
            root.Save(fileName);
        }
    }
}
