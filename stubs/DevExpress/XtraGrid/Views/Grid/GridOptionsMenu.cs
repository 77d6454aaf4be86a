// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsMenu (DevExpress.XtraGrid): which
// items the view's context menus offer; stored.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridOptionsMenu
    {
        public bool ShowFooterItem { get; set; }
    }
}
