// Stand-in for DevExpress.XtraReports.UI.XtraReport (DevExpress.XtraReports): a report with
// bands, styles and page settings; CreateDocument raises BeforePrint so the report fills its
// data.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Printing;

namespace DevExpress.XtraReports.UI
{
    public class XtraReport : Component
    {
        public List<Band> Bands { get; } = new List<Band>();
        public List<XRControlStyle> StyleSheet { get; } = new List<XRControlStyle>();
        public Watermark Watermark { get; } = new Watermark();
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public int PageWidth { get; set; }
        public int PageHeight { get; set; }
        public PaperKind PaperKind { get; set; }
        public float Dpi { get; set; } = 100f;
        public string Version { get; set; }
        public string Name { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }

        public event PrintEventHandler BeforePrint;

        public void CreateDocument() { BeforePrint?.Invoke(this, new PrintEventArgs()); }
    }
}
