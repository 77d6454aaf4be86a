// Stand-in for DevExpress.XtraGrid.Columns.GridColumn (DevExpress.XtraGrid): a column of a
// GridView, over the grid's DataGridView column of the same field.
using System.Windows.Forms;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn
    {
        internal GridColumn(DataGridViewColumn column)
        {
            Column = column;
            OptionsColumn = new GridColumnOptions(column);
        }

        internal DataGridViewColumn Column { get; private set; }

        public GridColumnOptions OptionsColumn { get; private set; }

        public string FieldName
        {
            get { return Column.DataPropertyName; }
        }

        public string Caption
        {
            get { return Column.HeaderText; }
            set { Column.HeaderText = value; }
        }

        public bool Visible
        {
            get { return Column.Visible; }
            set { Column.Visible = value; }
        }

        /// <summary>The type of values code supplies for an unbound column (kept on the column's Tag).</summary>
        public DevExpress.Data.UnboundColumnType UnboundType
        {
            get { return Column.Tag is DevExpress.Data.UnboundColumnType ? (DevExpress.Data.UnboundColumnType)Column.Tag : DevExpress.Data.UnboundColumnType.Bound; }
            set { Column.Tag = value; }
        }

        public int Width
        {
            get { return Column.Width; }
            set { Column.Width = value; }
        }
    }
}
