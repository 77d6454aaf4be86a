// Stand-in for DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs (DevExpress.XtraGrid): the
// row whose looks may be set.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class RowStyleEventArgs : System.EventArgs
    {
        public int RowHandle { get; set; }
    }
}
