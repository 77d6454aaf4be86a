// Stand-in for DevExpress.XtraTreeList.Nodes.TreeListNode (DevExpress.XtraTreeList): one node of
// a TreeList, a TreeNode holding its data row.
using System.Windows.Forms;

namespace DevExpress.XtraTreeList.Nodes
{
    public class TreeListNode : TreeNode
    {
        public TreeListNode() { }
        public TreeListNode(string text, object tag) : base(text) { Tag = tag; }

        public TreeListNode ParentNode { get { return Parent as TreeListNode; } }

        public CheckState CheckState
        {
            get { return Checked ? CheckState.Checked : CheckState.Unchecked; }
            set { Checked = value != CheckState.Unchecked; }
        }

        public int StateImageIndex { get; set; } = -1;
        public bool HasChildren { get { return Nodes.Count > 0; } }

        /// <summary>The node's cell values, one per column (set by TreeList.AppendNode).</summary>
        internal object[] Values { get; set; }
        /// <summary>The node's value in column columnIndex (Nothing past its values).</summary>
        public object GetValue(int columnIndex)
        {
            return Values != null && columnIndex >= 0 && columnIndex < Values.Length ? Values[columnIndex] : null;
        }
    }
}
