// Stand-in for DevExpress.XtraBars.PopupMenu (DevExpress.XtraBars): a context menu of bar
// items; shown as a ContextMenuStrip whose entries click the items.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public class PopupMenu : Component, ISupportInitialize
    {
        public PopupMenu() { }
        public PopupMenu(IContainer container) : this() { container?.Add(this); }

        public string Name { get; set; }
        public BarManager Manager { get; set; }
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo(null);

        public event CancelEventHandler BeforePopup;

        public void ShowPopup(Point screenPoint)
        {
            var e = new CancelEventArgs();
            BeforePopup?.Invoke(this, e);
            if (e.Cancel) return;
            var menu = new ContextMenuStrip();
            // Each link with an item becomes a plain entry. BeginGroup adds no separator here and
            // hidden items still show, unlike DevExpress, which separates groups and hides items
            // whose Visibility is Never.
            foreach (LinkPersistInfo link in LinksPersistInfo)
            {
                BarItem item = link.Item;
                if (item == null) continue;
                menu.Items.Add(item.Caption, null, (s, a) => item.PerformClick());
            }
            menu.Show(screenPoint);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
