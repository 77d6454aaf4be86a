// Stand-in for DevExpress.XtraGrid.Columns.GridColumn (DevExpress.XtraGrid): one column of a
// GridView, over the grid's own column.
namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn
    {
        public GridColumn() { }
        internal GridColumn(System.Windows.Forms.DataGridViewColumn column) { Column = column; }
        internal System.Windows.Forms.DataGridViewColumn Column { get; private set; }
        private string fieldName, caption; private bool visible = true; private int width = 75;
        public string FieldName { get { return Column?.DataPropertyName ?? fieldName; } set { fieldName = value; if (Column != null) Column.DataPropertyName = value; } }
        public string Caption { get { return Column?.HeaderText ?? caption; } set { caption = value; if (Column != null) Column.HeaderText = value; } }
        public bool Visible { get { return Column?.Visible ?? visible; } set { visible = value; if (Column != null) Column.Visible = value; } }
        public int Width { get { return Column?.Width ?? width; } set { width = value; if (Column != null) Column.Width = value; } }
    }
}
