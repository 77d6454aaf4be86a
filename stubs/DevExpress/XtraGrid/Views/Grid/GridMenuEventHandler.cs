// Stand-in for DevExpress.XtraGrid.Views.Grid.GridMenuEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Grid
{
    public delegate void GridMenuEventHandler(object sender, GridMenuEventArgs e);
}
