// Stand-in for DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs (DevExpress.XtraTreeList):
// the node and column of a cell about to be drawn, and the appearance the handler may change.
using System;
using DevExpress.Utils;

namespace DevExpress.XtraTreeList
{
    public class GetCustomNodeCellStyleEventArgs : EventArgs
    {
        public GetCustomNodeCellStyleEventArgs(Nodes.TreeListNode node, Columns.TreeListColumn column, AppearanceObject appearance)
        {
            Node = node; Column = column; Appearance = appearance;
        }
        public Nodes.TreeListNode Node { get; private set; }
        public Columns.TreeListColumn Column { get; private set; }
        public AppearanceObject Appearance { get; private set; }
    }

    public delegate void GetCustomNodeCellStyleEventHandler(object sender, GetCustomNodeCellStyleEventArgs e);
}
