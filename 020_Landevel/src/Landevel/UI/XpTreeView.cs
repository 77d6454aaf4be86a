using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// TreeView that places itself in the given container, filling it.
    /// </summary>
    public class XpTreeView : TreeView
    {
        public XpTreeView()
        {
        }

        public XpTreeView(Control container) : this()
        {
            Dock = DockStyle.Fill;
            HideSelection = false;
            container.Controls.Add(this);
        }
    }
}
