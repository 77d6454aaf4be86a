// Stand-in for DevExpress.XtraTreeList.GetStateImageEventArgs (DevExpress.XtraTreeList): the
// node whose state image is asked for, and the image index to show.
using System;

namespace DevExpress.XtraTreeList
{
    public class GetStateImageEventArgs : EventArgs
    {
        public GetStateImageEventArgs(Nodes.TreeListNode node) { Node = node; NodeImageIndex = node?.StateImageIndex ?? -1; }
        public Nodes.TreeListNode Node { get; private set; }
        public int NodeImageIndex { get; set; }
    }

    public delegate void GetStateImageEventHandler(object sender, GetStateImageEventArgs e);
}
