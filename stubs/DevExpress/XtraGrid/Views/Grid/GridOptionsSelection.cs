// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsSelection (DevExpress.XtraGrid):
// whether several rows may be selected; stored.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridOptionsSelection
    {
        public bool MultiSelect { get; set; }
        public bool EnableAppearanceFocusedCell { get; set; } = true;
    }
}
