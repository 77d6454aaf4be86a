// Stand-in for the watermark settings of DevExpress.XtraReports.UI.XtraReport (DevExpress.XtraReports): the
// watermark text settings of a report; stored.
using System.Drawing;

namespace DevExpress.XtraReports.UI
{
    public class Watermark
    {
        public string Text { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public int TextTransparency { get; set; }
        public bool ImageTiling { get; set; }
        public bool ShowBehind { get; set; }
    }
}
