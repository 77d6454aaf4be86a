// Stand-in for DevExpress.XtraBars.BarCheckItem (DevExpress.XtraBars): an item with a check
// mark that a click toggles before ItemClick is raised.
using System.Collections.Generic;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class BarCheckItem : BarItem
    {
        private bool isChecked;
        private readonly List<ToolStripMenuItem> entries = new List<ToolStripMenuItem>();

        /// <summary>
        /// Each built menu entry mirrors it; unlike DevExpress, changing it raises no
        /// CheckedChanged event.
        /// </summary>
        public bool Checked
        {
            get { return isChecked; }
            set { isChecked = value; foreach (var e in entries) e.Checked = value; }
        }

        protected internal override void OnClick()
        {
            Checked = !Checked;
            base.OnClick();
        }

        protected internal override ToolStripItem CreateToolStripItem()
        {
            var mi = (ToolStripMenuItem)base.CreateToolStripItem();
            mi.Checked = isChecked;
            entries.Add(mi);
            mi.Disposed += delegate { entries.Remove(mi); };
            return mi;
        }
    }
}
