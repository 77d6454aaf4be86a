// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsNavigation (DevExpress.XtraGrid): stored.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridOptionsNavigation
    {
        public bool EnterMoveNextColumn { get; set; }
        public bool AutoFocusNewRow { get; set; }
    }
}
