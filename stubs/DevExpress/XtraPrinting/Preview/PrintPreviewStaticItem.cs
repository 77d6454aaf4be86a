// Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem (DevExpress.XtraPrinting):
// a status text of the print preview (its format strings and alignment are stored).
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraPrinting.Preview
{
    public class PrintPreviewStaticItem : DevExpress.XtraBars.BarItem
    {
        private readonly List<object> strings = new List<object>();

        public List<object> Strings { get { return strings; } }

        public StringAlignment Alignment { get; set; }

        public DevExpress.XtraBars.BarStaticItemSize AutoSize { get; set; }
    }
}
