// Stand-in for DevExpress.XtraGrid.Columns.OptionsColumn (DevExpress.XtraGrid): whether a
// column's cells may be edited.
namespace DevExpress.XtraGrid.Columns
{
    public class GridColumnOptions
    {
        private readonly System.Windows.Forms.DataGridViewColumn column;

        internal GridColumnOptions(System.Windows.Forms.DataGridViewColumn column)
        {
            this.column = column;
        }

        public bool AllowEdit
        {
            get { return !column.ReadOnly; }
            set { column.ReadOnly = !value; }
        }
    }
}
