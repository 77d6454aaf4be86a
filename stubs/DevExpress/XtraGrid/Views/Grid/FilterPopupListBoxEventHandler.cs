// Stand-in for DevExpress.XtraGrid.Views.Grid.FilterPopupListBoxEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Grid
{
    public delegate void FilterPopupListBoxEventHandler(object sender, FilterPopupListBoxEventArgs e);
}
