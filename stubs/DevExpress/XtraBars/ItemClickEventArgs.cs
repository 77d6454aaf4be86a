// Stand-in for DevExpress.XtraBars.ItemClickEventArgs (DevExpress.XtraBars): the clicked item.
using System;

namespace DevExpress.XtraBars
{
    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; private set; }
    }
}
