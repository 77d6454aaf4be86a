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
        /// <summary>How the cell is painted (its back colour is used for the cell).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get; } = new DevExpress.Utils.AppearanceObject();
        /// <summary>The column of the cell (the tree's text column).</summary>
        public Columns.TreeListColumn Column { get; set; } = new Columns.TreeListColumn();
        public int NodeImageIndex { get { return Node?.StateImageIndex ?? -1; } set { if (Node != null) Node.StateImageIndex = value; } }
    }

    public delegate void CustomDrawNodeCellEventHandler(object sender, CustomDrawNodeCellEventArgs e);
}
