// Stand-in for Syncfusion.Windows.Forms.Tools.TreeNodeAdv (Syncfusion.Tools): a node of a
// TreeViewAdv (a Windows Forms tree node).
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TreeNodeAdv : TreeNode
    {
        public TreeNodeAdv() { }
        public TreeNodeAdv(string text) : base(text) { }
    }
}
