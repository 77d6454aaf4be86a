// Stand-in for Syncfusion.Windows.Forms.Tools.TreeViewAdv (Syncfusion.Tools): a tree view.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TreeViewAdv : TreeView, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public System.Drawing.Color BorderInnerColor { get; set; }
        public bool LoadOnDemand { get; set; }
    }
}
