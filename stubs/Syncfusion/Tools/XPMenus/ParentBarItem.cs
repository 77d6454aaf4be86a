// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.ParentBarItem (Syncfusion.Tools): an item
// holding sub items (a popup menu's content).
using System.Collections.Generic;
using System.Drawing;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class ParentBarItem : BarItem
    {
        public Size SubItemsSize { get; set; }
        public List<BaseItem> Items { get; } = new List<BaseItem>();
    }
}
