// Stand-in for DevExpress.XtraBars.BarSubItem (DevExpress.XtraBars): a sub menu; its entry's
// drop-down is filled from its links each time it opens.
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class BarSubItem : BarItem, BarPopupBase
    {
        public System.Drawing.Size Size { get; set; }
        public BarSubItem() { LinksPersistInfo = new LinksInfo(null); }

        public LinksInfo LinksPersistInfo { get; private set; }
        public bool ShowScrollBarInLinksMenu { get; set; }
        public bool TwoColumnsLinksMenu { get; set; }

        protected internal override ToolStripItem CreateToolStripItem()
        {
            var mi = new ToolStripMenuItem(Caption) { Name = Name, Enabled = Enabled };
            SetUp(mi);
            Fill(mi);
            mi.DropDownOpening += delegate { Fill(mi); };
            return mi;
        }

        private void Fill(ToolStripMenuItem mi)
        {
            LinksPersistInfo.Fill(mi.DropDownItems);
        }
    }
}
