// Stand-in for part of DevExpress.XtraTreeList.Nodes (DevExpress.XtraTreeList): in DevExpress,
// TreeList.Nodes holds TreeListNode items, so code reads node.ParentNode on them; the stand-in
// TreeList's Nodes is the TreeView's collection of TreeNode, and this gives those nodes ParentNode.
using System.Windows.Forms;

namespace DevExpress.XtraTreeList.Nodes
{
    public static class TreeListNodeExtensions
    {
        /// <summary>The node's parent node (Nothing at the top).</summary>
        public static TreeListNode ParentNode(this TreeNode node)
        {
            return node.Parent as TreeListNode;
        }
    }
}
