// Stand-in for DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs (DevExpress.XtraTreeList):
// the node cell being drawn and its text.
using System;

namespace DevExpress.XtraTreeList
{
    public class CustomDrawNodeCellEventArgs : EventArgs
    {
        public CustomDrawNodeCellEventArgs(Nodes.TreeListNode node, string cellText) { Node = node; CellText = cellText; }
        public Nodes.TreeListNode Node { get; private set; }
        public string CellText { get; set; }
        public bool Handled { get; set; }
    }

    public delegate void CustomDrawNodeCellEventHandler(object sender, CustomDrawNodeCellEventArgs e);
}
