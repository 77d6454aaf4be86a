// Stand-in for DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs (DevExpress.XtraGrid):
// the cell whose editor is being chosen, and the editor to use.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class CustomRowCellEditEventArgs : System.EventArgs
    {
        public CustomRowCellEditEventArgs() { }
        public CustomRowCellEditEventArgs(int rowHandle, Columns.GridColumn column) { RowHandle = rowHandle; Column = column; }
        public int RowHandle { get; set; }
        public Columns.GridColumn Column { get; private set; }
        public XtraEditors.Repository.RepositoryItem RepositoryItem { get; set; }
    }
}
