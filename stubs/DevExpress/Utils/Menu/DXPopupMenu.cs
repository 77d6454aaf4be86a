// Stand-in for DevExpress.Utils.Menu.DXPopupMenu (DevExpress.Utils): a popup menu, shown as a
// ContextMenuStrip.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils.Menu
{
    public class DXPopupMenu : DXMenuItem
    {
        public List<DXMenuItem> Items { get; } = new List<DXMenuItem>();

        /// <summary>
        /// Visible and BeginGroup are ignored here: hidden items still show and no separator
        /// appears, unlike DevExpress.
        /// </summary>
        public void ShowPopup(Control control, Point location)
        {
            ContextMenuStrip strip = new ContextMenuStrip();
            foreach (DXMenuItem item in Items)
            {
                DXMenuItem it = item;
                ToolStripMenuItem mi = new ToolStripMenuItem(it.Caption, it.Image, delegate { it.PerformClick(); });
                mi.Enabled = it.Enabled;
                mi.Checked = it is DXMenuCheckItem && ((DXMenuCheckItem)it).Checked;
                strip.Items.Add(mi);
            }
            strip.Show(control, location);
        }
    }
}
