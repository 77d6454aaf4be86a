// Stand-in for DevExpress.Utils.KeyShortcut (DevExpress.Utils): a shortcut key (stored).
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public class KeyShortcut
    {
        public KeyShortcut() { }
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; set; }
    }
}
