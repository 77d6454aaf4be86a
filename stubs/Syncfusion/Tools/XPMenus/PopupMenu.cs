// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.PopupMenu (Syncfusion.Tools): a context
// menu shown from its ParentBarItem's items.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    /// <summary>
    /// Each Show call builds a new ContextMenuStrip from ParentBarItem's items, and shows it empty
    /// when ParentBarItem is null.
    /// </summary>
    public class PopupMenu : Component
    {
        public PopupMenu() { }
        public PopupMenu(IContainer container) { container?.Add(this); }

        public ParentBarItem ParentBarItem { get; set; }
        public bool Office2003Menu { get; set; }

        public void Show(Control control, Point location)
        {
            var menu = new ContextMenuStrip();
            if (ParentBarItem != null)
                foreach (BarItem item in ParentBarItem.Items)
                {
                    BarItem i = item;
                    if (i.BeginGroup && menu.Items.Count > 0) menu.Items.Add(new ToolStripSeparator());
                    menu.Items.Add(i.Text, null, delegate { i.PerformClick(); }).Enabled = i.Enabled;
                }
            menu.Show(control, location);
        }
    }
}
