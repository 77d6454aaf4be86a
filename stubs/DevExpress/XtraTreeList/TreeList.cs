// Stand-in for DevExpress.XtraTreeList.TreeList (DevExpress.XtraTreeList): a tree over data
// rows linked by KeyFieldName/ParentFieldName, shown as a TreeView.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraTreeList
{
    /// <summary>
    /// Unlike DevExpress, which draws a multi-column grid, this stub is a TreeView showing one text
    /// per node; columns only feed node values and exports.
    /// </summary>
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

        public Columns.TreeListColumnCollection Columns { get; } = new Columns.TreeListColumnCollection();
        public TreeListOptionsMenu OptionsMenu { get; } = new TreeListOptionsMenu();
        public TreeListOptionsCustomization OptionsCustomization { get; } = new TreeListOptionsCustomization();
        public TreeListSortInfo SortInfo { get; } = new TreeListSortInfo();
        public string PaintStyleName { get; set; }
        public LineStyle TreeLineStyle { get; set; }

        /// <summary>Adds a column showing the data field fieldName under caption (the field name when empty).</summary>
        public Columns.TreeListColumn AddColumn(string fieldName, string caption)
        {
            Columns.TreeListColumn column = Columns.Add();
            column.FieldName = fieldName;
            column.Caption = string.IsNullOrEmpty(caption) ? fieldName : caption;
            column.VisibleIndex = Columns.Count - 1;
            return column;
        }

        /// <summary>Adds a node with one value per column under parentNode (at the top when Nothing);
        /// the first value is its text.</summary>
        public Nodes.TreeListNode AppendNode(object nodeData, Nodes.TreeListNode parentNode)
        {
            object[] values = nodeData as object[] ?? new object[] { nodeData };
            var node = new Nodes.TreeListNode(values.Length > 0 ? System.Convert.ToString(values[0]) : "", null);
            node.Values = values;
            if (parentNode != null) parentNode.Nodes.Add(node); else Nodes.Add(node);
            return node;
        }

        /// <summary>Writes the nodes, one line each (values tab-separated, indented by level), to fileName.</summary>
        public void ExportToText(string fileName)
        {
            var sb = new System.Text.StringBuilder();
            WriteNodes(Nodes, 0, sb);
            System.IO.File.WriteAllText(fileName, sb.ToString());
        }
        /// <summary>
        /// These exports all write the same tab-separated text as ExportToText, not HTML, MHT, PDF,
        /// RTF or spreadsheet files.
        /// </summary>
        public void ExportToHtml(string fileName) { ExportToText(fileName); }
        public void ExportToMht(string fileName) { ExportToText(fileName); }
        public void ExportToPdf(string fileName) { ExportToText(fileName); }
        public void ExportToRtf(string fileName) { ExportToText(fileName); }
        public void ExportToXls(string fileName) { ExportToText(fileName); }
        public void ExportToExcel(string fileName) { ExportToText(fileName); }

        private static void WriteNodes(TreeNodeCollection nodes, int level, System.Text.StringBuilder sb)
        {
            foreach (TreeNode n in nodes)
            {
                var ln = n as Nodes.TreeListNode;
                object[] values = ln != null && ln.Values != null ? ln.Values : new object[] { n.Text };
                sb.Append(new string('\t', level));
                sb.AppendLine(string.Join("\t", System.Array.ConvertAll(values, v => System.Convert.ToString(v))));
                WriteNodes(n.Nodes, level + 1, sb);
            }
        }

        public void ClearNodes() { Nodes.Clear(); }
        public void ClearColumns() { Columns.Clear(); }
        public void BeginUnboundLoad() { BeginUpdate(); }
        public void EndUnboundLoad() { EndUpdate(); }

        /// <summary>
        /// Setting DataSource or DataMember here builds nothing; nodes appear only after
        /// RefreshDataSource is called, whereas DevExpress binds as soon as the source is set.
        /// </summary>
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        /// <summary>The column whose value is each node's text (the first other column if unset).</summary>
        public string DisplayFieldName { get; set; }

        public event CustomDrawNodeCellEventHandler CustomDrawNodeCell;
        public event GetStateImageEventHandler GetStateImage;
        public event GetCustomNodeCellStyleEventHandler NodeCellStyle;
        /// <summary>Asks for the text a node shows in its first column (raised when a value of the node changes).</summary>
        public event System.EventHandler<GetNodeDisplayValueEventArgs> GetNodeDisplayValue;

        internal void ShowNode(Nodes.TreeListNode node)
        {
            if (GetNodeDisplayValue == null || Columns.Count == 0) return;
            var e = new GetNodeDisplayValueEventArgs(node, Columns[0], node.GetValue(0));
            GetNodeDisplayValue(this, e);
            node.Text = System.Convert.ToString(e.Value);
        }

        public void SetFocusedNode(Nodes.TreeListNode node) { FocusedNode = node; }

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
            // The one text a node shows: DisplayFieldName, else the first text column (a tick or a
            // number column before it is left out), else the first column that is no key.
            string textField = DisplayFieldName;
            if (string.IsNullOrEmpty(textField))
                foreach (System.Data.DataColumn c in table.Columns)
                    if (c.ColumnName != KeyFieldName && c.ColumnName != ParentFieldName && c.DataType == typeof(string)) { textField = c.ColumnName; break; }
            if (string.IsNullOrEmpty(textField))
                foreach (System.Data.DataColumn c in table.Columns)
                    if (c.ColumnName != KeyFieldName && c.ColumnName != ParentFieldName) { textField = c.ColumnName; break; }
            var byKey = new System.Collections.Generic.Dictionary<string, Nodes.TreeListNode>();
            foreach (System.Data.DataRow r in table.Rows)
            {
                var node = new Nodes.TreeListNode(System.Convert.ToString(r[textField]), r);
                // CustomDrawNodeCell and GetStateImage are raised once per row while the nodes are
                // built, not on each paint as in DevExpress, and the CellText returned becomes the
                // node's fixed text.
                var e = new CustomDrawNodeCellEventArgs(node, node.Text) { Column = new Columns.TreeListColumn(textField) };
                CustomDrawNodeCell?.Invoke(this, e);
                node.Text = e.CellText;
                if (e.Appearance.Options.UseBackColor) node.BackColor = e.Appearance.BackColor;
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
            // NodeCellStyle likewise runs only once per node at build time, and only ForeColor and
            // Font are carried back to the node.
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
