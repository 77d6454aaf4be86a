// Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFilter (DevExpress.XtraGrid):
// which filter helpers are offered; stored.
namespace DevExpress.XtraGrid.Views.Base
{
    public class ColumnViewOptionsFilter
    {
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowMRUFilterList { get; set; } = true;
    }
}
