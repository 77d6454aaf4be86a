// Stand-in for DevExpress.XtraBars.Bars (DevExpress.XtraBars): the bars of a BarManager.
using System.Collections.ObjectModel;

namespace DevExpress.XtraBars
{
    public class BarCollection : Collection<Bar>
    {
        private readonly BarManager manager;
        internal BarCollection(BarManager manager) { this.manager = manager; }

        public void AddRange(Bar[] bars) { foreach (Bar b in bars) Add(b); }

        protected override void InsertItem(int index, Bar item)
        {
            base.InsertItem(index, item);
            item.Manager = manager;
        }
    }
}
