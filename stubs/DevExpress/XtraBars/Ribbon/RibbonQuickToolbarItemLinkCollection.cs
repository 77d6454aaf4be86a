// Stand-in for DevExpress.XtraBars.Ribbon.RibbonQuickToolbarItemLinkCollection (DevExpress.XtraBars):
// the items of a ribbon's quick access toolbar (only stored).
using System.Collections.ObjectModel;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonQuickToolbarItemLinkCollection : Collection<BarItem>
    {
        public void Add(BarItem item, bool beginGroup) { Add(item); }
    }
}
