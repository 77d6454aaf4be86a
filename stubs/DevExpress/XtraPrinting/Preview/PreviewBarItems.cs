// Stand-in for the item list of DevExpress.XtraPrinting.Preview.PreviewBar
// (DevExpress.XtraPrinting): adding an item links it on the bar.
using DevExpress.XtraBars;

namespace DevExpress.XtraPrinting.Preview
{
    public class PreviewBarItems
    {
        private readonly Bar bar;

        internal PreviewBarItems(Bar bar)
        {
            this.bar = bar;
        }

        public void Add(BarItem item)
        {
            bar.LinksPersistInfo.Add(new LinkPersistInfo(item));
        }
    }
}
