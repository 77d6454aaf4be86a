// Stand-in for DevExpress.XtraTreeList.GetNodeDisplayValueEventArgs (DevExpress.XtraTreeList): the
// node and column whose cell is shown, and the value to show in it.
using System;

namespace DevExpress.XtraTreeList
{
    public class GetNodeDisplayValueEventArgs : EventArgs
    {
        public GetNodeDisplayValueEventArgs(Nodes.TreeListNode node, Columns.TreeListColumn column, object value) { Node = node; Column = column; Value = value; }
        public Nodes.TreeListNode Node { get; private set; }
        public Columns.TreeListColumn Column { get; private set; }
        public object Value { get; set; }
    }
}
