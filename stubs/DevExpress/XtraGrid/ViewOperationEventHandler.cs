// Stand-in for DevExpress.XtraGrid.ViewOperationEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid
{
    public delegate void ViewOperationEventHandler(object sender, ViewOperationEventArgs e);
}
