// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress.XtraReports): a report with
// bands, styles, page settings, its parameters and PrintingSystem; CreateDocument raises
// BeforePrint (so the report fills its data) and lays out a page listing the report's name and
// parameter values, then the labels of its bands (text and borders where they are placed);
// ShowPreview shows that page. SaveLayout writes the layout (name and parameters) as XML.
using System.Collections.Generic;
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
            foreach (Band b in Bands)
            {
                foreach (XRControl c in b.Controls)
                    if (c.Visible) g.DrawString(c.Text ?? "", Color.Black, new RectangleF(c.LocationFloat.X, y + c.LocationFloat.Y, c.WidthF, c.HeightF), c.Borders);
                y += b.Height;
            }
            printingSystem.SetContent(g, null);
        }

        /// <summary>Builds the document and shows it in a preview window.</summary>
        public void ShowPreview()
        {
            CreateDocument();
            using (var f = new System.Windows.Forms.Form { Text = "Preview", WindowState = System.Windows.Forms.FormWindowState.Maximized })
            using (var preview = new DevExpress.XtraPrinting.Control.PrintControl { Dock = System.Windows.Forms.DockStyle.Fill, PrintingSystem = printingSystem })
            {
                f.Controls.Add(preview);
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
