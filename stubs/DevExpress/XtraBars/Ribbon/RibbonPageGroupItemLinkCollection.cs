// Stand-in for DevExpress.XtraBars.Ribbon.RibbonPageGroupItemLinkCollection (DevExpress.XtraBars.Ribbon):
// the items of a ribbon group; each becomes a button: a plain item raises ItemClick, an item
// with a menu (sub item, gallery) shows that menu, a sub item's own menu under its entry.
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonPageGroupItemLinkCollection : Collection<BarItem>
    {
        private readonly Control host;
        internal RibbonPageGroupItemLinkCollection(Control host) { this.host = host; }

        protected override void InsertItem(int index, BarItem item)
        {
            base.InsertItem(index, item);
            var button = new Button { Text = item.Caption, AutoSize = true, Image = item.LargeGlyph ?? item.Glyph, TextImageRelation = TextImageRelation.ImageAboveText };
            button.HandleCreated += delegate { button.Text = item.Caption; };   // a caption set after the link
            button.Click += delegate
            {
                var entry = item.CreateToolStripItem() as ToolStripMenuItem;
                if (entry == null || !entry.HasDropDownItems) { item.PerformClick(); return; }
                // a menu of its own whose entries click the item's entries (the item's own drop-down,
                // shown without an owner, does not stay open under Mono)
                var menu = new ContextMenuStrip();
                Copy(entry.DropDownItems, menu.Items);
                menu.Show(button, 0, button.Height);
            };
            host.Controls.Add(button);
        }

        /// <summary>Copies a menu's entries (a sub menu's entries under their own entry).</summary>
        private static void Copy(ToolStripItemCollection from, ToolStripItemCollection to)
        {
            foreach (ToolStripItem t in from)
            {
                var src = t;
                var sub = src as ToolStripMenuItem;
                if (src is ToolStripSeparator) { to.Add(new ToolStripSeparator()); continue; }
                var copy = new ToolStripMenuItem(src.Text, src.Image) { Enabled = src.Enabled };
                if (sub != null && sub.HasDropDownItems) Copy(sub.DropDownItems, copy.DropDownItems);
                else copy.Click += delegate { src.PerformClick(); };
                to.Add(copy);
            }
        }
    }
}
