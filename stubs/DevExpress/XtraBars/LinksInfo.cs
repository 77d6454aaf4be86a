// Stand-in for DevExpress.XtraBars.LinksInfo (DevExpress.XtraBars): the links of a bar or sub
// menu; fills a strip's item list with one ToolStripItem per visible link.
using System;
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class LinksInfo : Collection<LinkPersistInfo>
    {
        private readonly Action changed;
        internal LinksInfo(Action changed) { this.changed = changed; }

        public void AddRange(LinkPersistInfo[] links)
        {
            foreach (LinkPersistInfo l in links) base.InsertItem(Count, l);
            changed?.Invoke();
        }

        protected override void InsertItem(int index, LinkPersistInfo item)
        {
            base.InsertItem(index, item);
            changed?.Invoke();
        }

        internal void Fill(ToolStripItemCollection target)
        {
            var old = new ToolStripItem[target.Count];
            target.CopyTo(old, 0);
            target.Clear();
            foreach (ToolStripItem t in old) t.Dispose();
            foreach (LinkPersistInfo link in this)
            {
                if (link.Item == null || link.Item.Visibility == BarItemVisibility.Never) continue;
                if (link.BeginGroup && target.Count > 0) target.Add(new ToolStripSeparator());
                target.Add(link.Item.CreateToolStripItem());
            }
        }
    }
}
