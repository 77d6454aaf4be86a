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

        private System.Collections.Generic.Dictionary<string, object> named;

        /// <summary>The position among the tree list's columns of column (an index, a column or a
        /// field name); -1 when it is none of them.</summary>
        private int IndexOf(object column)
        {
            if (column is int) return (int)column;
            var list = TreeView as TreeList;
            if (list == null) return -1;
            if (column is Columns.TreeListColumn) return list.Columns.IndexOf((Columns.TreeListColumn)column);
            return list.Columns.FindIndex(c => c.FieldName == System.Convert.ToString(column));
        }

        /// <summary>The node's value in column (an index, a column or a field name); a name that is
        /// no column gives the value SetValue kept under it, else the bound row's field of that name.</summary>
        public object GetValue(object column)
        {
            int i = IndexOf(column);
            if (i >= 0) return GetValue(i);
            object v = null;
            if (named != null && named.TryGetValue(System.Convert.ToString(column), out v)) return v;
            var row = Tag as System.Data.DataRow;
            if (row != null && row.Table.Columns.Contains(System.Convert.ToString(column))) return row[System.Convert.ToString(column)];
            return null;
        }

        /// <summary>Sets the node's value in column (an index, a column or a field name); a name that
        /// is no column keeps the value under that name.</summary>
        public void SetValue(object column, object value)
        {
            int i = IndexOf(column);
            if (i >= 0)
            {
                object[] values = Values ?? new object[0];
                if (i >= values.Length) System.Array.Resize(ref values, i + 1);
                values[i] = value;
                Values = values;
                if (i == 0) Text = System.Convert.ToString(value);
                return;
            }
            if (named == null) named = new System.Collections.Generic.Dictionary<string, object>();
            named[System.Convert.ToString(column)] = value;
            (TreeView as TreeList)?.ShowNode(this);
        }
    }
}
