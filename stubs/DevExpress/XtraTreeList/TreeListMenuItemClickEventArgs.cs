// Stand-in for DevExpress.XtraTreeList.TreeListMenuItemClickEventArgs (DevExpress.XtraTreeList):
// the column whose context-menu item was clicked, and whether the click was handled.
using System;

namespace DevExpress.XtraTreeList
{
    public class TreeListMenuItemClickEventArgs : EventArgs
    {
        public TreeListMenuItemClickEventArgs(Columns.TreeListColumn column) { Column = column; }
        public Columns.TreeListColumn Column { get; private set; }
        public bool Handled { get; set; }
    }
}
