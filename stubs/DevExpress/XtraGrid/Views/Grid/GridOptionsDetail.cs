// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsDetail (DevExpress.XtraGrid):
// master-detail options; stored.
namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridOptionsDetail
    {
        public bool EnableMasterViewMode { get; set; } = true;
        public bool ShowDetailTabs { get; set; } = true;
    }
}
