// Stand-in for DevExpress.XtraBars.BarMdiChildrenListItem (DevExpress.XtraBars): the list of
// the form's MDI children; choosing one activates it.
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class BarMdiChildrenListItem : BarItem
    {
        public string ListWindowText { get; set; }
        /// <summary>
        /// Stored only; DevExpress uses it to decide what shows with no MDI children, the stub
        /// ignores it.
        /// </summary>
        public bool ShowEmptyList { get; set; } = true;

        protected internal override ToolStripItem CreateToolStripItem()
        {
            var mi = new ToolStripMenuItem(string.IsNullOrEmpty(Caption) ? ListWindowText : Caption) { Name = Name };
            SetUp(mi);
            mi.DropDownItems.Add(new ToolStripMenuItem(""));
            mi.DropDownOpening += delegate
            {
                mi.DropDownItems.Clear();
                var f = Manager?.Form as Form;
                if (f == null || !f.IsMdiContainer) return;
                foreach (Form child in f.MdiChildren)
                {
                    Form c = child;
                    var entry = new ToolStripMenuItem(c.Text) { Checked = c == f.ActiveMdiChild };
                    entry.Click += delegate { c.Activate(); };
                    mi.DropDownItems.Add(entry);
                }
            };
            return mi;
        }
    }
}
