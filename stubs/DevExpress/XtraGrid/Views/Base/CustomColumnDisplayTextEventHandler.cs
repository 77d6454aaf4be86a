// Stand-in for DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Base
{
    public delegate void CustomColumnDisplayTextEventHandler(object sender, CustomColumnDisplayTextEventArgs e);
}
