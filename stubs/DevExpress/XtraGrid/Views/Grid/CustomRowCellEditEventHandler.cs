// Stand-in for DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Grid
{
    public delegate void CustomRowCellEditEventHandler(object sender, CustomRowCellEditEventArgs e);
}
