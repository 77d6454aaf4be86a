// Stand-in for DevExpress.XtraTreeList.TreeList (DevExpress.XtraTreeList): a tree over data
// rows linked by KeyFieldName/ParentFieldName, shown as a TreeView.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraTreeList
{
    public class TreeList : TreeView, ISupportInitialize
    {
        public string KeyFieldName { get; set; }
        public string ParentFieldName { get; set; }
        public object SelectImageList { get; set; }
        public TreeListAppearance Appearance { get; } = new TreeListAppearance();
        public TreeListOptionsBehavior OptionsBehavior { get; } = new TreeListOptionsBehavior();
        public TreeListOptionsPrint OptionsPrint { get; } = new TreeListOptionsPrint();
        public TreeListOptionsView OptionsView { get; } = new TreeListOptionsView(null);

        public TreeList() { OptionsView = new TreeListOptionsView(this); }

        public object DataSource { get; set; }
        public string DataMember { get; set; }
        /// <summary>The column whose value is each node's text (the first other column if unset).</summary>
        public string DisplayFieldName { get; set; }

        public event CustomDrawNodeCellEventHandler CustomDrawNodeCell;
        public event GetStateImageEventHandler GetStateImage;
        public event GetCustomNodeCellStyleEventHandler NodeCellStyle;

        public Nodes.TreeListNode FocusedNode
        {
            get { return SelectedNode as Nodes.TreeListNode; }
            set { SelectedNode = value; }
        }

        /// <summary>Builds the nodes from the DataSource rows, children under the row whose
        /// KeyFieldName value is their ParentFieldName value.</summary>
        public void RefreshDataSource()
        {
            Nodes.Clear();
            System.Data.DataTable table = DataSource as System.Data.DataTable;
            if (table == null && DataSource is System.Data.DataSet ds)
                table = string.IsNullOrEmpty(DataMember) ? (ds.Tables.Count > 0 ? ds.Tables[0] : null) : ds.Tables[DataMember];
            if (table == null && DataSource is System.Data.DataView dv) table = dv.ToTable();
            if (table == null) return;
            string textField = DisplayFieldName;
            if (string.IsNullOrEmpty(textField))
                foreach (System.Data.DataColumn c in table.Columns)
                    if (c.ColumnName != KeyFieldName && c.ColumnName != ParentFieldName) { textField = c.ColumnName; break; }
            var byKey = new System.Collections.Generic.Dictionary<string, Nodes.TreeListNode>();
            foreach (System.Data.DataRow r in table.Rows)
            {
                var node = new Nodes.TreeListNode(System.Convert.ToString(r[textField]), r);
                var e = new CustomDrawNodeCellEventArgs(node, node.Text);
                CustomDrawNodeCell?.Invoke(this, e);
                node.Text = e.CellText;
                var g = new GetStateImageEventArgs(node);
                GetStateImage?.Invoke(this, g);
                node.StateImageIndex = g.NodeImageIndex;
                if (!string.IsNullOrEmpty(KeyFieldName)) byKey[System.Convert.ToString(r[KeyFieldName])] = node;
            }
            foreach (Nodes.TreeListNode node in byKey.Values)
            {
                var r = (System.Data.DataRow)node.Tag;
                Nodes.TreeListNode parent = null;
                if (!string.IsNullOrEmpty(ParentFieldName)) byKey.TryGetValue(System.Convert.ToString(r[ParentFieldName]), out parent);
                if (parent != null && parent != node) parent.Nodes.Add(node); else Nodes.Add(node);
            }
            if (NodeCellStyle != null)
                foreach (Nodes.TreeListNode node in byKey.Values)
                {
                    var style = new GetCustomNodeCellStyleEventArgs(node, new Columns.TreeListColumn { FieldName = textField }, new DevExpress.Utils.AppearanceObject());
                    style.Appearance.ForeColor = node.ForeColor;
                    style.Appearance.Font = node.NodeFont;
                    NodeCellStyle(this, style);
                    node.ForeColor = style.Appearance.ForeColor;
                    node.NodeFont = style.Appearance.Font;
                }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
