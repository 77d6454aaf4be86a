// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.Bar (Syncfusion.Tools): a named tool or
// menu bar of a MainFrameBarManager, holding its items and their image list.
using System.Collections.Generic;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class Bar
    {
        public Bar() { }
        public Bar(MainFrameBarManager manager, string barName) { BarName = barName; }

        public string BarName { get; set; }
        public string Name { get; set; }
        public ImageList Images { get; set; }
        public List<BarItem> Items { get; } = new List<BarItem>();
    }
}
